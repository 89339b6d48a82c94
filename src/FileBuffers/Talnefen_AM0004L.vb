Imports System.ComponentModel
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
''' <summary>
''' Typed data set over the single record format AM0001P1. Each row's cells are reached through the
''' AM0001P1 wrapper in AM0001P1Format, and records are keyed by ATRANA through the nested Key class.
''' </summary>
<Serializable()> _
<ToolboxItem(False)> _
Public Class Talnefen_AM0004L
    Inherits AdgDataSet
#Region "Construction"
    ''' <summary>
    ''' Wraps one record format, AM0001P1, as a typed ADO.NET data set. Initialize parses the schema
    ''' text in xmlStr into this data set, which creates a 39-column table named AM0001P1, and then
    ''' InitializeFormats wraps that table in the nested AM0001P1 class and stores the wrapper in
    ''' AM0001P1Format. Callers read and write the current row through typed properties, each a cast
    ''' of Row.Item at a fixed ordinal. The nested Key class parses its own one-column schema once,
    ''' in its shared constructor, and every Key shares the resulting table. The wrapper only exists
    ''' after InitializeFormats, so the schema must be read first.
    ''' </summary>
    Public Sub New()
        ' The data set name passed here is separate from the schema id inside xmlStr. The table is
        ' later looked up by element name, not by this name.
        MyBase.New("Talnefen_AM0004L")
    End Sub
    ''' <summary>
    ''' Deserialization constructor. Because the class is Serializable and DataSet implements
    ''' ISerializable, the runtime looks for this exact signature, so removing it breaks
    ''' deserialization of this type.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Only info and context are forwarded. No line here calls Initialize or assigns
        ' AM0001P1Format, so whether the table and the wrapper exist after deserialization depends
        ' on the base class alone.
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Record layout for AM0001P1. The order of the xs:element entries fixes the column ordinals
    ''' that every property below reads through Row.Item(n), so inserting, removing or reordering an
    ''' element shifts every later ordinal. Each xs:maxLength becomes the column's MaxLength. The
    ''' msprop:key attribute embeds, XML-escaped, the same key schema that Key builds in its shared
    ''' constructor. That embedded copy, the Key schema and this layout must all give ATRANA the
    ''' same length (31), and must all carry the same formatID.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & Chr(13) & Chr(10) & _
 "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0004L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0004L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0004L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Chr(13) & Chr(10) & _
 "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Chr(13) & Chr(10) & _
 "    <xs:complexType>" & Chr(13) & Chr(10) & _
 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Chr(13) & Chr(10) & _
 "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""" & _
 "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
 "&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
 "  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
 "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
 "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
 "        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;" & _
 "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
 "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
 "              &lt;xs:element name=&quot;ATRANA&quot; msprop:length=&quot;31&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                               &quot;&gt;&#xD;&#xA;" & _
 "                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
 "                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
 "                    &lt;xs:maxLength value=&quot;31&quot; /&gt;&#xD;&#xA;" & _
 "                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
 "                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
 "              &lt;/xs:element&gt;&#xD;&#xA;" & _
 "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
 "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
 "        &lt;/xs:element&gt;&#xD;&#xA;" & _
 "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
 "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
 "  &lt;/xs:element&gt;&#xD;&#xA;" & _
 "&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & Chr(13) & Chr(10) & _
 "          <xs:complexType>" & Chr(13) & Chr(10) & _
 "            <xs:sequence>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""21"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""21"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""3"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""4"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""4"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""2"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""16"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""4"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""4"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""5"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""10"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""12"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""12"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""12"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Chr(13) & Chr(10) & _
 "                <xs:simpleType>" & Chr(13) & Chr(10) & _
 "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
 "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & _
 "                  </xs:restriction>" & Chr(13) & Chr(10) & _
 "                </xs:simpleType>" & Chr(13) & Chr(10) & _
 "              </xs:element>" & Chr(13) & Chr(10) & _
 "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & _
 "            </xs:sequence>" & Chr(13) & Chr(10) & _
 "          </xs:complexType>" & Chr(13) & Chr(10) & _
 "        </xs:element>" & Chr(13) & Chr(10) & _
 "      </xs:choice>" & Chr(13) & Chr(10) & _
 "    </xs:complexType>" & Chr(13) & Chr(10) & _
 "  </xs:element>" & Chr(13) & Chr(10) & _
 "</xs:schema>"

    ''' <summary>
    ''' Binds the typed wrapper to the table that ReadXmlSchema created from xmlStr. The lookup is
    ''' by the element name "AM0001P1", so renaming that element in the schema leaves no table under
    ''' this name.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
        ' Each call builds a fresh wrapper and replaces the stored reference.
        ' DataTableCollection's string indexer returns Nothing when no table has the given name,
        ' and no check here stops that Nothing from reaching the wrapper as its row buffer.
        AM0001P1Format = New AM0001P1(MyBase.Tables("AM0001P1"), Me)
    End Sub
    ''' <summary>
    ''' The order matters: the schema has to be read before InitializeFormats runs, because until
    ''' then Tables("AM0001P1") does not exist.
    ''' </summary>
    Public Overrides Sub Initialize()
        ' A StringReader hands the parser characters, not bytes, so the utf-16 declaration at the
        ' top of xmlStr decodes nothing. Parsing creates the AM0001P1 table with its 39 columns in
        ' element order, and with each column's MaxLength and default value.
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        ' The call goes through Me, so an override of InitializeFormats in a derived class runs
        ' here instead of the one above, still after the schema is in place.
        Me.InitializeFormats()
    End Sub
