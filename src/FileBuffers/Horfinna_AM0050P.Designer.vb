Option Strict Off


Namespace FileBuffers

    <Global.System.Serializable(),
     Global.System.ComponentModel.ToolboxItem(false)>
    Public Class Horfinna_AM0050P
        Inherits ASNA.DataGate.Client.AdgDataSet

        Public Shared ReadOnly xmlStr As String = _
            "<?xml version=""1.0"" encoding=""utf-16""?>" & ChrW(13) & ChrW(10) & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ChrW(13) & ChrW(10) & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ChrW(13) & ChrW(10) & _
            "    <xs:complexType>" & ChrW(13) & ChrW(10) & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ChrW(13) & ChrW(10) & _
            "        <xs:element name=""AM0050P1"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0050P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0050P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0050P1_key&quot; msprop:formatID=&quot;vX320avPc2V526w1C4QxEtKT9es=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0050P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0050P1"">" & ChrW(13) & ChrW(10) & _
            "          <xs:complexType>" & ChrW(13) & ChrW(10) & _
            "            <xs:sequence>" & ChrW(13) & ChrW(10) & _
            "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ChrW(13) & ChrW(10) & _
            "              <xs:element name=""ALSNAF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & Space(31) & """>" & ChrW(13) & ChrW(10) & _
            "                <xs:simpleType>" & ChrW(13) & ChrW(10) & _
            "                  <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
            "                    <xs:maxLength value=""31"" />" & ChrW(13) & ChrW(10) & _
            "                  </xs:restriction>" & ChrW(13) & ChrW(10) & _
            "                </xs:simpleType>" & ChrW(13) & ChrW(10) & _
            "              </xs:element>" & ChrW(13) & ChrW(10) & _
            "              <xs:element name=""ALBNAF"" msprop:length=""150"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & Space(150) & """>" & ChrW(13) & ChrW(10) & _
            "                <xs:simpleType>" & ChrW(13) & ChrW(10) & _
            "                  <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
            "                    <xs:maxLength value=""150"" />" & ChrW(13) & ChrW(10) & _
            "                  </xs:restriction>" & ChrW(13) & ChrW(10) & _
            "                </xs:simpleType>" & ChrW(13) & ChrW(10) & _
            "              </xs:element>" & ChrW(13) & ChrW(10) & _
            "            </xs:sequence>" & ChrW(13) & ChrW(10) & _
            "          </xs:complexType>" & ChrW(13) & ChrW(10) & _
            "        </xs:element>" & ChrW(13) & ChrW(10) & _
            "      </xs:choice>" & ChrW(13) & ChrW(10) & _
            "    </xs:complexType>" & ChrW(13) & ChrW(10) & _
            "  </xs:element>" & ChrW(13) & ChrW(10) & _
            "</xs:schema>"

        Public AM0050P1Format As AM0050P1

        Public Sub New()
            MyBase.New("Horfinna_AM0050P")
        End Sub

        Protected Sub New( _
             ByVal e As System.Runtime.Serialization.SerializationInfo, _
             ByVal i As System.Runtime.Serialization.StreamingContext)
            MyBase.New(e, i)
        End Sub

        Public Overrides Sub InitializeFormats()
            AM0050P1Format = New AM0050P1(Me.Tables("AM0050P1"), Me)
        End Sub

        Public Overrides Sub Initialize()
            ReadXmlSchema(new System.IO.StringReader(xmlStr))
            InitializeFormats()
        End Sub

        <Global.System.Serializable()> _
        Public Class AM0050P1
            Inherits ASNA.DataGate.Client.AdgTable

            Public Sub New(ByVal e As System.Data.DataTable, ByVal i As Global.ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(e, i)
            End Sub

            <ASNA.DataGate.Client.DirectionAttribute(6), _
            ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property ALKENN() As Decimal
                Get
                    Return CType(Row(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row(0) = value
                End Set
            End Property

            <ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.VectorLengthAttribute(31), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[String])> _
            Public Property ALSNAF() As String
                Get
                    Return CType(Row(1), String)
                End Get
                Set(ByVal value As String)
                    Row(1) = value
                End Set
            End Property

            <ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.VectorLengthAttribute(150), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[String])> _
            Public Property ALBNAF() As String
                Get
                    Return CType(Row(2), String)
                End Get
                Set(ByVal value As String)
                    Row(2) = value
                End Set
            End Property

            <Global.System.Serializable()> _
            Public Class Key
                Inherits ASNA.DataGate.Client.AdgKeyTable

                Private Shared keyFormat As System.Data.DataTable


                Shared Sub New()
                    Dim _ds As New System.Data.DataSet("AM0050P1_key")
                    _ds.ReadXmlSchema(New System.IO.StringReader( _
                        "<?xml version=""1.0"" encoding=""utf-16""?>" & ChrW(13) & ChrW(10) & _
                        "<xs:schema id=""AM0050P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ChrW(13) & ChrW(10) & _
                        "  <xs:element name=""AM0050P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ChrW(13) & ChrW(10) & _
                        "    <xs:complexType>" & ChrW(13) & ChrW(10) & _
                        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ChrW(13) & ChrW(10) & _
                        "        <xs:element name=""AM0050P1_key"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:format=""AM0050P1"">" & ChrW(13) & ChrW(10) & _
                        "          <xs:complexType>" & ChrW(13) & ChrW(10) & _
                        "            <xs:sequence>" & ChrW(13) & ChrW(10) & _
                        "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ChrW(13) & ChrW(10) & _
                        "            </xs:sequence>" & ChrW(13) & ChrW(10) & _
                        "          </xs:complexType>" & ChrW(13) & ChrW(10) & _
                        "        </xs:element>" & ChrW(13) & ChrW(10) & _
                        "      </xs:choice>" & ChrW(13) & ChrW(10) & _
                        "    </xs:complexType>" & ChrW(13) & ChrW(10) & _
                        "  </xs:element>" & ChrW(13) & ChrW(10) & _
                        "</xs:schema>"))
                    keyFormat = _ds.Tables(0)
                End Sub

                Public Sub New()
                    MyBase.New(keyFormat)
                End Sub

                <ASNA.DataGate.Client.DirectionAttribute(6), _
                  ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), _
                  ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed)> _
                Public Property ALKENN() As Decimal
                    Get
                        Return CType(Row(0), Decimal)
                    End Get
                    Set(ByVal value As Decimal)
                        Row(0) = value
                    End Set
                End Property
            End Class
        End Class
    End Class

End Namespace
