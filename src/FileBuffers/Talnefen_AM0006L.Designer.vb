Option Explicit On
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers

  <SERIALIZABLE(),
   System.ComponentModel.ToolboxItem(False)>
  Public Class Talnefen_AM0006L
    Inherits AdgDataSet

    Public Shared ReadOnly xmlStr As String

    Shared Sub New()
      xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0006L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0006L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0006L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf &
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
        "    <xs:complexType>" & vbCrLf &
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
        "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & vbCrLf &
        "          <xs:complexType>" & vbCrLf &
        "            <xs:sequence>" & vbCrLf &
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""31"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""31"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""21"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""21"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""3"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""31"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""4"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""4"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""2"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""16"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""4"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""4"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""5"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""10"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""12"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""12"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""12"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf &
        "                <xs:simpleType>" & vbCrLf &
        "                  <xs:restriction base=""xs:string"">" & vbCrLf &
        "                    <xs:maxLength value=""1"" />" & vbCrLf &
        "                  </xs:restriction>" & vbCrLf &
        "                </xs:simpleType>" & vbCrLf &
        "              </xs:element>" & vbCrLf &
        "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
        "            </xs:sequence>" & vbCrLf &
        "          </xs:complexType>" & vbCrLf &
        "        </xs:element>" & vbCrLf &
        "      </xs:choice>" & vbCrLf &
        "    </xs:complexType>" & vbCrLf &
        "  </xs:element>" & vbCrLf &
        "</xs:schema>"
    End Sub

    Public Sub New()
      MyBase.New("Talnefen_AM0006L")
    End Sub
    Protected Sub New(e As System.Runtime.Serialization.SerializationInfo, i As System.Runtime.Serialization.StreamingContext)
      MyBase.New(e, i)
    End Sub
    Public Overrides Sub InitializeFormats()
      AM0001P1Format = New AM0001P1(Tables("AM0001P1"), Me)
    End Sub
    Public Overrides Sub Initialize()
      ReadXmlSchema(New System.IO.StringReader(xmlStr))
      InitializeFormats()
    End Sub

    <SERIALIZABLE()>
    Public Class AM0001P1
      Inherits AdgTable

      Public Sub New(e As DataTable, i As AdgDataSet)
        MyBase.New(e, i)
      End Sub
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATEINK As String
        Get
          Return DirectCast(Row(0), String)
        End Get
        Set(value As String)
          Row(0) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(10, 0),
       Direction(6)>
      Public Property ATKENN As Decimal
        Get
          Return DirectCast(Row(1), Decimal)
        End Get
        Set(value As Decimal)
          Row(1) = value
        End Set
      End Property
      <VectorLength(31),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATNAFN As String
        Get
          Return DirectCast(Row(2), String)
        End Get
        Set(value As String)
          Row(2) = value
        End Set
      End Property
      <VectorLength(31),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATRANA As String
        Get
          Return DirectCast(Row(3), String)
        End Get
        Set(value As String)
          Row(3) = value
        End Set
      End Property
      <VectorLength(21),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATHEIM As String
        Get
          Return DirectCast(Row(4), String)
        End Get
        Set(value As String)
          Row(4) = value
        End Set
      End Property
      <VectorLength(21),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATHEIT As String
        Get
          Return DirectCast(Row(5), String)
        End Get
        Set(value As String)
          Row(5) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(3, 0),
       Direction(6)>
      Public Property ATPONR As Decimal
        Get
          Return DirectCast(Row(6), Decimal)
        End Get
        Set(value As Decimal)
          Row(6) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(2, 0),
       Direction(6)>
      Public Property ATFDAG As Decimal
        Get
          Return DirectCast(Row(7), Decimal)
        End Get
        Set(value As Decimal)
          Row(7) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(2, 0),
       Direction(6)>
      Public Property ATFMAN As Decimal
        Get
          Return DirectCast(Row(8), Decimal)
        End Get
        Set(value As Decimal)
          Row(8) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(4, 0),
       Direction(6)>
      Public Property ATFART As Decimal
        Get
          Return DirectCast(Row(9), Decimal)
        End Get
        Set(value As Decimal)
          Row(9) = value
        End Set
      End Property
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATKYN As String
        Get
          Return DirectCast(Row(10), String)
        End Get
        Set(value As String)
          Row(10) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(10, 0),
       Direction(6)>
      Public Property ATFJSK As Decimal
        Get
          Return DirectCast(Row(11), Decimal)
        End Get
        Set(value As Decimal)
          Row(11) = value
        End Set
      End Property
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATHJU As String
        Get
          Return DirectCast(Row(12), String)
        End Get
        Set(value As String)
          Row(12) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(10, 0),
       Direction(6)>
      Public Property ATMAKI As Decimal
        Get
          Return DirectCast(Row(13), Decimal)
        End Get
        Set(value As Decimal)
          Row(13) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(10, 0),
       Direction(6)>
      Public Property ATUMBM As Decimal
        Get
          Return DirectCast(Row(14), Decimal)
        End Get
        Set(value As Decimal)
          Row(14) = value
        End Set
      End Property
      <VectorLength(3),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSOKN As String
        Get
          Return DirectCast(Row(15), String)
        End Get
        Set(value As String)
          Row(15) = value
        End Set
      End Property
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATBANN As String
        Get
          Return DirectCast(Row(16), String)
        End Get
        Set(value As String)
          Row(16) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(10, 0),
       Direction(6)>
      Public Property ATKEVI As Decimal
        Get
          Return DirectCast(Row(17), Decimal)
        End Get
        Set(value As Decimal)
          Row(17) = value
        End Set
      End Property
      <VectorLength(31),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATBTIL As String
        Get
          Return DirectCast(Row(18), String)
        End Get
        Set(value As String)
          Row(18) = value
        End Set
      End Property
      <VectorLength(4),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATAFDR As String
        Get
          Return DirectCast(Row(19), String)
        End Get
        Set(value As String)
          Row(19) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(6, 0),
       Direction(6)>
      Public Property ATDAGS As Decimal
        Get
          Return DirectCast(Row(20), Decimal)
        End Get
        Set(value As Decimal)
          Row(20) = value
        End Set
      End Property
      <VectorLength(4),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSVFE As String
        Get
          Return DirectCast(Row(21), String)
        End Get
        Set(value As String)
          Row(21) = value
        End Set
      End Property
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATREKF As String
        Get
          Return DirectCast(Row(22), String)
        End Get
        Set(value As String)
          Row(22) = value
        End Set
      End Property
      <VectorLength(2),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATREK2 As String
        Get
          Return DirectCast(Row(23), String)
        End Get
        Set(value As String)
          Row(23) = value
        End Set
      End Property
      <VectorLength(16),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSEMI As String
        Get
          Return DirectCast(Row(24), String)
        End Get
        Set(value As String)
          Row(24) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(5, 0),
       Direction(6)>
      Public Property ATPOHO As Decimal
        Get
          Return DirectCast(Row(25), Decimal)
        End Get
        Set(value As Decimal)
          Row(25) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(3, 0),
       Direction(6)>
      Public Property ATPOPO As Decimal
        Get
          Return DirectCast(Row(26), Decimal)
        End Get
        Set(value As Decimal)
          Row(26) = value
        End Set
      End Property
      <VectorLength(4),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSVF2 As String
        Get
          Return DirectCast(Row(27), String)
        End Get
        Set(value As String)
          Row(27) = value
        End Set
      End Property
      <VectorLength(4),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSVF3 As String
        Get
          Return DirectCast(Row(28), String)
        End Get
        Set(value As String)
          Row(28) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(3, 0),
       Direction(6)>
      Public Property ATAVGR As Decimal
        Get
          Return DirectCast(Row(29), Decimal)
        End Get
        Set(value As Decimal)
          Row(29) = value
        End Set
      End Property
      <VectorLength(5),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATISAT As String
        Get
          Return DirectCast(Row(30), String)
        End Get
        Set(value As String)
          Row(30) = value
        End Set
      End Property
      <VectorLength(10),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATVASK As String
        Get
          Return DirectCast(Row(31), String)
        End Get
        Set(value As String)
          Row(31) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(6, 0),
       Direction(6)>
      Public Property ATDABR As Decimal
        Get
          Return DirectCast(Row(32), Decimal)
        End Get
        Set(value As Decimal)
          Row(32) = value
        End Set
      End Property
      <VectorLength(12),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATADSE As String
        Get
          Return DirectCast(Row(33), String)
        End Get
        Set(value As String)
          Row(33) = value
        End Set
      End Property
      <VectorLength(12),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATSILO As String
        Get
          Return DirectCast(Row(34), String)
        End Get
        Set(value As String)
          Row(34) = value
        End Set
      End Property
      <VectorLength(12),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATL112 As String
        Get
          Return DirectCast(Row(35), String)
        End Get
        Set(value As String)
          Row(35) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(6, 0),
       Direction(6)>
      Public Property ATNYSK As Decimal
        Get
          Return DirectCast(Row(36), Decimal)
        End Get
        Set(value As Decimal)
          Row(36) = value
        End Set
      End Property
      <VectorLength(1),
       FieldType(DataTypes.Character),
       Direction(6)>
      Public Property ATNYRA As String
        Get
          Return DirectCast(Row(37), String)
        End Get
        Set(value As String)
          Row(37) = value
        End Set
      End Property
      <FieldType(DataTypes.Decimal),
       FixedDecimal(6, 0),
       Direction(6)>
      Public Property ATKDAG As Decimal
        Get
          Return DirectCast(Row(38), Decimal)
        End Get
        Set(value As Decimal)
          Row(38) = value
        End Set
      End Property

      <SERIALIZABLE()>
      Public Class Key
        Inherits AdgKeyTable
        Private Shared keyFormat As DataTable

        Shared Sub New()
          Dim DS As New DataSet("AM0001P1_key")
          DS.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
            "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
            "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf &
            "    <xs:complexType>" & vbCrLf &
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
            "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & vbCrLf &
            "          <xs:complexType>" & vbCrLf &
            "            <xs:sequence>" & vbCrLf &
            "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
            "            </xs:sequence>" & vbCrLf &
            "          </xs:complexType>" & vbCrLf &
            "        </xs:element>" & vbCrLf &
            "      </xs:choice>" & vbCrLf &
            "    </xs:complexType>" & vbCrLf &
            "  </xs:element>" & vbCrLf &
            "</xs:schema>"))
          keyFormat = DS.Tables(0)
        End Sub
        Public Sub New()
          MyBase.New(keyFormat)
        End Sub
        <FieldType(DataTypes.Decimal),
         FixedDecimal(10, 0),
         Direction(6)>
        Public Property ATKENN As Decimal
          Get
            Return DirectCast(Row(0), Decimal)
          End Get
          Set(value As Decimal)
            Row(0) = value
          End Set
        End Property
      End Class
    End Class
    Public AM0001P1Format As AM0001P1
  End Class
End Namespace
