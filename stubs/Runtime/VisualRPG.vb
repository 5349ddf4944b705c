' Stand-in for the RPG runtime, written from what this program calls: marker attributes for
' its fixed-width fields, fixed-width strings and decimals, memory units (one digit character
' a unit), today's date and in-memory files that feed the grids.
Namespace ASNA.VisualRPG.Runtime

    Public Class IndicatorTypeAttribute
        Inherits Attribute
    End Class

    Public Class DimArrayTypeAttribute
        Inherits Attribute
        Public Sub New(dimensions() As Integer)
        End Sub
    End Class

    Public Class CharTypeAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class DateTimeTypeAttribute2
        Inherits Attribute
        Public Sub New(type As Integer, format As Integer, separator As Integer)
        End Sub
    End Class

    Public Class FixedDecimalType2Attribute
        Inherits Attribute
        Public Enum DecimalKind
            Packed = 1
            Zoned = 2
        End Enum
        Public Sub New(digits As Integer, decimals As Integer, kind As DecimalKind)
        End Sub
    End Class

    Public Class DSLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class DSBufferLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Interface IDS2
        Function Dump() As String
        Function DumpToBuffer() As String
        Sub Load(RecordStr As String)
        Sub LoadFromBuffer(RecordStr As String)
        Sub Clear()
        ReadOnly Property Length As Integer
        ReadOnly Property BufferLength As Integer
        Sub ObjectToParm(pgm As ASNA.DataGate.Client.As400Program, StmtParms() As Integer, LastParmIx As Integer)
        Sub ParmToObject(pgm As ASNA.DataGate.Client.As400Program, StmtParms() As Integer, LastParmIx As Integer)
    End Interface

    Public Class InvalidSourceLengthException
        Inherits Exception
    End Class

    Public NotInheritable Class FixedString
        ''' <summary>Pads with blanks or cuts to the width.</summary>
        Public Shared Function AdjustRightLength(value As String, length As Integer) As String
            Return value.PadRight(length).Substring(0, length)
        End Function

        Public Shared Sub GetChars(value As String, chars() As Char, index As Integer, length As Integer)
            AdjustRightLength(value, length).CopyTo(0, chars, index, length)
        End Sub

        Public Shared Function SetChars(value As String, chars() As Char, index As Integer, length As Integer) As String
            Return New String(chars, index, length)
        End Function
    End Class

    Public NotInheritable Class HelperFunctions
        ''' <summary>The substring that starts at the 1-based position start.</summary>
        Public Shared Function DoBuiltInSubSt(value As String, start As Integer, length As Integer) As String
            Return value.Substring(start - 1, length)
        End Function

        ''' <summary>The target with that substring replaced by the source, fitted to its length.</summary>
        Public Shared Function DoBuiltInSubStAssign(target As String, start As Integer, length As Integer, source As String, pad As Boolean) As String
            Return target.Remove(start - 1, length).Insert(start - 1, FixedString.AdjustRightLength(source, length))
        End Function

        ''' <summary>Compares with the shorter side padded with blanks.</summary>
        Public Shared Function CompareStrings(a As String, b As String) As Integer
            Dim width As Integer = Math.Max(a.Length, b.Length)
            Return String.CompareOrdinal(a.PadRight(width), b.PadRight(width))
        End Function
    End Class

    Public NotInheritable Class FixedDecimal
        ''' <summary>Cuts the value to the decimals, then to the digits, as a fixed decimal field holds it.</summary>
        Public Shared Function Truncate(value As Decimal, digits As Integer, decimals As Integer, round As Boolean) As Decimal
            Dim scale As Decimal = CDec(10 ^ decimals)
            Return (Decimal.Truncate(value * scale) / scale) Mod CDec(10 ^ (digits - decimals))
        End Function

        Public Shared Function ConvertToString(value As Decimal, digits As Integer, decimals As Integer, pad As Boolean) As String
            Return Truncate(value, digits, decimals, False).ToString("F" & decimals, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>
    ''' Memory units are the characters of a field as it stands in memory; a number is held as
    ''' one digit character a unit, zero-filled on the left.
    ''' </summary>
    Public NotInheritable Class MemUnit
        Public Shared Function DecimalToMemUnits(value As Decimal, digits As Integer, decimals As Integer) As String
            Return Decimal.Truncate(Math.Abs(value) * CDec(10 ^ decimals)).ToString(New String("0"c, digits))
        End Function

        Public Shared Function DecimalToMemUnitsSigned(value As Decimal, digits As Integer, decimals As Integer) As String
            Return DecimalToMemUnits(value, digits, decimals)
        End Function

        Public Shared Function CharToMemUnitsSigned(value As String) As String
            Return value
        End Function

        ''' <summary>The target with the source laid over it, right-aligned.</summary>
        Public Shared Function MergeRight(source As String, target As String) As String
            If source.Length >= target.Length Then Return source.Substring(source.Length - target.Length)
            Return target.Substring(0, target.Length - source.Length) & source
        End Function

        Public Shared Function MemUnitsToDecimal(units As String, digits As Integer, decimals As Integer) As Decimal
            Return Decimal.Parse(units, Globalization.CultureInfo.InvariantCulture) / CDec(10 ^ decimals)
        End Function
    End Class

    Public NotInheritable Class DateTime
        Public Shared Function ConvertStampToDate(stamp As System.DateTime) As System.DateTime
            Return stamp.Date
        End Function

        Public Shared Function GetCommonDayAsDecimal() As Decimal
            Return System.DateTime.Today.Day
        End Function

        Public Shared Function GetCommonMonthAsDecimal() As Decimal
            Return System.DateTime.Today.Month
        End Function

        Public Shared Function GetCommonYearAsDecimal4() As Decimal
            Return System.DateTime.Today.Year
        End Function
    End Class

    ''' <summary>
    ''' A named file kept in memory: a data set with a table for each record format. Write adds
    ''' the record that populateBuffer filled as a new row of its format's table.
    ''' </summary>
    Public MustInherit Class MemoryFile
        Private data As ASNA.DataGate.Client.AdgDataSet

        Public Sub New(name As String)
        End Sub

        Protected MustOverride Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
        Protected MustOverride Sub populateBuffer(formatName As String)
        Protected MustOverride Sub populateBufferWithFields(formatName As String, fields() As String)
        Protected MustOverride Sub populateFields()

        Public Sub Open()
            data = allocateBuffer()
            data.Initialize()
        End Sub

        Public Sub Write(formatName As String, indicators() As Char)
            Dim record As ASNA.DataGate.Client.AdgTable = data.Records(formatName)
            populateBuffer(formatName)
            record.Table.Rows.Add(record.Row)
            record.Row = record.Table.NewRow()
        End Sub

        Public ReadOnly Property DataSet As ASNA.DataGate.Client.AdgDataSet
            Get
                Return data
            End Get
        End Property
    End Class

End Namespace
