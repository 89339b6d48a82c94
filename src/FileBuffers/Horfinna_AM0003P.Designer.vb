Imports System
Imports System.Data
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace FileBuffers

 <Serializable()>
 <ToolboxItem(False)>
 Public Class Horfinna_AM0003P
  Inherits AdgDataSet

  Public Shared ReadOnly xmlStr As String =
   "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf &
   "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd""" &
   " xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd""" &
   " xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata""" &
   " xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf &
   "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf &
   "    <xs:complexType>" & ControlChars.CrLf &
   "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf &
   "        <xs:element name=""AM0003P1"" msprop:formatID=""khI+OcSB5XRbRJWC/syHE7JRm2U="" msprop:iFormat=""0"" msprop:key=""" &
   "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" &
   "&lt;xs:schema id=&quot;AM0003P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot;" &
   " xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" &
   "  &lt;xs:element name=&quot;AM0003P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" &
   "    &lt;xs:complexType&gt;&#xD;&#xA;" &
   "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" &
   "        &lt;xs:element name=&quot;AM0003P1_key&quot; msprop:formatID=&quot;khI+OcSB5XRbRJWC/syHE7JRm2U=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0003P1&quot;&gt;&#xD;&#xA;" &
   "          &lt;xs:complexType&gt;&#xD;&#xA;" &
   "            &lt;xs:sequence&gt;&#xD;&#xA;" &
   "              &lt;xs:element name=&quot;ATISNR&quot; msprop:length=&quot;5&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;     &quot;&gt;&#xD;&#xA;" &
   "                &lt;xs:simpleType&gt;&#xD;&#xA;" &
   "                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" &
   "                    &lt;xs:maxLength value=&quot;5&quot; /&gt;&#xD;&#xA;" &
   "                  &lt;/xs:restriction&gt;&#xD;&#xA;" &
   "                &lt;/xs:simpleType&gt;&#xD;&#xA;" &
   "              &lt;/xs:element&gt;&#xD;&#xA;" &
   "            &lt;/xs:sequence&gt;&#xD;&#xA;" &
   "          &lt;/xs:complexType&gt;&#xD;&#xA;" &
   "        &lt;/xs:element&gt;&#xD;&#xA;" &
   "      &lt;/xs:choice&gt;&#xD;&#xA;" &
   "    &lt;/xs:complexType&gt;&#xD;&#xA;" &
   "  &lt;/xs:element&gt;&#xD;&#xA;" &
   "&lt;/xs:schema&gt;"" msprop:format=""AM0003P1"">" & ControlChars.CrLf &
   "          <xs:complexType>" & ControlChars.CrLf &
   "            <xs:sequence>" & ControlChars.CrLf &
   "              <xs:element name=""ATISNR"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & ControlChars.CrLf &
   "                <xs:simpleType>" & ControlChars.CrLf &
   "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf &
   "                    <xs:maxLength value=""5"" />" & ControlChars.CrLf &
   "                  </xs:restriction>" & ControlChars.CrLf &
   "                </xs:simpleType>" & ControlChars.CrLf &
   "              </xs:element>" & ControlChars.CrLf &
   "              <xs:element name=""ATISLY"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & Space(31) & """>" & ControlChars.CrLf &
   "                <xs:simpleType>" & ControlChars.CrLf &
   "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf &
   "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf &
   "                  </xs:restriction>" & ControlChars.CrLf &
   "                </xs:simpleType>" & ControlChars.CrLf &
   "              </xs:element>" & ControlChars.CrLf &
   "            </xs:sequence>" & ControlChars.CrLf &
   "          </xs:complexType>" & ControlChars.CrLf &
   "        </xs:element>" & ControlChars.CrLf &
   "      </xs:choice>" & ControlChars.CrLf &
   "    </xs:complexType>" & ControlChars.CrLf &
   "  </xs:element>" & ControlChars.CrLf &
   "</xs:schema>"

  Public Sub New()
   MyBase.New("Horfinna_AM0003P")
  End Sub

  Protected Sub New(info As SerializationInfo, context As StreamingContext)
   MyBase.New(info, context)
  End Sub

  Public AM0003P1Format As AM0003P1

  Public Overrides Sub InitializeFormats()
   AM0003P1Format = New AM0003P1(Me.Tables("AM0003P1"), Me)
  End Sub

  Public Overrides Sub Initialize()
   ReadXmlSchema(New System.IO.StringReader(xmlStr))
   InitializeFormats()
  End Sub

  <Serializable()>
  Public Class AM0003P1
   Inherits AdgTable

   Public Sub New(DT As System.Data.DataTable, DS As AdgDataSet)
    MyBase.New(DT, DS)
   End Sub

   <FieldTypeAttribute(DataTypes.Char)>
   <DirectionAttribute(6)>
   <VectorLengthAttribute(5)>
   Public Property ATISNR As String
    Get
     Return DirectCast(Row.Item(0), String)
    End Get
    Set(value As String)
     Me.Row.Item(0) = value
    End Set
   End Property

   <DirectionAttribute(6)>
   <FieldTypeAttribute(DataTypes.Char)>
   <VectorLengthAttribute(31)>
   Public Property ATISLY As String
    Get
     Return DirectCast(Row.Item(1), String)
    End Get
    Set(value As String)
     Me.Row.Item(1) = value
    End Set
   End Property


   <Serializable>
   Public Class Key
    Inherits AdgKeyTable

    Private Shared keyFormat As System.Data.DataTable

    Shared Sub New()
     Dim KeyFormatDS As New DataSet("AM0003P1_key")
     Dim ReadOnlyXmlSchema As String =
      "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf &
      "<xs:schema id=""AM0003P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema""" &
      " xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf &
      "  <xs:element name=""AM0003P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ControlChars.CrLf &
      "    <xs:complexType>" & ControlChars.CrLf &
      "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf &
      "        <xs:element name=""AM0003P1_key"" msprop:formatID=""khI+OcSB5XRbRJWC/syHE7JRm2U="" msprop:iFormat=""0"" msprop:format=""AM0003P1"">" & ControlChars.CrLf &
      "          <xs:complexType>" & ControlChars.CrLf &
      "            <xs:sequence>" & ControlChars.CrLf &
      "              <xs:element name=""ATISNR"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & ControlChars.CrLf &
      "                <xs:simpleType>" & ControlChars.CrLf &
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf &
      "                    <xs:maxLength value=""5"" />" & ControlChars.CrLf &
      "                  </xs:restriction>" & ControlChars.CrLf &
      "                </xs:simpleType>" & ControlChars.CrLf &
      "              </xs:element>" & ControlChars.CrLf &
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


   <DirectionAttribute(6)>
   <VectorLengthAttribute(5)>
   <FieldTypeAttribute(DataTypes.Char)>
   Public Property ATISNR As String
    Get
     Return DirectCast(Row.Item(0), String)
    End Get
    Set(value As String)
     Me.Row.Item(0) = value
    End Set
   End Property

   End Class
  End Class
 End Class
End Namespace
