' Stand-in for the data access client of the RPG runtime, written from what this program calls:
' a data set that reads its own schema, a record being filled, and the parameter list of a
' program call. There is no IBM i here; nothing in this program calls a program there.
Namespace ASNA.DataGate.Common

    Public Enum DataTypes
        [Char]
        [Date]
    End Enum

    Public Enum DateTimeFormat
        ISO
    End Enum

End Namespace

Namespace ASNA.DataGate.Client

    Public Class DirectionAttribute
        Inherits Attribute
        Public Sub New(direction As Integer)
        End Sub
    End Class

    Public Class FieldTypeAttribute
        Inherits Attribute
        Public Sub New(type As ASNA.DataGate.Common.DataTypes, Optional subType As Integer = 0)
        End Sub
    End Class

    Public Class VectorLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class DateTimeFormatAttribute
        Inherits Attribute
        Public Sub New(format As ASNA.DataGate.Common.DateTimeFormat)
        End Sub
    End Class

    ''' <summary>
    ''' A data set whose subclass reads its schema in Initialize and makes one AdgTable record
    ''' for each format in InitializeFormats.
    ''' </summary>
    Public MustInherit Class AdgDataSet
        Inherits System.Data.DataSet

        Friend ReadOnly Records As New Dictionary(Of String, AdgTable)

        Public Sub New(name As String)
            MyBase.New(name)
        End Sub

        Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public MustOverride Sub Initialize()

        Public MustOverride Sub InitializeFormats()
    End Class

    ''' <summary>
    ''' The record of one format: Row is the row being filled, not yet in the table.
    ''' </summary>
    Public Class AdgTable
        Friend ReadOnly Table As DataTable
        Public Row As DataRow

        Public Sub New(table As DataTable, ads As AdgDataSet)
            Me.Table = table
            Row = table.NewRow()
            ads.Records(table.TableName) = Me
        End Sub
    End Class

    ''' <summary>
    ''' The parameters of a program call, kept by name.
    ''' </summary>
    Public Class As400Program
        Private ReadOnly parms As New Dictionary(Of String, Object)

        Public Sub ObjectToParm(value As Object, name As String, stmtParms() As Integer)
            parms(name) = value
        End Sub

        Public Function ParmToObject(type As Type, name As String, stmtParms() As Integer) As Object
            Dim value As Object = Nothing
            parms.TryGetValue(name, value)
            Return value
        End Function
    End Class

End Namespace
