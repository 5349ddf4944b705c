' Runs a Windows Forms screen whose state lives in fixed-width, blank-padded string fields, with
' two in-memory files that move those fields to and from record buffers. The nested dagsDMY_DS
' structure lays out five fields as one 10-character record, and the Dagdmy, Strik1dmy, Mandmy,
' Strik2dmy and Ardmy properties read and write it through the form's dagsDMY instance. MemFile_f
' and MemFile2_f each keep a reference to the form: populateBuffer copies form fields into the
' current record with trailing blanks trimmed, and populateFields copies record values back at
' each field's fixed width. co must run before those properties or files are used, because it
' creates dagsDMY, both files and the web service object, and opens the files.
Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposes the components container only when called with disposing True, not from
    ''' finalization, then lets the base form release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) AndAlso (Not (components) Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Each of these properties passes straight through to the matching field of dagsDMY, so
    ''' dagsDMY must already exist (co creates it); using a property before then fails on a null
    ''' reference.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
    Private Property Dagdmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
        Get
            Return dagsDMY.Dagdmy
        End Get
        Set(ByVal value As String)
            ' Forces the value to the declared width of 2 before storing it, so Dump still places
            ' every later part of the 10-character record at its fixed offset.
            value = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(value, 2)
            dagsDMY.Dagdmy = value
        End Set
    End Property

    <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
    Private Property Strik1dmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
        Get
            Return dagsDMY.Strik1dmy
        End Get
        Set(ByVal value As String)
            value = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(value, 1)
            dagsDMY.Strik1dmy = value
        End Set
    End Property

    <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
    Private Property Mandmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
        Get
            Return dagsDMY.Mandmy
        End Get
        Set(ByVal value As String)
            ' The same width rule holds for each part: Mandmy is 2 wide, while Strik1dmy and
            ' Strik2dmy are 1 wide, matching the CharType attributes and the offsets used in
            ' dagsDMY_DS.
            value = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(value, 2)
            dagsDMY.Mandmy = value
        End Set
    End Property

    <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
    Private Property Strik2dmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
        Get
            Return dagsDMY.Strik2dmy
        End Get
        Set(ByVal value As String)
            value = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(value, 1)
            dagsDMY.Strik2dmy = value
        End Set
    End Property

    ''' <summary>
    ''' Ardmy is the widest part at 4 characters and fills positions 6 to 9 of the record.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.CharTypeAttribute(4)> _
    Private Property Ardmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(4)> _
        Get
            Return dagsDMY.Ardmy
        End Get
        Set(ByVal value As String)
            value = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(value, 4)
            dagsDMY.Ardmy = value
        End Set
    End Property

    ' Main entry point for the application.
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Visual styles and the text rendering default must be set before the first form is
        ' created, which is why both calls come before Application.Run; Run then blocks until the
        ' Form1 window closes.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' Puts every form field into its starting state; each blank literal gives its field a fixed
    ''' width (for example mStada 30, mKenni 11, mNafn 31, mPonr 3), the same widths populateFields
    ''' restores when reading records back.
    ''' </summary>
    Private Sub co()
        dagsDMY = New Form1.dagsDMY_DS
        mStada = "                              "
        mLysing = "                              "
        mKenni = "           "
        mNafn = "                               "
        mHeimili = "                     "
        mPonr = "   "
        mPost = "                         "
        ' Each memory file gets Me so its buffer callbacks can read and write this form's m and t
        ' fields, and each is opened right after construction so later record operations have a
        ' buffer to work on.
        MemFile = New Form1.MemFile_f(Me)
        MemFile.Open()
        tKenni = "           "
        tHlutafelag = "                               "
        tStada = "                              "
        tLysing = "                              "
        tHeimili = "                     "
        tPonr = "   "
        tPost = "                         "
        tBrottfellt = "     "
        MemFile2 = New Form1.MemFile2_f(Me)
        MemFile2.Open()
        ' Creates the web service proxy once, here, for the rest of the form to share.
        WebService = New [is].valnero.xml.TjodarsynXML_Hlutafelog
        WKennitala = "          "
        WVilla = " "
        WIniSkraTil = " "
        pwlenc = "  "
        ' RecCount, FileOkClicked and Klukka start at 0, False and 30, and the W fields start as
        ' blanks of their fixed widths.
        RecCount = 0
        FileOkClicked = False
        Klukka = 30
        Wklukka = "        "
        ' Stores the platform line separator once so text built elsewhere in the form can reuse
        ' it.
        NewLine = System.Environment.NewLine
    End Sub

    ''' <summary>
    ''' A 10-character record whose parts sit at fixed positions: Dagdmy 0 to 1, Strik1dmy 2, Mandmy
    ''' 3 to 4, Strik2dmy 5, Ardmy 6 to 9; the widths 2+1+2+1+4 add up to the declared length of 10.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DSLengthAttribute(10)> _
    <ASNA.VisualRPG.Runtime.DSBufferLengthAttribute(10)> _
    Public NotInheritable Class dagsDMY_DS
        Implements ASNA.VisualRPG.Runtime.IDS2

        <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
        Public Dagdmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
        Public Strik1dmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(2)> _
        Public Mandmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(1)> _
        Public Strik2dmy As String
        <ASNA.VisualRPG.Runtime.CharTypeAttribute(4)> _
        Public Ardmy As String

        Public Sub New()
            initFields()
        End Sub

        ''' <summary>
        ''' Sets each part to blanks of its exact width; New calls this, so a fresh instance dumps
        ''' as ten spaces instead of holding Nothing fields.
        ''' </summary>
        Public Sub initFields()
            Dagdmy = "  "
            Strik1dmy = " "
            Mandmy = "  "
            Strik2dmy = " "
            Ardmy = "    "
        End Sub

        ''' <summary>
        ''' Builds the record by copying each field into its slot in a 10-character array; for
        ''' example Dagdmy "AB", Strik1dmy "-", Mandmy "CD", Strik2dmy "-" and Ardmy "EFGH" give
        ''' "AB-CD-EFGH".
        ''' </summary>
        Public Function Dump() As String Implements ASNA.VisualRPG.Runtime.IDS2.Dump
            Dim MyCharArray(9) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Dagdmy, MyCharArray, 0, 2)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Strik1dmy, MyCharArray, 2, 1)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Mandmy, MyCharArray, 3, 2)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Strik2dmy, MyCharArray, 5, 1)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Ardmy, MyCharArray, 6, 4)
            Return New String(MyCharArray)
        End Function

        Public Overrides Function ToString() As String
            Return (Dump)
        End Function

        ''' <summary>
        ''' Produces the same string as Dump, since the record length and the buffer length are both
        ''' 10.
        ''' </summary>
        Public Function DumpToBuffer() As String Implements ASNA.VisualRPG.Runtime.IDS2.DumpToBuffer
            Dim MyCharArray(9) As Char
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Dagdmy, MyCharArray, 0, 2)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Strik1dmy, MyCharArray, 2, 1)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Mandmy, MyCharArray, 3, 2)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Strik2dmy, MyCharArray, 5, 1)
            ASNA.VisualRPG.Runtime.FixedString.GetChars(Ardmy, MyCharArray, 6, 4)
            Return New String(MyCharArray)
        End Function

        ''' <summary>
        ''' Works as the reverse of Dump: it rejects strings shorter than 10 and reads only the
        ''' first 10 characters, so "AB-CD-EFGHXYZ" loads as "AB", "-", "CD", "-", "EFGH" and the
        ''' trailing "XYZ" is ignored.
        ''' </summary>
        Public Sub Load(ByVal RecordStr As String) Implements ASNA.VisualRPG.Runtime.IDS2.Load
            If RecordStr.Length < 10 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException
            Dim MyCharArray(9) As Char
            RecordStr.CopyTo(0, MyCharArray, 0, 10)
            Dagdmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Dagdmy, MyCharArray, 0, 2)
            Strik1dmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Strik1dmy, MyCharArray, 2, 1)
            Mandmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Mandmy, MyCharArray, 3, 2)
            Strik2dmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Strik2dmy, MyCharArray, 5, 1)
            Ardmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Ardmy, MyCharArray, 6, 4)
        End Sub

        ''' <summary>
        ''' Splits the string exactly as Load does, with the same minimum length of 10.
        ''' </summary>
        Public Sub LoadFromBuffer(ByVal RecordStr As String) Implements ASNA.VisualRPG.Runtime.IDS2.LoadFromBuffer
            If RecordStr.Length < 10 Then Throw New ASNA.VisualRPG.Runtime.InvalidSourceLengthException
            Dim MyCharArray(9) As Char
            RecordStr.CopyTo(0, MyCharArray, 0, 10)
            Dagdmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Dagdmy, MyCharArray, 0, 2)
            Strik1dmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Strik1dmy, MyCharArray, 2, 1)
            Mandmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Mandmy, MyCharArray, 3, 2)
            Strik2dmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Strik2dmy, MyCharArray, 5, 1)
            Ardmy = ASNA.VisualRPG.Runtime.FixedString.SetChars(Ardmy, MyCharArray, 6, 4)
        End Sub

        ''' <summary>
        ''' Resets to the same blanks as initFields, keeping every part at its full width.
        ''' </summary>
        Public Sub Clear() Implements ASNA.VisualRPG.Runtime.IDS2.Clear
            Dagdmy = "  "
            Strik1dmy = " "
            Mandmy = "  "
            Strik2dmy = " "
            Ardmy = "    "
        End Sub

        Public ReadOnly Property Length() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.Length
            Get
                Return 10
            End Get
        End Property

        Public ReadOnly Property BufferLength() As Integer Implements ASNA.VisualRPG.Runtime.IDS2.BufferLength
            Get
                Return 10
            End Get
        End Property

        ''' <summary>
        ''' Hands the five fields to the program call one at a time under the names
        ''' "dagsDMY.&lt;field&gt;"; ParmToObject reads them back under the same names, so the names
        ''' in both methods have to stay identical.
        ''' </summary>
        Public Sub ObjectToParm(ByVal pgm As ASNA.DataGate.Client.As400Program, ByVal StmtParms() As Integer, ByVal LastParmIx As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ObjectToParm
            pgm.ObjectToParm(Dagdmy, "dagsDMY.Dagdmy", StmtParms)
            pgm.ObjectToParm(Strik1dmy, "dagsDMY.Strik1dmy", StmtParms)
            pgm.ObjectToParm(Mandmy, "dagsDMY.Mandmy", StmtParms)
            pgm.ObjectToParm(Strik2dmy, "dagsDMY.Strik2dmy", StmtParms)
            pgm.ObjectToParm(Ardmy, "dagsDMY.Ardmy", StmtParms)
        End Sub

        ''' <summary>
        ''' Reads each field back as a string; Convert.ToString turns a Nothing result into an empty
        ''' string, so a field can come back shorter than its declared width.
        ''' </summary>
        Public Sub ParmToObject(ByVal pgm As ASNA.DataGate.Client.As400Program, ByVal StmtParms() As Integer, ByVal LastParmIx As Integer) Implements ASNA.VisualRPG.Runtime.IDS2.ParmToObject
            Dagdmy = Convert.ToString(pgm.ParmToObject(GetType(System.String), "dagsDMY.Dagdmy", StmtParms))
            Strik1dmy = Convert.ToString(pgm.ParmToObject(GetType(System.String), "dagsDMY.Strik1dmy", StmtParms))
            Mandmy = Convert.ToString(pgm.ParmToObject(GetType(System.String), "dagsDMY.Mandmy", StmtParms))
            Strik2dmy = Convert.ToString(pgm.ParmToObject(GetType(System.String), "dagsDMY.Strik2dmy", StmtParms))
            Ardmy = Convert.ToString(pgm.ParmToObject(GetType(System.String), "dagsDMY.Ardmy", StmtParms))
        End Sub
    End Class

    ''' <summary>
    ''' Memory file named "MemFile" whose one record format carries the form's seven m fields.
    ''' </summary>
    Private Class MemFile_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Private buffer As MemoryFileData.Form1_MemFile
        Private parent As Form1

        Public Sub New(ByVal owner As Form1)
            MyBase.New("MemFile")
            parent = owner
        End Sub

        ''' <summary>
        ''' The base class calls this to get its dataset; keeping the instance in buffer lets the
        ''' populate methods reach the MemFileFmt record.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileData.Form1_MemFile
            Return buffer
        End Function

        ''' <summary>
        ''' Copies every m field into the record with trailing blanks removed, so a 30-wide mStada
        ''' holding "ABC" plus 27 spaces is stored as "ABC".
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal formatName As String)
            Dim rec As MemoryFileData.Form1_MemFile.MemFileFmt = buffer.MemFileFmtRecord
            Dim frm As Form1 = parent
            rec.mStada = frm.mStada.TrimEnd()
            rec.mLysing = frm.mLysing.TrimEnd()
            rec.mKenni = frm.mKenni.TrimEnd()
            rec.mNafn = frm.mNafn.TrimEnd()
            rec.mHeimili = frm.mHeimili.TrimEnd()
            rec.mPonr = frm.mPonr.TrimEnd()
            rec.mPost = frm.mPost.TrimEnd()
        End Sub

        ''' <summary>
        ''' Copies only the listed fields and leaves the record's other values as they were. The
        ''' names are uppercased in place, in the caller's array, so "mNafn" and "MNAFN" both match
        ''' "MNAFN".
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fields() As String)
            Dim rec As MemoryFileData.Form1_MemFile.MemFileFmt = buffer.MemFileFmtRecord
            Dim frm As Form1 = parent
            Dim i As Integer = 0
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            If Array.IndexOf(fields, "MSTADA") >= 0 Then
                rec.mStada = frm.mStada.TrimEnd()
            End If
            If Array.IndexOf(fields, "MLYSING") >= 0 Then
                rec.mLysing = frm.mLysing.TrimEnd()
            End If
            If Array.IndexOf(fields, "MKENNI") >= 0 Then
                rec.mKenni = frm.mKenni.TrimEnd()
            End If
            If Array.IndexOf(fields, "MNAFN") >= 0 Then
                rec.mNafn = frm.mNafn.TrimEnd()
            End If
            If Array.IndexOf(fields, "MHEIMILI") >= 0 Then
                rec.mHeimili = frm.mHeimili.TrimEnd()
            End If
            If Array.IndexOf(fields, "MPONR") >= 0 Then
                rec.mPonr = frm.mPonr.TrimEnd()
            End If
            If Array.IndexOf(fields, "MPOST") >= 0 Then
                rec.mPost = frm.mPost.TrimEnd()
            End If
        End Sub

        ''' <summary>
        ''' Copies the record back into the form, setting each value to its form width (mStada 30,
        ''' mKenni 11, mNafn 31, mHeimili 21, mPonr 3, mPost 25), which undoes the trimming done in
        ''' populateBuffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim rec As MemoryFileData.Form1_MemFile.MemFileFmt = buffer.MemFileFmtRecord
            Dim frm As Form1 = parent
            frm.mStada = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mStada, 30)
            frm.mLysing = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mLysing, 30)
            frm.mKenni = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mKenni, 11)
            frm.mNafn = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mNafn, 31)
            frm.mHeimili = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mHeimili, 21)
            frm.mPonr = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mPonr, 3)
            frm.mPost = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.mPost, 25)
        End Sub

        ''' <summary>
        ''' When clearData is True, sets each m field to blanks of its fixed width; when it is
        ''' False, the fields keep their values.
        ''' </summary>
        Friend Overridable Sub ClearMemFileFmt(ByVal clearKeys As Boolean, ByVal clearData As Boolean)
            Dim frm As Form1 = parent
            If clearData Then
                frm.mStada = "                              "
                frm.mLysing = "                              "
                frm.mKenni = "           "
                frm.mNafn = "                               "
                frm.mHeimili = "                     "
                frm.mPonr = "   "
                frm.mPost = "                         "
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Memory file named "MemFile2" that does for the nine t fields what MemFile_f does for the m
    ''' fields; tBrottDags differs from the others because it holds a date, not a padded string.
    ''' </summary>
    Private Class MemFile2_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Private buffer As MemoryFileData.Form1_MemFile2
        Private parent As Form1

        Public Sub New(ByVal owner As Form1)
            MyBase.New("MemFile2")
            parent = owner
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileData.Form1_MemFile2
            Return buffer
        End Function

        ''' <summary>
        ''' Trims every string field as MemFile_f does, but copies tBrottDags unchanged because a
        ''' date has no padding to remove.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal formatName As String)
            Dim rec As MemoryFileData.Form1_MemFile2.MemFile2Fmt = buffer.MemFile2FmtRecord
            Dim frm As Form1 = parent
            rec.tKenni = frm.tKenni.TrimEnd()
            rec.tHlutafelag = frm.tHlutafelag.TrimEnd()
            rec.tStada = frm.tStada.TrimEnd()
            rec.tLysing = frm.tLysing.TrimEnd()
            rec.tHeimili = frm.tHeimili.TrimEnd()
            rec.tPonr = frm.tPonr.TrimEnd()
            rec.tPost = frm.tPost.TrimEnd()
            rec.tBrottfellt = frm.tBrottfellt.TrimEnd()
            rec.tBrottDags = frm.tBrottDags
        End Sub

        ''' <summary>
        ''' Uses the same in-place uppercasing and name matching as MemFile_f, with TBROTTDAGS
        ''' matched like the string fields.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fields() As String)
            Dim rec As MemoryFileData.Form1_MemFile2.MemFile2Fmt = buffer.MemFile2FmtRecord
            Dim frm As Form1 = parent
            Dim i As Integer = 0
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            If Array.IndexOf(fields, "TKENNI") >= 0 Then
                rec.tKenni = frm.tKenni.TrimEnd()
            End If
            If Array.IndexOf(fields, "THLUTAFELAG") >= 0 Then
                rec.tHlutafelag = frm.tHlutafelag.TrimEnd()
            End If
            If Array.IndexOf(fields, "TSTADA") >= 0 Then
                rec.tStada = frm.tStada.TrimEnd()
            End If
            If Array.IndexOf(fields, "TLYSING") >= 0 Then
                rec.tLysing = frm.tLysing.TrimEnd()
            End If
            If Array.IndexOf(fields, "THEIMILI") >= 0 Then
                rec.tHeimili = frm.tHeimili.TrimEnd()
            End If
            If Array.IndexOf(fields, "TPONR") >= 0 Then
                rec.tPonr = frm.tPonr.TrimEnd()
            End If
            If Array.IndexOf(fields, "TPOST") >= 0 Then
                rec.tPost = frm.tPost.TrimEnd()
            End If
            If Array.IndexOf(fields, "TBROTTFELLT") >= 0 Then
                rec.tBrottfellt = frm.tBrottfellt.TrimEnd()
            End If
            If Array.IndexOf(fields, "TBROTTDAGS") >= 0 Then
                rec.tBrottDags = frm.tBrottDags
            End If
        End Sub

        ''' <summary>
        ''' Restores each string field to its form width (tHlutafelag 31, tBrottfellt 5, the others
        ''' as in MemFile_f) and takes the date as it is.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim rec As MemoryFileData.Form1_MemFile2.MemFile2Fmt = buffer.MemFile2FmtRecord
            Dim frm As Form1 = parent
            frm.tKenni = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tKenni, 11)
            frm.tHlutafelag = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tHlutafelag, 31)
            frm.tStada = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tStada, 30)
            frm.tLysing = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tLysing, 30)
            frm.tHeimili = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tHeimili, 21)
            frm.tPonr = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tPonr, 3)
            frm.tPost = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tPost, 25)
            frm.tBrottfellt = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.tBrottfellt, 5)
            frm.tBrottDags = rec.tBrottDags
        End Sub

        ''' <summary>
        ''' When clearData is True, clears the t fields to blanks and resets tBrottDags to
        ''' DateTime.MinValue, which serves as the date's empty value.
        ''' </summary>
        Friend Overridable Sub ClearMemFile2Fmt(ByVal clearKeys As Boolean, ByVal clearData As Boolean)
            Dim frm As Form1 = parent
            If clearData Then
                frm.tKenni = "           "
                frm.tHlutafelag = "                               "
                frm.tStada = "                              "
                frm.tLysing = "                              "
                frm.tHeimili = "                     "
                frm.tPonr = "   "
                frm.tPost = "                         "
                frm.tBrottfellt = "     "
                frm.tBrottDags = System.DateTime.MinValue
            End If
        End Sub
    End Class
End Class
End Namespace
