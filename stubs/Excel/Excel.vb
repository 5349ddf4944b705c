' Stand-in for Excel, a host program that cannot run here: it keeps the workbook in memory and
' writes each value set in a cell to standard output as "SheetName!B5: value", so that an
' export can be read. Formatting is kept on the objects and not drawn; a range is known by
' its first cell, which is all that the program's cell writes use.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Class Application
        Public Visible As Boolean
        Public ReadOnly Workbooks As New Workbooks(Me)
        Friend ActiveSheet As Worksheet

        Public ReadOnly Property Cells As Range
            Get
                Return ActiveSheet.Cells
            End Get
        End Property
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Function Add() As Workbook
            Dim book As New Workbook
            app.ActiveSheet = book.Sheets(1)
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheet As New Worksheet

        ''' <summary>A new workbook holds one sheet.</summary>
        Public ReadOnly Property Sheets(index As Integer) As Worksheet
            Get
                Return If(index = 1, sheet, Nothing)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Name As String = "Sheet1"
        Public ReadOnly PageSetup As New PageSetup
        Friend ReadOnly Values As New Dictionary(Of String, Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Range(cell1 As String, cell2 As String) As Range
            Get
                Return Cells.At(cell1)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Friend ReadOnly Row, Column As Integer
        Public ReadOnly Font As New Font
        Public ReadOnly Interior As New Interior
        Public ReadOnly Borders As New Borders
        Public HorizontalAlignment As Object
        Public WrapText As Boolean
        Public RowHeight, ColumnWidth, NumberFormat As Object

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            Me.sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        ''' <summary>The cell at row and column counted from this range's first cell; setting it sets its value.</summary>
        Default Public Property Item(row As Integer, column As Integer) As Object
            Get
                Return New Range(sheet, Me.Row + row - 1, Me.Column + column - 1)
            End Get
            Set(value As Object)
                Dim cell As Range = CType(Item(row, column), Range)
                Dim address As String = ChrW(64 + cell.Column) & cell.Row
                sheet.Values(address) = value
                Console.WriteLine(sheet.Name & "!" & address & ": " & Convert.ToString(value))
            End Set
        End Property

        ''' <summary>The cell of an address such as "B5".</summary>
        Friend Function At(address As String) As Range
            Return CType(Item(Integer.Parse(address.Substring(1)), AscW(address(0)) - 64), Range)
        End Function

        Public Sub Merge()
        End Sub

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Name As String
        Public Size As Object
        Public Bold As Boolean
    End Class

    Public Class Interior
        Public ColorIndex, Pattern As Object
    End Class

    Public Class Borders
        Public LineStyle, Weight As Object
    End Class

    Public Class PageSetup
        Public PrintArea As String
    End Class

End Namespace
