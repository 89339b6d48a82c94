Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Namespace FileBuffers
<Serializable(), System.ComponentModel.ToolboxItem(false)> Public Class Utangards_AM0018P
    Inherits ASNA.DataGate.Client.AdgDataSet

    <Serializable()> Public Class AM0018P1
        Inherits ASNA.DataGate.Client.AdgTable

        ''' <summary>Initialize a new auto-generated instance of the AM0018P1 table class.</summary>
        Public Sub New(ByVal t As System.Data.DataTable, ByVal d As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(t, d)
        End Sub

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMARTAL() As Decimal
            Get
                Return DirectCast(MyBase.Row(0), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(0) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.FixedDecimalAttribute(8, 0), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMDAGS() As Decimal
            Get
                Return DirectCast(MyBase.Row(1), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(1) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMTIMI() As Decimal
            Get
                Return DirectCast(MyBase.Row(2), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(2) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         ASNA.DataGate.Client.VectorLengthAttribute(10), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMDAGSC() As String
            Get
                Return DirectCast(MyBase.Row(3), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(3) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.FixedDecimalAttribute(7, 0), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMFJOLDI() As Decimal
            Get
                Return DirectCast(MyBase.Row(4), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(4) = Value
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         ASNA.DataGate.Client.VectorLengthAttribute(10), _
         ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMSKRA() As String
            Get
                Return DirectCast(MyBase.Row(5), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(5) = Value
            End Set
        End Property

        <Serializable()> Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            ''' <summary>Initialize a new Program Key.</summary>
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), _
             ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMARTAL() As Decimal
                Get
                    Return DirectCast(MyBase.Row(0), Decimal)
                End Get
                Set(ByVal Value As Decimal)
                    MyBase.Row(0) = Value
                End Set
            End Property

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.FixedDecimalAttribute(8, 0), _
             ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMDAGS() As Decimal
                Get
                    Return DirectCast(MyBase.Row(1), Decimal)
                End Get
                Set(ByVal Value As Decimal)
                    MyBase.Row(1) = Value
                End Set
            End Property

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), _
             ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMTIMI() As Decimal
                Get
                    Return DirectCast(MyBase.Row(2), Decimal)
                End Get
                Set(ByVal Value As Decimal)
                    MyBase.Row(2) = Value
                End Set
            End Property


            Private Shared keyFormat As System.Data.DataTable


            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0018P1_key")
                ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                            "<xs:schema id=""AM0018P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                            "  <xs:element name=""AM0018P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                            "    <xs:complexType>" & vbCrLf & _
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                            "        <xs:element name=""AM0018P1_key"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:format=""AM0018P1"">" & vbCrLf & _
                            "          <xs:complexType>" & vbCrLf & _
                            "            <xs:sequence>" & vbCrLf & _
                            "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                            "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                            "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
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

    Public RecordFormat As Utangards_AM0018P.AM0018P1

    Public Sub New()
        MyBase.New("Utangards_AM0018P")
    End Sub

    Protected Sub New(ByVal e As SerializationInfo, ByVal i As StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        RecordFormat = New Utangards_AM0018P.AM0018P1(MyBase.Tables("AM0018P1"), Me)
    End Sub

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0018P1"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0018P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0018P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0018P1_key&quot; msprop:formatID=&quot;twzClu2rwCO82yAfqO61AukEZcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0018P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMARTAL&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMDAGS&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;8&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMTIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0018P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""AMDAGSC"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""10"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""AMFJOLDI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""7"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""AMSKRA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""10"" />" & vbCrLf & _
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
