' Describes one record format of a DataGate file as a typed dataset. The shared schema string is
' parsed into a single table, and a nested wrapper class exposes each of that table's 39 columns
' as a typed property. Order matters: Initialize reads the schema first, and only then calls
' InitializeFormats, which looks the table up by name and builds AM0001P1Format over it. Each
' property reads or writes MyBase.Row at a fixed integer position, so the schema's element order,
' the property indices and the attributes must stay aligned. A nested Key class parses its own
' one-field copy of the key layout, which must match ATKENN in the main format.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
    ''' <summary>
    ''' Serializable, together with the protected serialization constructor below, lets instances
    ''' pass through .NET serialization. ToolboxItem(False) keeps the class off the Visual Studio
    ''' toolbox.
    ''' </summary>
    <Serializable()> _
    <ToolboxItem(False)> _
    Public Class Utangards_AM0001P
        Inherits AdgDataSet

        ''' <summary>
        ''' Schema for the whole dataset, parsed by Initialize. It declares one table, AM0001P1,
        ''' with 23 character fields totalling 229 characters and 16 packed fields. Their element
        ''' order matches the property indices 0 to 38 below, so adding, removing or reordering an
        ''' element shifts every later index. Each character field has an xs:maxLength equal to its
        ''' length and a default of that many spaces; for example, ATNAFN defaults to 31 spaces.
        ''' Each packed field is xs:decimal with default 0 and keeps its digit count in
        ''' msprop:precision and msprop:scale. The msprop:key attribute embeds, XML-escaped, the
        ''' same key layout that Key parses, with the same formatID text.
        ''' </summary>
        Public Shared ReadOnly xmlStr As String = _
            "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
            "    <xs:complexType>" & vbCrLf & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
            "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & vbCrLf & _
            "          <xs:complexType>" & vbCrLf & _
            "            <xs:sequence>" & vbCrLf & _
            "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""31"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""31"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""21"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""21"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""3"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""31"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""4"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""4"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""2"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""16"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""4"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""4"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""5"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""10"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""12"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""12"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""12"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""1"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "            </xs:sequence>" & vbCrLf & _
            "          </xs:complexType>" & vbCrLf & _
            "        </xs:element>" & vbCrLf & _
            "      </xs:choice>" & vbCrLf & _
            "    </xs:complexType>" & vbCrLf & _
            "  </xs:element>" & vbCrLf & _
            "</xs:schema>"

        ''' <summary>
        ''' Typed wrapper over the AM0001P1 table. It is assigned only in InitializeFormats.
        ''' Reaching a field through it while it is still Nothing throws a NullReferenceException.
        ''' </summary>
        Public AM0001P1Format As AM0001P1

        ''' <summary>
        ''' This constructor reads no schema itself; the table and AM0001P1Format come from
        ''' Initialize.
        ''' </summary>
        Public Sub New()
            ' The name is a string literal, so renaming the class does not change the name the
            ' base class receives.
            MyBase.New("Utangards_AM0001P")
        End Sub

        ''' <summary>
        ''' Deserialization constructor with the signature the runtime looks for on ISerializable
        ''' types. It assigns no field of this class, so AM0001P1Format is not set here.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Binds the typed wrapper to the table built from the schema. Tables("AM0001P1") is a
        ''' lookup by name, so it depends on the schema's table element keeping exactly that name.
        ''' If no such table exists, DataTableCollection returns Nothing and the wrapper is built
        ''' over Nothing.
        ''' </summary>
        Public Overrides Sub InitializeFormats()
            ' The wrapper also receives Me as its owning AdgDataSet.
            MyClass.AM0001P1Format = New AM0001P1(Tables("AM0001P1"), Me)
        End Sub

        ''' <summary>
        ''' Loads the schema, then wires up the format. The order is required: InitializeFormats
        ''' looks up a table that exists only after ReadXmlSchema has created it from xmlStr.
        ''' </summary>
        Public Overrides Sub Initialize()
            ' Wrapping the string in a StringReader lets the schema come from the class itself
            ' rather than from a file. ReadXmlSchema creates the AM0001P1 table with its 39
            ' columns. It makes each xs:decimal column a Decimal column, and it maps each
            ' xs:maxLength onto the column's MaxLength and each default onto its DefaultValue.
            ReadXmlSchema(New System.IO.StringReader(xmlStr))
            InitializeFormats()
        End Sub

        ''' <summary>
        ''' Typed accessor for the AM0001P1 format. Each property is a thin cast over MyBase.Row at
        ''' a fixed position. The attributes on each property repeat the schema's field type, its
        ''' length or precision and scale, and its direction value. Their order within the attribute
        ''' list has no effect.
        ''' </summary>
        <Serializable()> _
        Public Class AM0001P1
            Inherits AdgTable

            ''' <summary>
            ''' Takes the table built from xmlStr and the dataset that owns it; InitializeFormats is
            ''' the caller in this document.
            ''' </summary>
            Public Sub New(ByVal table As DataTable, ByVal dataSet As AdgDataSet)
                MyBase.New(table, dataSet)
            End Sub

            ''' <summary>
            ''' Column 0, a one-character field whose schema default is a single space, not an empty
            ''' string.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATEINK() As String
                Get
                    ' CStr converts the stored object. A DBNull in the column would make it throw
                    ' InvalidCastException, so the getter relies on the column holding a value.
                    ' For rows created from the table, the schema default supplies one.
                    Return CStr(MyBase.Row(0))
                End Get
                Set(ByVal value As String)
                    ' Stores the string exactly as given; nothing here pads it to the
                    ' one-character width, so an empty string stays empty rather than becoming a
                    ' space.
                    MyBase.Row(0) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 1 and the only field in the record key: packed, precision 10, scale 0,
            ''' meaning whole numbers of up to ten digits, up to 9,999,999,999 in magnitude.
            ''' Key.ATKENN declares the same attributes, so the two must change together.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(10, 0), Direction(6)> _
            Public Property ATKENN() As Decimal
                Get
                    ' CDec returns the stored Decimal; like CStr above, it throws
                    ' InvalidCastException on DBNull.
                    Return CDec(MyBase.Row(1))
                End Get
                Set(ByVal value As Decimal)
                    ' No rounding or range check happens here. An eleven-digit value such as
                    ' 12345678901, or a fraction such as 1.5, reaches the row unchanged, so
                    ' fitting a value to ten whole digits is outside this setter.
                    MyBase.Row(1) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 2, 31 characters wide with a default of 31 spaces. This is the widest
            ''' character field in the format, a width shared with ATRANA and ATBTIL.
            ''' </summary>
            <VectorLength(31), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATNAFN() As String
                Get
                    Return CStr(MyBase.Row(2))
                End Get
                Set(ByVal value As String)
                    ' A string longer than 31 characters is handed straight to the row. The 31
                    ' limit is carried by the column's MaxLength from the schema, not by this
                    ' property.
                    MyBase.Row(2) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 3, the same 31-character shape as ATNAFN. The two differ only by position, so
            ''' swapping their indices would silently exchange their data.
            ''' </summary>
            <VectorLength(31), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATRANA() As String
                Get
                    Return CStr(MyBase.Row(3))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(3) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 4, 21 characters with a 21-space default; ATHEIT at column 5 has the
            ''' identical shape.
            ''' </summary>
            <VectorLength(21), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATHEIM() As String
                Get
                    Return CStr(MyBase.Row(4))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(4) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 5. Index 5 must match the sixth element of the schema's sequence, counting
            ''' ATEINK as the first.
            ''' </summary>
            <VectorLength(21), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATHEIT() As String
                Get
                    Return CStr(MyBase.Row(5))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(5) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 6, packed with three whole digits, so magnitudes run up to 999.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(3, 0), Direction(6)> _
            Public Property ATPONR() As Decimal
                Get
                    Return CDec(MyBase.Row(6))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(6) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 7, two whole digits, up to 99 in magnitude. ATFMAN at column 8 has the
            ''' identical layout.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(2, 0), Direction(6)> _
            Public Property ATFDAG() As Decimal
                Get
                    Return CDec(MyBase.Row(7))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(7) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 8. Like every packed field here, its schema default is 0, so a row created
            ''' from the table reads back 0 rather than DBNull.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(2, 0), Direction(6)> _
            Public Property ATFMAN() As Decimal
                Get
                    Return CDec(MyBase.Row(8))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(8) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 9, four whole digits. For example, 9999 fits the declared precision but 10000
            ''' does not.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(4, 0), Direction(6)> _
            Public Property ATFART() As Decimal
                Get
                    Return CDec(MyBase.Row(9))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(9) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 10, one character with a one-space default.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATKYN() As String
                Get
                    ' Same cast pattern as ATEINK; a one-character column still comes back as a
                    ' String, not a Char.
                    Return CStr(MyBase.Row(10))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(10) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 11, ten whole digits like the key field ATKENN. It is not part of the key, so
            ''' Key has no property for it.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(10, 0), Direction(6)> _
            Public Property ATFJSK() As Decimal
                Get
                    Return CDec(MyBase.Row(11))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(11) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 12, one character with a one-space default.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATHJU() As String
                Get
                    Return CStr(MyBase.Row(12))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(12) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 13, a ten-digit packed field with scale 0.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(10, 0), Direction(6)> _
            Public Property ATMAKI() As Decimal
                Get
                    Return CDec(MyBase.Row(13))
                End Get
                Set(ByVal value As Decimal)
                    ' Decimal accepts values beyond ten digits; the declared precision is recorded
                    ' in the attributes and schema, not checked in this setter.
                    MyBase.Row(13) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 14, another ten-digit whole-number packed field with default 0.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(10, 0), Direction(6)> _
            Public Property ATUMBM() As Decimal
                Get
                    Return CDec(MyBase.Row(14))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(14) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 15, three characters with a three-space default.
            ''' </summary>
            <VectorLength(3), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSOKN() As String
                Get
                    Return CStr(MyBase.Row(15))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(15) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 16, a single character.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATBANN() As String
                Get
                    Return CStr(MyBase.Row(16))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(16) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 17, ten whole digits. FixedDecimal is listed before FieldType here, unlike
            ''' most fields, but attribute order carries no meaning.
            ''' </summary>
            <FixedDecimal(10, 0), FieldType(DataTypes.Packed), Direction(6)> _
            Public Property ATKEVI() As Decimal
                Get
                    Return CDec(MyBase.Row(17))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(17) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 18, the third 31-character field after ATNAFN and ATRANA.
            ''' </summary>
            <VectorLength(31), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATBTIL() As String
                Get
                    Return CStr(MyBase.Row(18))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(18) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 19, four characters. ATSVFE, ATSVF2 and ATSVF3 share the same four-character
            ''' width.
            ''' </summary>
            <VectorLength(4), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATAFDR() As String
                Get
                    Return CStr(MyBase.Row(19))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(19) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 20, six whole digits, up to 999999 in magnitude.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(6, 0), Direction(6)> _
            Public Property ATDAGS() As Decimal
                Get
                    Return CDec(MyBase.Row(20))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(20) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 21, four characters with a four-space default.
            ''' </summary>
            <VectorLength(4), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSVFE() As String
                Get
                    Return CStr(MyBase.Row(21))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(21) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 22, one character.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATREKF() As String
                Get
                    Return CStr(MyBase.Row(22))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(22) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 23, the only two-character field in the format; its default is two spaces.
            ''' </summary>
            <VectorLength(2), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATREK2() As String
                Get
                    Return CStr(MyBase.Row(23))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(23) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 24, the only 16-character field; its default is 16 spaces.
            ''' </summary>
            <VectorLength(16), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSEMI() As String
                Get
                    Return CStr(MyBase.Row(24))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(24) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 25, five whole digits, up to 99999 in magnitude.
            ''' </summary>
            <FixedDecimal(5, 0), FieldType(DataTypes.Packed), Direction(6)> _
            Public Property ATPOHO() As Decimal
                Get
                    Return CDec(MyBase.Row(25))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(25) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 26, three whole digits like ATPONR and ATAVGR.
            ''' </summary>
            <FixedDecimal(3, 0), FieldType(DataTypes.Packed), Direction(6)> _
            Public Property ATPOPO() As Decimal
                Get
                    Return CDec(MyBase.Row(26))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(26) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 27, four characters. It is not adjacent to ATSVFE (column 21) despite the
            ''' shared width, so indices cannot be inferred from the names.
            ''' </summary>
            <VectorLength(4), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSVF2() As String
                Get
                    Return CStr(MyBase.Row(27))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(27) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 28, four characters, immediately after ATSVF2.
            ''' </summary>
            <VectorLength(4), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSVF3() As String
                Get
                    Return CStr(MyBase.Row(28))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(28) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 29, three whole digits, up to 999 in magnitude.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(3, 0), Direction(6)> _
            Public Property ATAVGR() As Decimal
                Get
                    Return CDec(MyBase.Row(29))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(29) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 30, five characters with a five-space default.
            ''' </summary>
            <VectorLength(5), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATISAT() As String
                Get
                    Return CStr(MyBase.Row(30))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(30) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 31, ten characters with a ten-space default.
            ''' </summary>
            <VectorLength(10), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATVASK() As String
                Get
                    Return CStr(MyBase.Row(31))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(31) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 32, six whole digits, the same layout as ATDAGS, ATNYSK and ATKDAG.
            ''' </summary>
            <FixedDecimal(6, 0), FieldType(DataTypes.Packed), Direction(6)> _
            Public Property ATDABR() As Decimal
                Get
                    Return CDec(MyBase.Row(32))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(32) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 33, twelve characters. ATSILO and ATL112 follow with the same width at 34 and
            ''' 35.
            ''' </summary>
            <VectorLength(12), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATADSE() As String
                Get
                    Return CStr(MyBase.Row(33))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(33) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 34, twelve characters with a twelve-space default.
            ''' </summary>
            <VectorLength(12), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATSILO() As String
                Get
                    Return CStr(MyBase.Row(34))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(34) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 35, twelve characters; the last of the three consecutive twelve-character
            ''' fields.
            ''' </summary>
            <VectorLength(12), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATL112() As String
                Get
                    Return CStr(MyBase.Row(35))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(35) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 36, six whole digits. The attributes appear in yet another order, again
            ''' without effect.
            ''' </summary>
            <FixedDecimal(6, 0), Direction(6), FieldType(DataTypes.Packed)> _
            Public Property ATNYSK() As Decimal
                Get
                    Return CDec(MyBase.Row(36))
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(36) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 37, one character.
            ''' </summary>
            <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
            Public Property ATNYRA() As String
                Get
                    Return CStr(MyBase.Row(37))
                End Get
                Set(ByVal value As String)
                    MyBase.Row(37) = value
                End Set
            End Property

            ''' <summary>
            ''' Column 38, the last column. Its index is the highest in the format, so the table
            ''' holds 39 columns.
            ''' </summary>
            <FieldType(DataTypes.Packed), FixedDecimal(6, 0), Direction(6)> _
            Public Property ATKDAG() As Decimal
                Get
                    Return CDec(MyBase.Row(38))
                End Get
                Set(ByVal value As Decimal)
                    ' As with the other setters, writing here assumes the table already has a
                    ' column at position 38.
                    MyBase.Row(38) = value
                End Set
            End Property

            ''' <summary>
            ''' Key buffer holding only ATKENN. It is built from its own copy of the key layout, not
            ''' from xmlStr.
            ''' </summary>
            <Serializable()> _
            Public Class Key
                Inherits AdgKeyTable
                ''' <summary>
                ''' One table shared by every Key instance: parsed once by the shared constructor
                ''' and handed to each new key.
                ''' </summary>
                Private Shared keyFormat As DataTable

                ''' <summary>
                ''' Runs once, before the first Key is created. If the schema string failed to
                ''' parse, the type initializer would throw TypeInitializationException and no Key
                ''' could then be created.
                ''' </summary>
                Shared Sub New()
                    ' This DataSet exists only to parse the schema. Its name matches the schema
                    ' id, and only its first table is kept.
                    Dim tempNamedDataSet As New DataSet("AM0001P1_key")

                    ' The same key layout as the escaped msprop:key inside xmlStr: one packed
                    ' ten-digit ATKENN under the same formatID. Changing the key in one place but
                    ' not the other leaves the two out of step.
                    tempNamedDataSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                    "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                    "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                    "    <xs:complexType>" & vbCrLf & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                    "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & vbCrLf & _
                    "          <xs:complexType>" & vbCrLf & _
                    "            <xs:sequence>" & vbCrLf & _
                    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                    "            </xs:sequence>" & vbCrLf & _
                    "          </xs:complexType>" & vbCrLf & _
                    "        </xs:element>" & vbCrLf & _
                    "      </xs:choice>" & vbCrLf & _
                    "    </xs:complexType>" & vbCrLf & _
                    "  </xs:element>" & vbCrLf & _
                    "</xs:schema>"))

                    ' Tables(0) is the AM0001P1_key table, the only table this schema declares.
                    keyFormat = tempNamedDataSet.Tables(0)
                End Sub

                ''' <summary>
                ''' Each key passes the same shared keyFormat object to the base constructor.
                ''' </summary>
                Public Sub New()
                    MyBase.New(keyFormat)
                End Sub

                ''' <summary>
                ''' Position 0 of the key mirrors column 1 of AM0001P1, with identical attributes.
                ''' The key's position 0 and the record's position 1 describe the same value.
                ''' </summary>
                <FixedDecimal(10, 0), Direction(6), FieldType(DataTypes.Packed)> _
                Public Property ATKENN() As Decimal
                    Get
                        ' CType to Decimal behaves like the CDec used in the record properties,
                        ' including the InvalidCastException on DBNull.
                        Return CType(Row(0), Decimal)
                    End Get
                    Set(ByVal value As Decimal)
                        ' Writes position 0 of the key row; a value wider than ten digits is not
                        ' trimmed or rejected here.
                        Row(0) = value
                    End Set
                End Property

            End Class

        End Class

    End Class
End Namespace
