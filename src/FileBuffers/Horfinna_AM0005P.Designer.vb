Imports System
Imports System.Data
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace FileBuffers

 <Serializable()>
 <ToolboxItem(False)>
 Public Class Horfinna_AM0005P
  Inherits AdgDataSet

  Public Shared ReadOnly xmlStr As String =
   "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf &
   "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd""" &
   " xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd""" &
   " xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata""" &
   " xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf &
   "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf &
   "    <xs:complexType>" & ControlChars.CrLf &
   "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf &
   "        <xs:element name=""AM0005P1"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:key=""" &
   "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" &
   "&lt;xs:schema id=&quot;AM0005P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot;" &
   " xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" &
   "  &lt;xs:element name=&quot;AM0005P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" &
   "    &lt;xs:complexType&gt;&#xD;&#xA;" &
   "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" &
   "        &lt;xs:element name=&quot;AM0005P1_key&quot; msprop:formatID=&quot;m9kXPbtJDN5zxgJvyLM7Hnclgcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0005P1&quot;&gt;&#xD;&#xA;" &
   "          &lt;xs:complexType&gt;&#xD;&#xA;" &
   "            &lt;xs:sequence&gt;&#xD;&#xA;" &
   "              &lt;xs:element name=&quot;APPONR&quot; msprop:dgtype=&quot;Zoned&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Zoned&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;3&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" &
   "            &lt;/xs:sequence&gt;&#xD;&#xA;" &
   "          &lt;/xs:complexType&gt;&#xD;&#xA;" &
   "        &lt;/xs:element&gt;&#xD;&#xA;" &
   "      &lt;/xs:choice&gt;&#xD;&#xA;" &
   "    &lt;/xs:complexType&gt;&#xD;&#xA;" &
   "  &lt;/xs:element&gt;&#xD;&#xA;" &
   "&lt;/xs:schema&gt;"" msprop:format=""AM0005P1"">" & ControlChars.CrLf &
   "          <xs:complexType>" & ControlChars.CrLf &
   "            <xs:sequence>" & ControlChars.CrLf &
   "              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf &
   "              <xs:element name=""APPOST"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & Space(21) & """>" & ControlChars.CrLf &
   "                <xs:simpleType>" & ControlChars.CrLf &
   "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf &
   "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf &
   "                  </xs:restriction>" & ControlChars.CrLf &
   "                </xs:simpleType>" & ControlChars.CrLf &
   "              </xs:element>" & ControlChars.CrLf &
   "              <xs:element name=""APUMBO"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf &
   "            </xs:sequence>" & ControlChars.CrLf &
   "          </xs:complexType>" & ControlChars.CrLf &
   "        </xs:element>" & ControlChars.CrLf &
   "      </xs:choice>" & ControlChars.CrLf &
   "    </xs:complexType>" & ControlChars.CrLf &
   "  </xs:element>" & ControlChars.CrLf &
   "</xs:schema>"

  Public Sub New()
   MyBase.New("Horfinna_AM0005P")
  End Sub

  Protected Sub New(info As SerializationInfo, context As StreamingContext)
   MyBase.New(info, context)
  End Sub

  Public AM0005P1Format As AM0005P1

  Public Overrides Sub InitializeFormats()
   AM0005P1Format = New AM0005P1(Me.Tables("AM0005P1"), Me)
  End Sub

  Public Overrides Sub Initialize()
   ReadXmlSchema(New System.IO.StringReader(xmlStr))
   InitializeFormats()
  End Sub

  <Serializable()>
  Public Class AM0005P1
   Inherits AdgTable

   Public Sub New(DT As System.Data.DataTable, DS As AdgDataSet)
    MyBase.New(DT, DS)
   End Sub

   <DirectionAttribute(6)>
   <FieldTypeAttribute(DataTypes.Zoned)>
   <FixedDecimalAttribute(3, 0)>
   Public Property APPONR As Decimal
    Get
     Return DirectCast(Row.Item(0), Decimal)
    End Get
    Set(value As Decimal)
     Me.Row.Item(0) = value
    End Set
   End Property

   <DirectionAttribute(6)>
   <VectorLengthAttribute(21)>
   <FieldTypeAttribute(DataTypes.Char)>
   Public Property APPOST As String
    Get
     Return DirectCast(Row.Item(1), String)
    End Get
    Set(value As String)
     Me.Row.Item(1) = value
    End Set
   End Property

   <FieldTypeAttribute(DataTypes.Zoned)>
   <FixedDecimalAttribute(3, 0)>
   <DirectionAttribute(6)>
   Public Property APUMBO As Decimal
    Get
     Return DirectCast(Row.Item(2), Decimal)
    End Get
    Set(value As Decimal)
     Me.Row.Item(2) = value
    End Set
   End Property


   <Serializable>
   Public Class Key
    Inherits AdgKeyTable

    Private Shared keyFormat As System.Data.DataTable

    Shared Sub New()
     Dim KeyFormatDS As New DataSet("AM0005P1_key")
     Dim ReadOnlyXmlSchema As String =
      "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf &
      "<xs:schema id=""AM0005P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema""" &
      " xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf &
      "  <xs:element name=""AM0005P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ControlChars.CrLf &
      "    <xs:complexType>" & ControlChars.CrLf &
      "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf &
      "        <xs:element name=""AM0005P1_key"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:format=""AM0005P1"">" & ControlChars.CrLf &
      "          <xs:complexType>" & ControlChars.CrLf &
      "            <xs:sequence>" & ControlChars.CrLf &
      "              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf &
      "            </xs:sequence>" & ControlChars.CrLf &
      "          </xs:complexType>" & ControlChars.CrLf &
      "        </xs:element>" & ControlChars.CrLf &
      "      </xs:choice>" & ControlChars.CrLf &
      "    </xs:complexType>" & ControlChars.CrLf &
      "  </xs:element>" & ControlChars.CrLf &
      "</xs:schema>"

     KeyFormatDS.ReadXmlSchema(New System.IO.StringReader(ReadOnlyXmlSchema))
     keyFormat = KeyFormatDS.Tables(0)
    End Sub

    Public Sub New()
     MyBase.New(keyFormat)
    End Sub


   <FixedDecimalAttribute(3, 0)>
   <DirectionAttribute(6)>
   <FieldTypeAttribute(DataTypes.Zoned)>
   Public Property APPONR As Decimal
    Get
     Return DirectCast(Row.Item(0), Decimal)
    End Get
    Set(value As Decimal)
     Me.Row.Item(0) = value
    End Set
   End Property

   End Class
  End Class
 End Class
End Namespace
