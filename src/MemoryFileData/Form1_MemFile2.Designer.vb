Namespace MemoryFileData
<Serializable(), Global.System.ComponentModel.ToolboxItem(False)>
Public Class Form1_MemFile2
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
"<xs:schema id=""MemFile2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
"  <xs:element name=""MemFile2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
"    <xs:complexType>" & vbCrLf &
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
"        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""0"">" & vbCrLf &
"          <xs:complexType>" & vbCrLf &
"            <xs:attribute name=""tKenni"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""11"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tHlutafelag"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""31"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tStada"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""30"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tLysing"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""30"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tHeimili"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""21"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tPonr"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""3"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tPost"" msprop:direction=""6"" msprop:length=""25"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""25"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tBrottfellt"" msprop:direction=""6"" msprop:length=""5"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
"              <xs:simpleType>" & vbCrLf &
"                <xs:restriction base=""xs:string"">" & vbCrLf &
"                  <xs:maxLength value=""5"" />" & vbCrLf &
"                </xs:restriction>" & vbCrLf &
"              </xs:simpleType>" & vbCrLf &
"            </xs:attribute>" & vbCrLf &
"            <xs:attribute name=""tBrottDags"" msprop:direction=""6"" msprop:subType=""0"" msprop:dateTimeSubType=""ISO"" msprop:fieldType=""Date"" type=""xs:dateTime"" use=""required"" />" & vbCrLf &
"          </xs:complexType>" & vbCrLf &
"        </xs:element>" & vbCrLf &
"      </xs:choice>" & vbCrLf &
"    </xs:complexType>" & vbCrLf &
"  </xs:element>" & vbCrLf &
"</xs:schema>"

    Public MemFile2FmtRecord As MemFile2Fmt

    Public Sub New()
        MyBase.New("Form1_MemFile2")
    End Sub

    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo,
                      context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        MemFile2FmtRecord = New MemFile2Fmt(Tables("MemFile2Fmt"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        Call InitializeFormats()
    End Sub

    <Serializable()>
    Public Class MemFile2Fmt
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub New(table As System.Data.DataTable, ads As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(table, ads)
        End Sub

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(11)>
        Public Property tKenni As [String]
            Get
                Return DirectCast(Row(0), [String])
            End Get
            Set(value As [String])
                Row(0) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(31)>
        Public Property tHlutafelag As [String]
            Get
                Return DirectCast(Row(1), [String])
            End Get
            Set(value As [String])
                Row(1) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(30)>
        Public Property tStada As [String]
            Get
                Return DirectCast(Row(2), [String])
            End Get
            Set(value As [String])
                Row(2) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(30)>
        Public Property tLysing As [String]
            Get
                Return DirectCast(Row(3), [String])
            End Get
            Set(value As [String])
                Row(3) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(21)>
        Public Property tHeimili As [String]
            Get
                Return DirectCast(Row(4), [String])
            End Get
            Set(value As [String])
                Row(4) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(3)>
        Public Property tPonr As [String]
            Get
                Return DirectCast(Row(5), [String])
            End Get
            Set(value As [String])
                Row(5) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(25)>
        Public Property tPost As [String]
            Get
                Return DirectCast(Row(6), [String])
            End Get
            Set(value As [String])
                Row(6) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.VectorLength(5)>
        Public Property tBrottfellt As [String]
            Get
                Return DirectCast(Row(7), [String])
            End Get
            Set(value As [String])
                Row(7) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.[Date], 0), ASNA.DataGate.Client.DateTimeFormat(ASNA.DataGate.Common.DateTimeFormat.ISO)>
        Public Property tBrottDags As System.DateTime
            Get
                Return DirectCast(Row(8), System.DateTime)
            End Get
            Set(value As System.DateTime)
                Row(8) = value
            End Set
        End Property
    End Class
End Class
End Namespace
