Imports ASNA.DataGate.Client

Namespace FileBuffers
<System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Talnefen_AM0011P
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
"    <xs:complexType>" & vbCrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
"        <xs:element name=""AM0011P1"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0011P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0011P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0011P1_key&quot; msprop:formatID=&quot;Xo0uEgQWF90vT7JBq7RLc76uVq0=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0011P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSKEN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;15&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0011P1"">" & vbCrLf & _
"          <xs:complexType>" & vbCrLf & _
"            <xs:sequence>" & vbCrLf & _
"              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""1"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""ATSILY"" msprop:length=""40"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                        "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""40"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""ATSIBA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""1"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""ATSIBR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ATSIFE"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""1"" />" & vbCrLf & _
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

    Public Sub New()
        MyBase.New("Talnefen_AM0011P")
    End Sub

    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        AM0011P1Format = New AM0011P1(Me.Tables("AM0011P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    Public AM0011P1Format As AM0011P1

    <System.Serializable()> _
    Public Class AM0011P1
        Inherits ASNA.DataGate.Client.AdgTable

        Sub New(ByVal e As System.Data.DataTable, ByVal i As ASNA.DataGate.Client.AdgDataSet)
            MyBase.new(e, i)
        End Sub

        <Direction(6)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        <FixedDecimalAttribute(10, 0)> _
        Public Overloads Property ATSKEN() As Decimal
            Get
                Return CDec(row(0))
            End Get
            Set(ByVal nv As Decimal)
                row(0) = nv
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        <Direction(6)> _
        <FixedDecimalAttribute(15, 0)> _
        Public Overloads Property ATSIMI() As Decimal
            Get
                Return CDec(row(1))
            End Get
            Set(ByVal nv As Decimal)
                row(1) = nv
            End Set
        End Property

        <Direction(6)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        <VectorLengthAttribute(1)> _
        Public Overloads Property ATSIST() As String
            Get
                Return CStr(row(2))
            End Get
            Set(ByVal nv As String)
                row(2) = nv
            End Set
        End Property

        <Direction(6)> _
        <VectorLengthAttribute(40)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Overloads Property ATSILY() As String
            Get
                Return CStr(row(3))
            End Get
            Set(ByVal nv As String)
                row(3) = nv
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        <VectorLengthAttribute(1)> _
        <Direction(6)> _
        Public Overloads Property ATSIBA() As String
            Get
                Return CStr(row(4))
            End Get
            Set(ByVal nv As String)
                row(4) = nv
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        <Direction(6)> _
        <FixedDecimalAttribute(6, 0)> _
        Public Overloads Property ATSIBR() As Decimal
            Get
                Return CDec(row(5))
            End Get
            Set(ByVal nv As Decimal)
                row(5) = nv
            End Set
        End Property

        <Direction(6)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        <VectorLengthAttribute(1)> _
        Public Overloads Property ATSIFE() As String
            Get
                Return CStr(row(6))
            End Get
            Set(ByVal nv As String)
                row(6) = nv
            End Set
        End Property

        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <Direction(6)> _
            <FixedDecimalAttribute(10, 0)> _
            Public Overloads Property ATSKEN() As Decimal
                Get
                    Return CDec(row(0))
                End Get
                Set(ByVal nv As Decimal)
                    row(0) = nv
                End Set
            End Property

            <Direction(6)> _
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <FixedDecimalAttribute(15, 0)> _
            Public Overloads Property ATSIMI() As Decimal
                Get
                    Return CDec(row(1))
                End Get
                Set(ByVal nv As Decimal)
                    row(1) = nv
                End Set
            End Property

            Private Shared keyFormat As System.Data.DataTable

            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0011P1_key")
                ds.ReadXmlSchema _
                (New System.IO.StringReader _
                    ("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                     "<xs:schema id=""AM0011P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                     "  <xs:element name=""AM0011P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                     "    <xs:complexType>" & vbCrLf & _
                     "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                     "        <xs:element name=""AM0011P1_key"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:format=""AM0011P1"">" & vbCrLf & _
                     "          <xs:complexType>" & vbCrLf & _
                     "            <xs:sequence>" & vbCrLf & _
                     "              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "            </xs:sequence>" & vbCrLf & _
                     "          </xs:complexType>" & vbCrLf & _
                     "        </xs:element>" & vbCrLf & _
                     "      </xs:choice>" & vbCrLf & _
                     "    </xs:complexType>" & vbCrLf & _
                     "  </xs:element>" & vbCrLf & _
                     "</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub

        End Class ' class Key

    End Class ' class AM0011P1

End Class ' class Talnefen_AM0011P

End Namespace
