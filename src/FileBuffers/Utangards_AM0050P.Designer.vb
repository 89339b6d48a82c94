Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Namespace FileBuffers
<Serializable(), System.ComponentModel.ToolboxItem(false)> Public Class Utangards_AM0050P
    Inherits ASNA.DataGate.Client.AdgDataSet

    <Serializable()> Public Class AM0050P1
        Inherits ASNA.DataGate.Client.AdgTable

        ''' <summary>Initialize a new auto-generated instance of the AM0050P1 table class.</summary>
        Public Sub New(ByVal t As System.Data.DataTable, ByVal d As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(t, d)
        End Sub

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ALKENN() As Decimal
            Get
                Return DirectCast(MyBase.Row(0), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(0) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         ASNA.DataGate.Client.VectorLengthAttribute(31), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ALSNAF() As String
            Get
                Return DirectCast(MyBase.Row(1), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(1) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         ASNA.DataGate.Client.VectorLengthAttribute(150), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ALBNAF() As String
            Get
                Return DirectCast(MyBase.Row(2), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(2) = Value
            End Set
        End Property

        <Serializable()> Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            ''' <summary>Initialize a new Program Key.</summary>
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), _
             ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property ALKENN() As Decimal
                Get
                    Return DirectCast(MyBase.Row(0), Decimal)
                End Get
                Set(ByVal Value As Decimal)
                    MyBase.Row(0) = Value
                End Set
            End Property


            Private Shared keyFormat As System.Data.DataTable


            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0050P1_key")
                ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                            "<xs:schema id=""AM0050P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                            "  <xs:element name=""AM0050P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                            "    <xs:complexType>" & vbCrLf & _
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                            "        <xs:element name=""AM0050P1_key"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:format=""AM0050P1"">" & vbCrLf & _
                            "          <xs:complexType>" & vbCrLf & _
                            "            <xs:sequence>" & vbCrLf & _
                            "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                            "            </xs:sequence>" & vbCrLf & _
                            "          </xs:complexType>" & vbCrLf & _
                            "        </xs:element>" & vbCrLf & _
                            "      </xs:choice>" & vbCrLf & _
                            "    </xs:complexType>" & vbCrLf & _
                            "  </xs:element>" & vbCrLf & _
                            "</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub
        End Class

    End Class

    Public RecordFormat As Utangards_AM0050P.AM0050P1

    Public Sub New()
        MyBase.New("Utangards_AM0050P")
    End Sub

    Protected Sub New(ByVal e As SerializationInfo, ByVal i As StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        RecordFormat = New Utangards_AM0050P.AM0050P1(MyBase.Tables("AM0050P1"), Me)
    End Sub

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0050P1"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0050P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0050P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0050P1_key&quot; msprop:formatID=&quot;vX320avPc2V526w1C4QxEtKT9es=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0050P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0050P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""ALSNAF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""31"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ALBNAF"" msprop:length=""150"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                                                                                                                      "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""150"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "            </xs:sequence>" & vbCrLf & _
    "          </xs:complexType>" & vbCrLf & _
    "        </xs:element>" & vbCrLf & _
    "      </xs:choice>" & vbCrLf & _
    "    </xs:complexType>" & vbCrLf & _
    "  </xs:element>" & vbCrLf & _
    "</xs:schema>"

    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

End Class
End Namespace
