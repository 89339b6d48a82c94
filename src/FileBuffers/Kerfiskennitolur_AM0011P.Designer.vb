Namespace FileBuffers

<System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_AM0011P
   Inherits ASNA.DataGate.Client.AdgDataSet
   Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0011P1"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0011P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0011P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0011P1_key&quot; msprop:formatID=&quot;Xo0uEgQWF90vT7JBq7RLc76uVq0=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0011P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSKEN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;15&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0011P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSILY"" msprop:length=""40"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                        "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""40"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSIBA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSIBR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSIFE"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"


   Public AM0011P1Format As AM0011P1

   Public Sub New()
      MyBase.New("Kerfiskennitolur_AM0011P")
   End Sub

   Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
      MyBase.New(e, i)
   End Sub

   Public Overrides Sub InitializeFormats()
      AM0011P1Format = New AM0011P1(Me.Tables("AM0011P1"), Me)

   End Sub

   Public Overrides Sub Initialize()
      MyBase.ReadXmlSchema(New System.IO.StringReader(xmlStr))
      InitializeFormats()
   End Sub

   <System.Serializable()> Public Class AM0011P1
      Inherits ASNA.DataGate.Client.AdgTable


      Public Sub New(ByVal e As System.Data.DataTable, ByVal i As ASNA.DataGate.Client.AdgDataSet)
         MyBase.new(e, i)
      End Sub

      <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)> Public Property ATSKEN() As Decimal
         Get
            Return CType(Row(0), Decimal)
         End Get
         Set(ByVal Value As Decimal)
            Row(0) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.FixedDecimalAttribute(15, 0), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed)> Public Property ATSIMI() As Decimal
         Get
            Return CType(Row(1), Decimal)
         End Get
         Set(ByVal Value As Decimal)
            Row(1) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character)> Public Property ATSIST() As String
         Get
            Return CType(Row(2), String)
         End Get
         Set(ByVal Value As String)
            Row(2) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.VectorLengthAttribute(40), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character)> Public Property ATSILY() As String
         Get
            Return CType(Row(3), String)
         End Get
         Set(ByVal Value As String)
            Row(3) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character)> Public Property ATSIBA() As String
         Get
            Return CType(Row(4), String)
         End Get
         Set(ByVal Value As String)
            Row(4) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)> Public Property ATSIBR() As Decimal
         Get
            Return CType(Row(5), Decimal)
         End Get
         Set(ByVal Value As Decimal)
            Row(5) = Value
         End Set
      End Property

      <ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character)> Public Property ATSIFE() As String
         Get
            Return CType(Row(6), String)
         End Get
         Set(ByVal Value As String)
            Row(6) = Value
         End Set
      End Property


      <System.Serializable()> _
      Public Class Key
         Inherits ASNA.DataGate.Client.AdgKeyTable

         Private Shared keyFormat As System.Data.DataTable

         Shared Sub New()
            Dim schemaSet As System.Data.DataSet = New System.Data.DataSet("AM0011P1_key")
            schemaSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0011P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0011P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0011P1_key"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:format=""AM0011P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
            keyFormat = schemaSet.Tables(0)
         End Sub

         Public Sub New()
            MyBase.New(keyFormat)
         End Sub
         ' a column for each field in format:
         <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed)> Public Property ATSKEN() As Decimal
            Get
               Return CType(Me.Row(0), Decimal)
            End Get
            Set(ByVal Value As Decimal)
               Me.Row(0) = Value
            End Set
         End Property

         <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimalAttribute(15, 0), ASNA.DataGate.Client.DirectionAttribute(6)> Public Property ATSIMI() As Decimal
            Get
               Return CType(Me.Row(1), Decimal)
            End Get
            Set(ByVal Value As Decimal)
               Me.Row(1) = Value
            End Set
         End Property
      End Class

   End Class

End Class

End Namespace
