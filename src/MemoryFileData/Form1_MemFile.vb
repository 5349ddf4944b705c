' Defines a typed DataGate data set whose single record format, MemFileFmt, holds seven
' fixed-length character fields and lives only in memory, built from an embedded XML schema.
' Initialize reads that schema into the data set, which creates the MemFileFmt table, and then
' calls InitializeFormats to wrap that table in a MemFileFmt object exposed through
' MemFileFmtRecord. The wrapper's properties read and write the row by column position, so the
' order of attributes in the schema and the indexes used by the properties must stay aligned.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace MemoryFileData
''' <summary>
''' Serializable works together with the protected serialization constructor below, and
''' ToolboxItem(False) keeps the class out of the designer toolbox.
''' </summary>
<Serializable(), Global.System.ComponentModel.ToolboxItem(False)>
Public Class Form1_MemFile
    Inherits AdgDataSet

    ''' <summary>
    ''' The schema defines one table, MemFileFmt, with seven required string attributes. Each
    ''' attribute states its length twice, once as msprop:length and once as xs:maxLength, and the
    ''' matching property's VectorLength carries the same value again. For example, mPonr is 3 in
    ''' all three places, so a length change must be made in all of them.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
"<xs:schema id=""MemFile"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
"  <xs:element name=""MemFile"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
"    <xs:complexType>" & vbCrLf &
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
"        <xs:element name=""MemFileFmt"" msprop:format=""MemFileFmt"" msprop:iFormat=""0"">" & vbCrLf &
"          <xs:complexType>" & vbCrLf &
"            <xs:attribute name=""mStada"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""30"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mLysing"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""30"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mKenni"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""11"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mNafn"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""31"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mHeimili"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""21"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mPonr"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""3"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""mPost"" msprop:direction=""6"" msprop:length=""25"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""25"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"          </xs:complexType>" & vbCrLf &
"        </xs:element>" & vbCrLf &
"      </xs:choice>" & vbCrLf &
"    </xs:complexType>" & vbCrLf &
"  </xs:element>" & vbCrLf &
"</xs:schema>"

    ''' <summary>
    ''' This field stays Nothing until InitializeFormats runs.
    ''' </summary>
    Public MemFileFmtRecord As MemFileFmt

    ''' <summary>
    ''' The name passed to the base class is the class name, not the schema's dataset id of MemFile.
    ''' </summary>
    Public Sub New()
        MyBase.New("Form1_MemFile")
    End Sub

    ''' <summary>
    ''' This constructor rebuilds the data set from serialized state and is needed because the class
    ''' is marked Serializable.
    ''' </summary>
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo,
                      context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Tables("MemFileFmt") exists only after the schema has been read, so this call depends on
        ' Initialize running ReadXmlSchema first.
        MemFileFmtRecord = New MemFileFmt(Tables("MemFileFmt"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' The schema is loaded before InitializeFormats because building the format wrapper looks
        ' up the table that this step creates.
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        Call InitializeFormats()
    End Sub

    ''' <summary>
    ''' The wrapper gives typed access to the MemFileFmt table, with one property for each schema
    ''' attribute.
    ''' </summary>
    <Serializable()>
    Public Class MemFileFmt
        Inherits AdgTable

        ''' <summary>
        ''' The table and its owning data set go to AdgTable, which supplies the Row used by the
        ''' properties below.
        ''' </summary>
        Public Sub New(table As System.Data.DataTable, ads As AdgDataSet)
            MyBase.New(table, ads)
        End Sub

        ''' <summary>
        ''' Direction, FieldType and VectorLength repeat the schema's msprop values for this field:
        ''' direction 6, type Char and length 30.
        ''' </summary>
        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(30)>
        Public Property mStada As [String]
            Get
                ' Column 0 is the first schema attribute. DirectCast needs the stored value to
                ' really be a String, so a DBNull in the column throws here instead of returning
                ' Nothing.
                Return DirectCast(Row(0), [String])
            End Get
            Set(value As [String])
                Row(0) = value
            End Set
        End Property

        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(30)>
        Public Property mLysing As [String]
            Get
                Return DirectCast(Row(1), [String])
            End Get
            Set(value As [String])
                Row(1) = value
            End Set
        End Property

        ''' <summary>
        ''' This field is 11 characters long, the same as the maxLength of mKenni in the schema.
        ''' </summary>
        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(11)>
        Public Property mKenni As [String]
            Get
                Return DirectCast(Row(2), [String])
            End Get
            Set(value As [String])
                Row(2) = value
            End Set
        End Property

        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(31)>
        Public Property mNafn As [String]
            Get
                ' Index 3 matches mNafn, the fourth attribute, whose length of 31 is the only odd
                ' one out among the longer fields.
                Return DirectCast(Row(3), [String])
            End Get
            Set(value As [String])
                Row(3) = value
            End Set
        End Property

        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(21)>
        Public Property mHeimili As [String]
            Get
                Return DirectCast(Row(4), [String])
            End Get
            Set(value As [String])
                Row(4) = value
            End Set
        End Property

        ''' <summary>
        ''' mPonr is the shortest field, at 3 characters.
        ''' </summary>
        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(3)>
        Public Property mPonr As [String]
            Get
                Return DirectCast(Row(5), [String])
            End Get
            Set(value As [String])
                Row(5) = value
            End Set
        End Property

        <Direction(6), FieldType(DataTypes.[Char]), VectorLength(25)>
        Public Property mPost As [String]
            Get
                ' Index 6 is the last column, so adding a schema attribute means adding a property
                ' at index 7.
                Return DirectCast(Row(6), [String])
            End Get
            Set(value As [String])
                Row(6) = value
            End Set
        End Property
    End Class
End Class
End Namespace
