Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
    <Serializable(), ToolboxItem(false)> _
    Public Class Postnumer_AM0005P
        Inherits ASNA.DataGate.Client.AdgDataSet

        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf & _
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
"    <xs:complexType>" & ControlChars.CrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
"        <xs:element name=""AM0005P1"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0005P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0005P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0005P1_key&quot; msprop:formatID=&quot;m9kXPbtJDN5zxgJvyLM7Hnclgcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0005P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;APPONR&quot; msprop:dgtype=&quot;Zoned&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Zoned&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;3&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0005P1"">" & ControlChars.CrLf & _
"          <xs:complexType>" & ControlChars.CrLf & _
"            <xs:sequence>" & ControlChars.CrLf & _
"              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""APPOST"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
"                  </xs:restriction>" & ControlChars.CrLf & _
"                </xs:simpleType>" & ControlChars.CrLf & _
"              </xs:element>" & ControlChars.CrLf & _
"              <xs:element name=""APUMBO"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"            </xs:sequence>" & ControlChars.CrLf & _
"          </xs:complexType>" & ControlChars.CrLf & _
"        </xs:element>" & ControlChars.CrLf & _
"      </xs:choice>" & ControlChars.CrLf & _
"    </xs:complexType>" & ControlChars.CrLf & _
"  </xs:element>" & ControlChars.CrLf & _
"</xs:schema>"

        Public AM0005P1Format As Postnumer_AM0005P.AM0005P1

    Public Sub New()
        MyBase.New("Postnumer_AM0005P")
    End Sub

#Region " ISerializable constructor "
        ' Serialization constructor
        ' .NET framework will call this on a de-serialize
        Protected Sub New(ByVal e As SerializationInfo, ByVal i As StreamingContext)
            MyBase.New(e, i)
        End Sub
#End Region


        Public Overrides Sub InitializeFormats()
            AM0005P1Format = New AM0005P1(Me.Tables("AM0005P1"), Me)
        End Sub

        Public Overrides Sub Initialize()
            ReadXmlSchema(new System.IO.StringReader(xmlStr))
            InitializeFormats()
        End Sub

        ' * * * * * Table and Format Definitions Follow * * * * *
        ' Nested Table Classes
        <Serializable()> _
        Public Class AM0005P1
            Inherits ASNA.DataGate.Client.AdgTable
            Public Sub New(ByVal t As DataTable, ByVal ds As ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(t, ds)
            End Sub
            <ASNA.DataGate.Client.FixedDecimalAttribute(3,0)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(DataTypes.Zoned)> _
            Public Property APPONR As decimal
                Get
                    Return CType(Row(0),decimal)
                End Get
                Set
                    Row(0) = Value
                End Set
            End Property
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            <ASNA.DataGate.Client.VectorLengthAttribute(21)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(DataTypes.Char)> _
            Public Property APPOST As string
                Get
                    Return CType(Row(1),string)
                End Get
                Set
                    Row(1) = Value
                End Set
            End Property
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(DataTypes.Zoned)> _
            <ASNA.DataGate.Client.FixedDecimalAttribute(3,0)> _
            Public Property APUMBO As decimal
                Get
                    Return CType(Row(2),decimal)
                End Get
                Set
                    Row(2) = Value
                End Set
            End Property

            ' AM0005P1 Key Table
            <Serializable()> _
            Public Class Key
                Inherits ASNA.DataGate.Client.AdgKeyTable
                Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim ds As New DataSet("AM0005P1_key")
                ds.ReadXmlSchema(new System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
"<xs:schema id=""AM0005P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf & _
"  <xs:element name=""AM0005P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ControlChars.CrLf & _
"    <xs:complexType>" & ControlChars.CrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
"        <xs:element name=""AM0005P1_key"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:format=""AM0005P1"">" & ControlChars.CrLf & _
"          <xs:complexType>" & ControlChars.CrLf & _
"            <xs:sequence>" & ControlChars.CrLf & _
"              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"            </xs:sequence>" & ControlChars.CrLf & _
"          </xs:complexType>" & ControlChars.CrLf & _
"        </xs:element>" & ControlChars.CrLf & _
"      </xs:choice>" & ControlChars.CrLf & _
"    </xs:complexType>" & ControlChars.CrLf & _
"  </xs:element>" & ControlChars.CrLf & _
"</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(DataTypes.Zoned)> _
            <ASNA.DataGate.Client.FixedDecimalAttribute(3,0)> _
            Public Property APPONR As decimal
                Get
                    Return CType(Me.Row(0),decimal)
                End Get
                Set
                    Me.Row(0) = Value
                End Set
            End Property
            End Class ' AM0005P1 Key
        End Class ' AM0005P1
    End Class  'Postnumer_AM0005P


End Namespace
