' Declares the shared state of a Windows Forms window: an indicator set, two groups of text fields
' whose suffixes match the columns of two data grids, two ASNA memory files, a web-service proxy
' with two result objects, a file reader and writer, Excel interop handles and the designer's
' controls. Apart from the indicators, which start at "0", every field starts at its type's
' default (Nothing, zero, False or DateTime.MinValue), so code must assign a field before reading
' it. Because the class is Partial, other declarations of Form1 in this namespace see all these
' fields.
Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' New String("0"c, 100).ToCharArray() builds a new array of 100 "0" characters for each form
    ''' instance, indexes 0 through 99, matching the 100 given to DimArrayType.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.IndicatorType>
    <ASNA.VisualRPG.Runtime.DimArrayType(New Integer() {100})>
    Protected Indicators As Char() = New String("0"c, 100).ToCharArray()
    ''' <summary>
    ''' IndicatorLR and IndicatorRT are separate fields, not elements of Indicators, so resetting
    ''' the array leaves them unchanged.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.IndicatorType>
    Protected IndicatorLR As Char = "0"c
    <ASNA.VisualRPG.Runtime.IndicatorType>
    Protected IndicatorRT As Char = "0"c
    ''' <summary>
    ''' The m-prefixed fields share their suffixes with the w-prefixed grid columns: Stada, Lysing,
    ''' Kenni, Nafn, Heimili, Ponr and Post.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.CharType(30)>
    Private mStada As String
    <ASNA.VisualRPG.Runtime.CharType(30)>
    Private mLysing As String
    <ASNA.VisualRPG.Runtime.CharType(11)>
    Private mKenni As String
    <ASNA.VisualRPG.Runtime.CharType(31)>
    Private mNafn As String
    <ASNA.VisualRPG.Runtime.CharType(21)>
    Private mHeimili As String
    <ASNA.VisualRPG.Runtime.CharType(3)>
    Private mPonr As String
    <ASNA.VisualRPG.Runtime.CharType(25)>
    Private mPost As String
    ''' <summary>
    ''' MemFile and MemFile2 are independent references, and both stay Nothing until assigned.
    ''' </summary>
    Private MemFile As ASNA.VisualRPG.Runtime.MemoryFile
    ''' <summary>
    ''' The t-prefixed fields share their suffixes with the tt-prefixed grid columns. tKenni,
    ''' tStada, tLysing, tHeimili, tPonr and tPost repeat the CharType lengths of their m
    ''' counterparts, and tHlutafelag repeats the length of mNafn.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.CharType(11)>
    Private tKenni As String
    <ASNA.VisualRPG.Runtime.CharType(31)>
    Private tHlutafelag As String
    <ASNA.VisualRPG.Runtime.CharType(30)>
    Private tStada As String
    <ASNA.VisualRPG.Runtime.CharType(30)>
    Private tLysing As String
    <ASNA.VisualRPG.Runtime.CharType(21)>
    Private tHeimili As String
    <ASNA.VisualRPG.Runtime.CharType(3)>
    Private tPonr As String
    <ASNA.VisualRPG.Runtime.CharType(25)>
    Private tPost As String
    <ASNA.VisualRPG.Runtime.CharType(5)>
    Private tBrottfellt As String
    ''' <summary>
    ''' Until it is set, tBrottDags holds DateTime.MinValue, not an empty value, so a check for "no
    ''' date" must compare against that.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.DateTimeTypeAttribute2(0, 2, 0)>
    Private tBrottDags As System.DateTime
    Private MemFile2 As ASNA.VisualRPG.Runtime.MemoryFile
    ''' <summary>
    ''' [is] is bracketed because Is is a Visual Basic keyword, and the brackets let it serve as a
    ''' namespace segment; the proxy and both result objects stay Nothing until assigned.
    ''' </summary>
    Private WebService As [is].valnero.xml.TjodarsynXML_Hlutafelog
    Private WSvarHF As [is].valnero.xml.XML_Hlutafelag
    Private WSvarTS As [is].valnero.xml.XML_Stjornir
    ''' <summary>
    ''' A DataRow has no public constructor, so DataLina and TofluRod can only hold rows that a
    ''' DataTable created or owns.
    ''' </summary>
    Private DataLina As System.Data.DataRow
    ''' <summary>
    ''' Being Public, these fields can be set by the caller before the form is shown. The String
    ''' fields start as Nothing: the = operator treats Nothing as equal to "", but calling a method
    ''' such as Trim on it throws NullReferenceException.
    ''' </summary>
    Public WParmUSer As String
    Private NewLine As String
    ''' <summary>
    ''' WKennitala declares CharType(10), while mKenni and tKenni declare CharType(11), so their
    ''' declared lengths differ.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.CharType(10)>
    Public WKennitala As String
    Public WParmPassw As String
    Public WParmISIN As String
    Public WParmIDENT As String
    Public WParmALLIR As String
    Public WParmDagFra As String
    Public WParmDagTil As String
    <ASNA.VisualRPG.Runtime.CharType(1)>
    Public WVilla As String
    Public WDagtest As String
    Public WValnero As String
    <ASNA.VisualRPG.Runtime.DateTimeTypeAttribute2(2, 0, 0)>
    Public WDagur As System.DateTime
    Public GetKennitala As String
    Public WAdgerd As String
    Public TofluRod As System.Data.DataRow
    Public WMappa As String
    Public WTxtSkra As String
    Public WVikudagur As String
    <ASNA.VisualRPG.Runtime.CharType(1)>
    Public WIniSkraTil As String
    ''' <summary>
    ''' Wlengd, pwlen and pwlenc default to 0, 0 and Nothing, and pwlenc carries the same first
    ''' attribute argument, 2, as pwlen.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.FixedDecimalType2(3, 0, CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
    Public Wlengd As Decimal
    <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
    Private pwlen As Decimal
    <ASNA.VisualRPG.Runtime.CharType(2)>
    Private pwlenc As String
    ''' <summary>
    ''' Each stream holds an open file handle until it is closed or disposed, and WriteAFile buffers
    ''' its output, so text reaches the file only after Flush or Close.
    ''' </summary>
    Private ReadAFile As System.IO.StreamReader
    Private WriteAFile As System.IO.StreamWriter
    ''' <summary>
    ''' RecCount starts at 0 and FileOkClicked starts at False for each new form instance.
    ''' </summary>
    Private RecCount As Integer
    Public WTxtLina As String
    Private FileOkClicked As Boolean
    ''' <summary>
    ''' WDagurIDagDec and Klukka are Decimal fields with FixedDecimalType2 attributes, and both
    ''' start at 0.
    ''' </summary>
    <ASNA.VisualRPG.Runtime.FixedDecimalType2(8, 0, CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
    Public WDagurIDagDec As Decimal
    <ASNA.VisualRPG.Runtime.FixedDecimalType2(2, 0, CType(2, ASNA.VisualRPG.Runtime.FixedDecimalType2Attribute.DecimalKind))>
    Public Klukka As Decimal
    <ASNA.VisualRPG.Runtime.DateTimeTypeAttribute2(2, 0, 0)>
    Public wklukkudagur As System.DateTime
    <ASNA.VisualRPG.Runtime.CharType(8)>
    Private Wklukka As String
    ''' <summary>
    ''' These are COM references to Excel objects, and an Excel process can stay running while such
    ''' references remain unreleased.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private xlBook As Microsoft.Office.Interop.Excel.Workbook
    Private xlRange As Microsoft.Office.Interop.Excel.Range
    Private xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    Private WorkText As String

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods of Form1 attach to these controls' events with a Handles clause. If
    ''' a field is reassigned, those handlers follow the new object.
    ''' </summary>
    Private WithEvents label23 As System.Windows.Forms.Label
    Private WithEvents wLysing As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wStada As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wKenni As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wNafn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wHeimili As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wPonr As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wPost As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttKenni As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttHlutafelag As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttLysing As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttStada As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttHeimili As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttPonr As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttPost As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttBrottfellt As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ttBrottDags As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents textGjaldmidill As System.Windows.Forms.TextBox
    Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents btnExcel1 As System.Windows.Forms.Button
    ''' <summary>
    ''' saveFileDialog1 keeps its properties, such as FileName, between calls to ShowDialog on the
    ''' same form instance.
    ''' </summary>
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents textAstBrottf As System.Windows.Forms.TextBox
    Private WithEvents groupBrottfellt As System.Windows.Forms.GroupBox
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' GridIStjornum and GridHlutafelag are the two grids, and the w- and tt-prefixed column fields
    ''' share their suffixes with the m and t data fields.
    ''' </summary>
    Private WithEvents GridIStjornum As System.Windows.Forms.DataGridView
    Private WithEvents textNafnAdila As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents textPostfangAdila As System.Windows.Forms.TextBox
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents textHeimiliAdila As System.Windows.Forms.TextBox
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents GridHlutafelag As System.Windows.Forms.DataGridView
    Private WithEvents textHFFulltNafn As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents textLogheimili As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents textAdsetur As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents textLausnarskylda As System.Windows.Forms.TextBox
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents textHomlur As System.Windows.Forms.TextBox
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents textKtalaVidtak As System.Windows.Forms.TextBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents textNafnVidtak As System.Windows.Forms.TextBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents textISAT As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents textTilgangur As System.Windows.Forms.TextBox
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents textFirmadRita As System.Windows.Forms.TextBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents textHlutafe As System.Windows.Forms.TextBox
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents textRekstarform As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents textDags As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents labelKennitala As System.Windows.Forms.Label
    Private WithEvents textKennitala As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents textHlutafelag As System.Windows.Forms.TextBox
    Private WithEvents btnBuid As System.Windows.Forms.Button
    Private WithEvents txtKennitala As System.Windows.Forms.TextBox
    Private WithEvents radioTS As System.Windows.Forms.RadioButton
    Private WithEvents radioHF As System.Windows.Forms.RadioButton
    Private WithEvents LblMsg As System.Windows.Forms.Label
    Private WithEvents BtnExcel As System.Windows.Forms.Button
    Private WithEvents BtnTextaskra As System.Windows.Forms.Button
    Private WithEvents BtnExit As System.Windows.Forms.Button
    ''' <summary>
    ''' components is the IContainer of the Forms designer pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' dagsDMY is declared outside the designer region and is Nothing until assigned, so any member
    ''' access before then throws NullReferenceException.
    ''' </summary>
    Private dagsDMY As dagsDMY_DS
End Class
End Namespace
