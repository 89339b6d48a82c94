Option Strict Off
Option Explicit On


Imports System
Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Drawing.Design

Imports ASNA.Windows
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace FileBuffers
  <System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Utangards_AM0011P
Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" + vbCrLf +
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0011P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" + vbCrLf +
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" + vbCrLf +
"    <xs:complexType>" + vbCrLf +
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + vbCrLf +
"        <xs:element name=""AM0011P1"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0011P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0011P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0011P1_key&quot; msprop:formatID=&quot;Xo0uEgQWF90vT7JBq7RLc76uVq0=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0011P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSKEN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;15&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0011P1"">" + vbCrLf +
"          <xs:complexType>" + vbCrLf +
"            <xs:sequence>" + vbCrLf +
"              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + vbCrLf +
"              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" + vbCrLf +
"              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + vbCrLf +
"                <xs:simpleType>" + vbCrLf +
"                  <xs:restriction base=""xs:string"">" + vbCrLf +
"                    <xs:maxLength value=""1"" />" + vbCrLf +
"                  </xs:restriction>" + vbCrLf +
"                </xs:simpleType>" + vbCrLf +
"              </xs:element>" + vbCrLf +
"              <xs:element name=""ATSILY"" msprop:length=""40"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                        "">" + vbCrLf +
"                <xs:simpleType>" + vbCrLf +
"                  <xs:restriction base=""xs:string"">" + vbCrLf +
"                    <xs:maxLength value=""40"" />" + vbCrLf +
"                  </xs:restriction>" + vbCrLf +
"                </xs:simpleType>" + vbCrLf +
"              </xs:element>" + vbCrLf +
"              <xs:element name=""ATSIBA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + vbCrLf +
"                <xs:simpleType>" + vbCrLf +
"                  <xs:restriction base=""xs:string"">" + vbCrLf +
"                    <xs:maxLength value=""1"" />" + vbCrLf +
"                  </xs:restriction>" + vbCrLf +
"                </xs:simpleType>" + vbCrLf +
"              </xs:element>" + vbCrLf +
"              <xs:element name=""ATSIBR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + vbCrLf +
"              <xs:element name=""ATSIFE"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + vbCrLf +
"                <xs:simpleType>" + vbCrLf +
"                  <xs:restriction base=""xs:string"">" + vbCrLf +
"                    <xs:maxLength value=""1"" />" + vbCrLf +
"                  </xs:restriction>" + vbCrLf +
"                </xs:simpleType>" + vbCrLf +
"              </xs:element>" + vbCrLf +
"            </xs:sequence>" + vbCrLf +
"          </xs:complexType>" + vbCrLf +
"        </xs:element>" + vbCrLf +
"      </xs:choice>" + vbCrLf +
"    </xs:complexType>" + vbCrLf +
"  </xs:element>" + vbCrLf +
"</xs:schema>"

    Public AM0011P1Format As Utangards_AM0011P.AM0011P1

    Public Sub New()
       MyBase.New("Utangards_AM0011P")
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                      ByVal context As System.Runtime.Serialization.StreamingContext)
       MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
       AM0011P1Format = New AM0011P1(MyBase.Tables("AM0011P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
       Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
       Me.InitializeFormats()
    End Sub

    <System.Serializable()> _
    Public Class AM0011P1 : Inherits AdgTable
      Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
        MyBase.New(table, ds)
      End Sub
      <FieldTypeAttribute(DataTypes.Packed)> _
      <DirectionAttribute(6)> _
      <FixedDecimalAttribute(10, 0)> _
      Public Property ATSKEN() As Decimal
          Get
            Return CType(MyBase.Row(0), Decimal)
          End Get
          Set(ByVal value As Decimal)
            MyBase.Row(0) = value
          End Set
      End Property
      <FixedDecimalAttribute(15, 0)> _
      <DirectionAttribute(6)> _
      <FieldTypeAttribute(DataTypes.Packed)> _
      Public Property ATSIMI() As Decimal
          Get
            Return CType(MyBase.Row(1), Decimal)
          End Get
          Set(ByVal value As Decimal)
            MyBase.Row(1) = value
          End Set
      End Property
      <DirectionAttribute(6)> _
      <FieldTypeAttribute(DataTypes.Char)> _
      <VectorLengthAttribute(1)> _
      Public Property ATSIST() As String
          Get
            Return CType(MyBase.Row(2), String)
          End Get
          Set(ByVal value As String)
            MyBase.Row(2) = value
          End Set
      End Property
      <FieldTypeAttribute(DataTypes.Char)> _
      <DirectionAttribute(6)> _
      <VectorLengthAttribute(40)> _
      Public Property ATSILY() As String
          Get
            Return CType(MyBase.Row(3), String)
          End Get
          Set(ByVal value As String)
            MyBase.Row(3) = value
          End Set
      End Property
      <DirectionAttribute(6)> _
      <VectorLengthAttribute(1)> _
      <FieldTypeAttribute(DataTypes.Char)> _
      Public Property ATSIBA() As String
          Get
            Return CType(MyBase.Row(4), String)
          End Get
          Set(ByVal value As String)
            MyBase.Row(4) = value
          End Set
      End Property
      <FixedDecimalAttribute(6, 0)> _
      <FieldTypeAttribute(DataTypes.Packed)> _
      <DirectionAttribute(6)> _
      Public Property ATSIBR() As Decimal
          Get
            Return CType(MyBase.Row(5), Decimal)
          End Get
          Set(ByVal value As Decimal)
            MyBase.Row(5) = value
          End Set
      End Property
      <FieldTypeAttribute(DataTypes.Char)> _
      <VectorLengthAttribute(1)> _
      <DirectionAttribute(6)> _
      Public Property ATSIFE() As String
          Get
            Return CType(MyBase.Row(6), String)
          End Get
          Set(ByVal value As String)
            MyBase.Row(6) = value
          End Set
      End Property

      <System.Serializable()> _
      Public Class Key : Inherits AdgKeyTable
        Private Shared keyFormat As DataTable

        Shared Sub New()
           Dim ds As New DataSet("AM0011P1_key")
           ds.ReadXmlSchema(New StringReader( _
            "<?xml version=""1.0"" encoding=""utf-16""?>" + vbCrLf +
"<xs:schema id=""AM0011P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" + vbCrLf +
"  <xs:element name=""AM0011P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" + vbCrLf +
"    <xs:complexType>" + vbCrLf +
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + vbCrLf +
"        <xs:element name=""AM0011P1_key"" msprop:formatID=""Xo0uEgQWF90vT7JBq7RLc76uVq0="" msprop:iFormat=""0"" msprop:format=""AM0011P1"">" + vbCrLf +
"          <xs:complexType>" + vbCrLf +
"            <xs:sequence>" + vbCrLf +
"              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + vbCrLf +
"              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" + vbCrLf +
"            </xs:sequence>" + vbCrLf +
"          </xs:complexType>" + vbCrLf +
"        </xs:element>" + vbCrLf +
"      </xs:choice>" + vbCrLf +
"    </xs:complexType>" + vbCrLf +
"  </xs:element>" + vbCrLf +
"</xs:schema>"))
           keyFormat = ds.Tables(0) 
        End Sub
       Public Sub New()
          MyBase.New(keyFormat)
       End Sub
        <FixedDecimalAttribute(10, 0)> _
        <DirectionAttribute(6)> _
        <FieldTypeAttribute(DataTypes.Packed)> _
        Public Property ATSKEN() As Decimal
          Get
            Return CType(MyBase.Row(0), Decimal)
          End Get
          Set(ByVal value As Decimal)
            MyBase.Row(0) = value
          End Set
        End Property
        <FixedDecimalAttribute(15, 0)> _
        <DirectionAttribute(6)> _
        <FieldTypeAttribute(DataTypes.Packed)> _
        Public Property ATSIMI() As Decimal
          Get
            Return CType(MyBase.Row(1), Decimal)
          End Get
          Set(ByVal value As Decimal)
            MyBase.Row(1) = value
          End Set
        End Property
      End Class

   End Class

End Class
End Namespace