#End Region

#Region "Format"
    ''' <summary>
    ''' Typed access to one AM0001P1 record. Every property is a direct cast of Row.Item at a fixed
    ''' ordinal, with no conversion or validation of its own.
    ''' </summary>
    <Serializable()> _
    Public Class AM0001P1
        Inherits AdgTable

        ''' <summary>
        ''' The DataTable passed in must be the one built from xmlStr, because the properties assume
        ''' its column order and types.
        ''' </summary>
        Public Sub New(ByVal rowBuffer As System.Data.DataTable, ByVal ds As AdgDataSet)
            ' rowBuffer and ds go to AdgTable unchanged. The Row that every property below reads
            ' comes from that base class, so this class adds only the typed, ordinal-based view
            ' over it.
            MyBase.New(rowBuffer, ds)
        End Sub

        ''' <summary>
        ''' Ordinals run from 0 (ATEINK) to 38 (ATKDAG), following the element order in xmlStr, for
        ''' 39 columns in all. A property's ordinal and its schema position have to move together.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATEINK() As String
            Get
                ' CType to String throws on DBNull. The schema default (a single blank here) gives
                ' new rows a value instead of DBNull.
                Return CType(Me.Row.Item(0), String)
            End Get
            Set(ByVal Value As String)
                ' A string longer than the column's MaxLength from the schema (1 here) makes
                ' DataRow throw ArgumentException. Shorter strings are stored as given, with no
                ' padding.
                Me.Row.Item(0) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 10, scale 0: whole numbers of at most ten digits, so 9999999999 is the largest
        ''' magnitude that fits. The schema default is 0.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(10, 0)> Property ATKENN() As Decimal
            Get
                ' CType to Decimal throws on DBNull, just as the string getters do.
                Return CType(Me.Row.Item(1), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Nothing here limits the digit count. The column comes from xs:decimal with no
                ' totalDigits facet, so an eleven-digit value such as 12345678901 is stored in the
                ' row as given. The 10-digit limit lives only in FixedDecimal and
                ' msprop:precision.
                Me.Row.Item(1) = Value
            End Set
        End Property
        ''' <summary>
        ''' 31-character fixed-length field. The schema default is 31 blanks, and any value longer
        ''' than 31 characters is rejected by the column's MaxLength.
        ''' </summary>
        <Direction(6)> <VectorLength(31)> <FieldType(DataTypes.CharacterFixedLength)> Property ATNAFN() As String
            Get
                ' Ordinal 2 is the third element in xmlStr. A row created from this table starts
                ' with the 31-blank default, so this returns 31 spaces, not an empty string.
                Return CType(Me.Row.Item(2), String)
            End Get
            Set(ByVal Value As String)
                ' A 5-character string is stored as 5 characters. The row does not pad it to 31,
                ' so the next read returns exactly what was written.
                Me.Row.Item(2) = Value
            End Set
        End Property
        ''' <summary>
        ''' The key field. Its length of 31 must match Key.ATRANA and the key schema embedded in
        ''' xmlStr, since key values are built from that separate schema.
        ''' </summary>
        <Direction(6)> <VectorLength(31)> <FieldType(DataTypes.CharacterFixedLength)> Property ATRANA() As String
            Get
                ' Ordinal 3 follows ATEINK, ATKENN and ATNAFN. Moving any of those three elements
                ' in xmlStr changes which column this reads.
                Return CType(Me.Row.Item(3), String)
            End Get
            Set(ByVal Value As String)
                ' The Key column also has MaxLength 31, so any value accepted here also fits a
                ' Key's ATRANA.
                Me.Row.Item(3) = Value
            End Set
        End Property
        ''' <summary>
        ''' 21-character field at ordinal 4. The schema default is 21 blanks.
        ''' </summary>
        <Direction(6)> <VectorLength(21)> <FieldType(DataTypes.CharacterFixedLength)> Property ATHEIM() As String
            Get
                ' If ordinal 4 holds DBNull rather than a string, this cast throws
                ' InvalidCastException instead of returning Nothing.
                Return CType(Me.Row.Item(4), String)
            End Get
            Set(ByVal Value As String)
                ' A value of exactly 21 characters is accepted. A 22-character value exceeds
                ' MaxLength 21, and the assignment throws.
                Me.Row.Item(4) = Value
            End Set
        End Property
        ''' <summary>
        ''' Same 21-character layout as ATHEIM, one ordinal later, at 5.
        ''' </summary>
        <Direction(6)> <VectorLength(21)> <FieldType(DataTypes.CharacterFixedLength)> Property ATHEIT() As String
            Get
                ' Reads ordinal 5, directly after ATHEIM's ordinal 4.
                Return CType(Me.Row.Item(5), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 5. At most 21 characters fit.
                Me.Row.Item(5) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 3, scale 0: at most three digits, so 999 is the largest magnitude that fits.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(3, 0)> Property ATPONR() As Decimal
            Get
                ' Ordinal 6 is the first packed field after the two 21-character fields. The cast
                ' succeeds for any Decimal stored there, including one with more digits than the
                ' declared precision.
                Return CType(Me.Row.Item(6), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' 1000 has four digits, one more than precision 3 allows, yet no check in this
                ' setter or in the column rejects it.
                Me.Row.Item(6) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 2, scale 0: at most two digits, so 99 is the largest magnitude.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(2, 0)> Property ATFDAG() As Decimal
            Get
                ' Reads ordinal 7. For a new row this is the schema default, 0.
                Return CType(Me.Row.Item(7), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' The field type is signed, so values from -99 to 99 fit two digits. 100 does not.
                Me.Row.Item(7) = Value
            End Set
        End Property
        ''' <summary>
        ''' Same precision 2, scale 0 as ATFDAG, at the next ordinal, 8.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(2, 0)> Property ATFMAN() As Decimal
            Get
                ' Reads ordinal 8. Because the value goes through CType, a DBNull here throws,
                ' just as in the other getters.
                Return CType(Me.Row.Item(8), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 8. The same -99 to 99 range applies.
                Me.Row.Item(8) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 4, scale 0: at most four digits, so 9999 is the largest magnitude.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(4, 0)> Property ATFART() As Decimal
            Get
                ' Reads ordinal 9, the last packed field before the one-character ATKYN.
                Return CType(Me.Row.Item(9), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' 9999 fits four digits. 10000 needs five and exceeds the declared precision,
                ' though nothing here stops it.
                Me.Row.Item(9) = Value
            End Set
        End Property
        ''' <summary>
        ''' One-character field at ordinal 10. The schema default is a single blank.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATKYN() As String
            Get
                ' Returns whatever string was last stored, so after writing an empty string this
                ' returns an empty string, not a blank.
                Return CType(Me.Row.Item(10), String)
            End Get
            Set(ByVal Value As String)
                ' Only strings of length 0 or 1 are accepted. Writing "AB" exceeds MaxLength 1 and
                ' throws.
                Me.Row.Item(10) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 10, scale 0 at ordinal 11, the same limits as ATKENN.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(10, 0)> Property ATFJSK() As Decimal
            Get
                ' Reads ordinal 11. A new row holds the default 0.
                Return CType(Me.Row.Item(11), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 11. As with ATKENN, an eleven-digit value is not rejected here.
                Me.Row.Item(11) = Value
            End Set
        End Property
        ''' <summary>
        ''' One-character field at ordinal 12, between the two 10-digit packed fields ATFJSK and
        ''' ATMAKI.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATHJU() As String
            Get
                ' Reads ordinal 12. The default is a single blank.
                Return CType(Me.Row.Item(12), String)
            End Get
            Set(ByVal Value As String)
                ' A length of 0 or 1 is accepted. Anything longer throws on MaxLength 1.
                Me.Row.Item(12) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 10 at ordinal 13. It is one of six 10-digit fields in this record.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(10, 0)> Property ATMAKI() As Decimal
            Get
                ' Reads ordinal 13 as a Decimal, with no rounding or conversion.
                Return CType(Me.Row.Item(13), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 13. A value with a fraction, such as 1.5, is stored as given,
                ' although the declared scale is 0.
                Me.Row.Item(13) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 10 at ordinal 14, immediately after ATMAKI.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(10, 0)> Property ATUMBM() As Decimal
            Get
                ' Reads ordinal 14. The default of a new row is 0.
                Return CType(Me.Row.Item(14), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 14. The precision is not enforced by this line.
                Me.Row.Item(14) = Value
            End Set
        End Property
        ''' <summary>
        ''' Three-character field at ordinal 15. The schema default is three blanks.
        ''' </summary>
        <Direction(6)> <VectorLength(3)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSOKN() As String
            Get
                ' Reads ordinal 15. A short value written earlier, such as "A", is returned
                ' unpadded.
                Return CType(Me.Row.Item(15), String)
            End Get
            Set(ByVal Value As String)
                ' "ABC" fits. "ABCD" exceeds MaxLength 3 and throws.
                Me.Row.Item(15) = Value
            End Set
        End Property
        ''' <summary>
        ''' One-character field at ordinal 16.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATBANN() As String
            Get
                ' Reads ordinal 16. A new row returns a single blank.
                Return CType(Me.Row.Item(16), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 16. At most one character is accepted.
                Me.Row.Item(16) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 10 at ordinal 17, the last of the 10-digit fields.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(10, 0)> Property ATKEVI() As Decimal
            Get
                ' Reads ordinal 17. DBNull here makes the cast throw.
                Return CType(Me.Row.Item(17), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 17. The digit limit is declared, not checked, at this point.
                Me.Row.Item(17) = Value
            End Set
        End Property
        ''' <summary>
        ''' 31-character field at ordinal 18, the same length as ATNAFN and ATRANA.
        ''' </summary>
        <Direction(6)> <VectorLength(31)> <FieldType(DataTypes.CharacterFixedLength)> Property ATBTIL() As String
            Get
                ' Reads ordinal 18. A new row returns 31 blanks.
                Return CType(Me.Row.Item(18), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 18. A 32-character value exceeds MaxLength 31 and throws.
                Me.Row.Item(18) = Value
            End Set
        End Property
        ''' <summary>
        ''' Four-character field at ordinal 19. The schema default is four blanks.
        ''' </summary>
        <Direction(6)> <VectorLength(4)> <FieldType(DataTypes.CharacterFixedLength)> Property ATAFDR() As String
            Get
                ' Reads ordinal 19 unchanged, with no trimming.
                Return CType(Me.Row.Item(19), String)
            End Get
            Set(ByVal Value As String)
                ' "ABCD" fits. A fifth character exceeds MaxLength 4.
                Me.Row.Item(19) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 6, scale 0: at most six digits, so 999999 is the largest magnitude.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(6, 0)> Property ATDAGS() As Decimal
            Get
                ' Reads ordinal 20. A new row holds the default 0.
                Return CType(Me.Row.Item(20), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' 999999 fits six digits. 1000000 needs seven and exceeds the declared precision.
                Me.Row.Item(20) = Value
            End Set
        End Property
        ''' <summary>
        ''' Four-character field at ordinal 21. ATSVF2 and ATSVF3 have the same length but sit
        ''' later, at 27 and 28.
        ''' </summary>
        <Direction(6)> <VectorLength(4)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSVFE() As String
            Get
                ' Reads ordinal 21. A new row returns four blanks.
                Return CType(Me.Row.Item(21), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 21. At most four characters are accepted.
                Me.Row.Item(21) = Value
            End Set
        End Property
        ''' <summary>
        ''' One-character field at ordinal 22.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATREKF() As String
            Get
                ' Reads ordinal 22. The default is a single blank.
                Return CType(Me.Row.Item(22), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 22. A second character would exceed MaxLength 1.
                Me.Row.Item(22) = Value
            End Set
        End Property
        ''' <summary>
        ''' Two-character field at ordinal 23, directly after ATREKF.
        ''' </summary>
        <Direction(6)> <VectorLength(2)> <FieldType(DataTypes.CharacterFixedLength)> Property ATREK2() As String
            Get
                ' Reads ordinal 23. A new row returns two blanks.
                Return CType(Me.Row.Item(23), String)
            End Get
            Set(ByVal Value As String)
                ' "AB" fits. "ABC" exceeds MaxLength 2 and throws.
                Me.Row.Item(23) = Value
            End Set
        End Property
        ''' <summary>
        ''' Sixteen-character field at ordinal 24. The schema default is sixteen blanks.
        ''' </summary>
        <Direction(6)> <VectorLength(16)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSEMI() As String
            Get
                ' Reads ordinal 24 exactly as stored.
                Return CType(Me.Row.Item(24), String)
            End Get
            Set(ByVal Value As String)
                ' A value of 16 characters is accepted. A 17-character value throws.
                Me.Row.Item(24) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 5, scale 0: at most five digits, so 99999 is the largest magnitude.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(5, 0)> Property ATPOHO() As Decimal
            Get
                ' Reads ordinal 25. A new row holds 0.
                Return CType(Me.Row.Item(25), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' 99999 fits five digits. 100000 needs six, but this setter does not check it.
                Me.Row.Item(25) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 3 at ordinal 26, the same limits as ATPONR: at most 999 in magnitude.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(3, 0)> Property ATPOPO() As Decimal
            Get
                ' Reads ordinal 26 as a Decimal.
                Return CType(Me.Row.Item(26), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 26. A value of 1000 is not rejected here, although it exceeds
                ' precision 3.
                Me.Row.Item(26) = Value
            End Set
        End Property
        ''' <summary>
        ''' Four-character field at ordinal 27, the first of two adjacent four-character fields.
        ''' </summary>
        <Direction(6)> <VectorLength(4)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSVF2() As String
            Get
                ' Reads ordinal 27. A new row returns four blanks.
                Return CType(Me.Row.Item(27), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 27. A fifth character exceeds MaxLength 4.
                Me.Row.Item(27) = Value
            End Set
        End Property
        ''' <summary>
        ''' Four-character field at ordinal 28, directly after ATSVF2.
        ''' </summary>
        <Direction(6)> <VectorLength(4)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSVF3() As String
            Get
                ' Reads ordinal 28, not 27. Swapping the two ordinals would cross the two fields
                ' silently.
                Return CType(Me.Row.Item(28), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 28. At most four characters are accepted.
                Me.Row.Item(28) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 3 at ordinal 29.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(3, 0)> Property ATAVGR() As Decimal
            Get
                ' Reads ordinal 29. A new row holds 0.
                Return CType(Me.Row.Item(29), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 29. The range -999 to 999 matches the declared precision, but
                ' nothing here enforces it.
                Me.Row.Item(29) = Value
            End Set
        End Property
        ''' <summary>
        ''' Five-character field at ordinal 30. The schema default is five blanks.
        ''' </summary>
        <Direction(6)> <VectorLength(5)> <FieldType(DataTypes.CharacterFixedLength)> Property ATISAT() As String
            Get
                ' Reads ordinal 30 exactly as stored.
                Return CType(Me.Row.Item(30), String)
            End Get
            Set(ByVal Value As String)
                ' "ABCDE" fits. A sixth character throws on MaxLength 5.
                Me.Row.Item(30) = Value
            End Set
        End Property
        ''' <summary>
        ''' Ten-character field at ordinal 31.
        ''' </summary>
        <Direction(6)> <VectorLength(10)> <FieldType(DataTypes.CharacterFixedLength)> Property ATVASK() As String
            Get
                ' Reads ordinal 31. A new row returns ten blanks.
                Return CType(Me.Row.Item(31), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 31. An 11-character value exceeds MaxLength 10.
                Me.Row.Item(31) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 6 at ordinal 32, the same limits as ATDAGS.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(6, 0)> Property ATDABR() As Decimal
            Get
                ' Reads ordinal 32 as a Decimal.
                Return CType(Me.Row.Item(32), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 32. 999999 is the largest six-digit magnitude, and larger values
                ' pass this setter unchecked.
                Me.Row.Item(32) = Value
            End Set
        End Property
        ''' <summary>
        ''' Twelve-character field at ordinal 33, the first of three adjacent twelve-character
        ''' fields.
        ''' </summary>
        <Direction(6)> <VectorLength(12)> <FieldType(DataTypes.CharacterFixedLength)> Property ATADSE() As String
            Get
                ' Reads ordinal 33. A new row returns twelve blanks.
                Return CType(Me.Row.Item(33), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 33. A 13-character value throws.
                Me.Row.Item(33) = Value
            End Set
        End Property
        ''' <summary>
        ''' Twelve-character field at ordinal 34.
        ''' </summary>
        <Direction(6)> <VectorLength(12)> <FieldType(DataTypes.CharacterFixedLength)> Property ATSILO() As String
            Get
                ' Reads ordinal 34, between ATADSE at 33 and ATL112 at 35.
                Return CType(Me.Row.Item(34), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 34. At most twelve characters are accepted.
                Me.Row.Item(34) = Value
            End Set
        End Property
        ''' <summary>
        ''' Twelve-character field at ordinal 35, the last of the three.
        ''' </summary>
        <Direction(6)> <VectorLength(12)> <FieldType(DataTypes.CharacterFixedLength)> Property ATL112() As String
            Get
                ' Reads ordinal 35 exactly as stored.
                Return CType(Me.Row.Item(35), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 35. A 13th character exceeds MaxLength 12.
                Me.Row.Item(35) = Value
            End Set
        End Property
        ''' <summary>
        ''' Precision 6 at ordinal 36.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(6, 0)> Property ATNYSK() As Decimal
            Get
                ' Reads ordinal 36. A new row holds 0.
                Return CType(Me.Row.Item(36), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 36. Values beyond six digits are stored without complaint here.
                Me.Row.Item(36) = Value
            End Set
        End Property
        ''' <summary>
        ''' One-character field at ordinal 37, the only character field after ATL112.
        ''' </summary>
        <Direction(6)> <VectorLength(1)> <FieldType(DataTypes.CharacterFixedLength)> Property ATNYRA() As String
            Get
                ' Reads ordinal 37. The default is a single blank.
                Return CType(Me.Row.Item(37), String)
            End Get
            Set(ByVal Value As String)
                ' Writes ordinal 37. A second character exceeds MaxLength 1.
                Me.Row.Item(37) = Value
            End Set
        End Property
        ''' <summary>
        ''' The last column, at ordinal 38. A new field added to the schema after ATKDAG would take
        ''' ordinal 39.
        ''' </summary>
        <Direction(6)> <FieldType(DataTypes.PackedSignedDecimal)> <FixedDecimal(6, 0)> Property ATKDAG() As Decimal
            Get
                ' Counting down the schema, 23 character fields and 16 packed fields make up the
                ' 39 columns, and this getter reads the last of them.
                Return CType(Me.Row.Item(38), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Writes ordinal 38. Precision 6 is declared by the attribute only, so this setter
                ' stores any Decimal it is given.
                Me.Row.Item(38) = Value
            End Set
        End Property

        ''' <summary>
        ''' Key holding only ATRANA, used to position on AM0001P1 records by that field. Its layout
        ''' comes from its own schema string, not from xmlStr.
        ''' </summary>
        <Serializable()> _
        Public Class Key
            Inherits AdgKeyTable
            ''' <summary>
            ''' Every Key instance passes the same shared keyFormat table to the base class. The
            ''' shared constructor always runs before this line, so keyFormat is already set.
            ''' </summary>
            Public Sub New()
                ' The schema text is parsed only in the shared constructor, never per instance, so
                ' each new Key gets the same table reference.
                MyBase.New(keyFormat)
            End Sub
            ''' <summary>
            ''' Ordinal 0 is valid because the key schema declares ATRANA as its only column. The
            ''' 31-character limit matches the record field.
            ''' </summary>
            <FieldType(DataTypes.CharacterFixedLength)> <Direction(6)> <VectorLength(31)> Public Property ATRANA() As String
                Get
                    ' Ordinal 0 refers to the key table, not the record table, where ATRANA sits
                    ' at ordinal 3. Each table has its own column order.
                    Return CType(Me.Row.Item(0), String)
                End Get
                Set(ByVal Value As String)
                    ' MaxLength 31 comes from the key schema's own xs:maxLength, so a 32-character
                    ' value throws here just as it does on the record property.
                    Me.Row.Item(0) = Value
                End Set
            End Property
            ''' <summary>
            ''' Built once in the shared constructor and never reassigned, so all keys share one
            ''' format table.
            ''' </summary>
            Private Shared keyFormat As System.Data.DataTable
            ''' <summary>
            ''' Runs once, before the first Key is created. If this schema fails to parse, the type
            ''' initializer fails and no Key can be constructed.
            ''' </summary>
            Shared Sub New()
                ' The data set name matches the schema id "AM0001P1_key", the same id used in the
                ' copy embedded in xmlStr.
                Dim ds As New System.Data.DataSet("AM0001P1_key")
                ' This literal must match the XML-escaped msprop:key copy inside xmlStr. Editing
                ' one without the other leaves the key table and the record schema's embedded key
                ' description with different layouts.
                ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Chr(13) & Chr(10) & _
                    "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Chr(13) & Chr(10) & _
                    "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & Chr(13) & Chr(10) & _
                    "    <xs:complexType>" & Chr(13) & Chr(10) & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Chr(13) & Chr(10) & _
                    "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & Chr(13) & Chr(10) & _
                    "          <xs:complexType>" & Chr(13) & Chr(10) & _
                    "            <xs:sequence>" & Chr(13) & Chr(10) & _
                    "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & _
                    "                <xs:simpleType>" & Chr(13) & Chr(10) & _
                    "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & _
                    "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & _
                    "                  </xs:restriction>" & Chr(13) & Chr(10) & _
                    "                </xs:simpleType>" & Chr(13) & Chr(10) & _
                    "              </xs:element>" & Chr(13) & Chr(10) & _
                    "            </xs:sequence>" & Chr(13) & Chr(10) & _
                    "          </xs:complexType>" & Chr(13) & Chr(10) & _
                    "        </xs:element>" & Chr(13) & Chr(10) & _
                    "      </xs:choice>" & Chr(13) & Chr(10) & _
                    "    </xs:complexType>" & Chr(13) & Chr(10) & _
                    "  </xs:element>" & Chr(13) & Chr(10) & _
                    "</xs:schema>"))
                ' The key schema defines exactly one table, so index 0 is that table. The local
                ' data set stays attached to it as the table's DataSet.
                keyFormat = ds.Tables(0)
            End Sub
        End Class
    End Class
        ''' <summary>
        ''' Typed wrapper for the AM0001P1 table. It stays Nothing until InitializeFormats has run.
        ''' </summary>
        Public AM0001P1Format As AM0001P1
#End Region

End Class
End Namespace
