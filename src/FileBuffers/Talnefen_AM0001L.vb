Option Strict On
Option Explicit On
Namespace FileBuffers
''' <summary>
''' ToolboxItem(False) keeps the class out of the Windows Forms designer toolbox. Serializable,
''' together with the protected constructor below, lets the data set be serialized and restored.
''' </summary>
<System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Talnefen_AM0001L
    Inherits ASNA.DataGate.Client.AdgDataSet

    ''' <summary>
    ''' Initialize calls this only after the schema has been loaded. Calling it any earlier finds no
    ''' AM0001P1 table.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
        ' The table is looked up by name, so this string must match the element name in xmlStr
        ' exactly. Renaming only one of them leaves AM0001P1Format wrapping Nothing.
        AM0001P1Format = New AM0001P1(Me.Tables("AM0001P1"), Me)
    End Sub

    ''' <summary>
    ''' Loads the one-format schema from xmlStr and then binds AM0001P1Format to the table it creates. The order
    ''' of the two calls matters.
    ''' </summary>
    Public Overrides Sub Initialize()
        ' The schema has to be read before InitializeFormats runs, because reading it is what
        ' creates the AM0001P1 table. DataTableCollection returns Nothing for a name it does not
        ' hold. If these two lines were swapped, AM0001P1Format would silently wrap Nothing and nothing would
        ' fail at this point.
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        ' ReadXmlSchema must return normally for this call to be reached. If xmlStr fails to
        ' parse, the exception skips InitializeFormats entirely, and AM0001P1Format stays Nothing
        ' rather than wrapping a partial table.
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Typed access to the record table. It stays Nothing until InitializeFormats has run.
    ''' </summary>
    Public AM0001P1Format As AM0001P1

    ''' <summary>
    ''' The parameterless constructor passes only a name to the base. This body neither reads xmlStr
    ''' nor assigns AM0001P1Format, so the field is Nothing until Initialize or InitializeFormats
    ''' runs.
    ''' </summary>
    Public Sub New()
        ' The argument is the class name written as a literal. Renaming the class does not change
        ' this string, so the two can drift apart.
        MyBase.New("Talnefen_AM0001L")
    End Sub

    ''' <summary>
    ''' Deserialization constructor. Without it, the runtime's ISerializable path cannot recreate
    ''' the data set. Both arguments are passed straight to the base.
    ''' </summary>
    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        ' This body never assigns AM0001P1Format. A data set rebuilt this way leaves that field as
        ' Nothing unless InitializeFormats is called afterwards.
        MyBase.New(e, i)
    End Sub

    ''' <summary>
    ''' Schema for the single record format. Its 39 elements fix the Row ordinals used by every
    ''' AM0001P1 property: ATEINK is 0 and ATKDAG is 38. Each Char field has a maxLength and a
    ''' default of spaces filling its full width, for example 31 spaces for ATNAFN, so a new row
    ''' holds blanks rather than empty strings. Packed fields are decimals with scale 0 and default
    ''' 0. The literal spans two physical lines only through the trailing &amp; continuation.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns:mstns=""http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns=""http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFJSK&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATEINK&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFART&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFMAN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFDAG&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""31"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""31"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""21"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""21"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
    "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""3"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""31"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""4"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""4"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""2"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""16"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""4"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""4"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""5"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""10"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""12"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""12"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""12"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"

    ''' <summary>
    ''' One typed class for the single record format. Every property reads and writes Me.Row by
    ''' ordinal, so its indexes are tied to the element order in xmlStr.
    ''' </summary>
    <System.Serializable()> _
    Public Class AM0001P1
        Inherits ASNA.DataGate.Client.AdgTable

        ''' <summary>
        ''' Wraps an existing table together with its owning data set and creates no columns of its
        ''' own. The table t must therefore already have the 39 columns from xmlStr, in schema
        ''' order.
        ''' </summary>
        Public Sub New(ByVal t As System.Data.DataTable, ByVal ds As ASNA.DataGate.Client.AdgDataSet)
            ' Both arguments go straight to AdgTable. InitializeFormats supplies
            ' Me.Tables("AM0001P1") as t, which is Nothing if the schema has not been read yet,
            ' and the owning data set as ds.
            MyBase.New(t, ds)
        End Sub

        ''' <summary>
        ''' Each record property carries the same three attributes. DirectionAttribute(6) repeats
        ''' msprop:direction="6" from xmlStr, and VectorLengthAttribute(1) repeats msprop:length="1"
        ''' and maxLength 1. FieldTypeAttribute names the Char type. Changing a field's width means
        ''' editing both the attribute here and the element in xmlStr.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATEINK() As System.String
            Get
                ' Columns are addressed by ordinal, not by name. Index 0 is correct only while
                ' ATEINK stays the first element of the sequence in xmlStr, and inserting,
                ' removing or reordering an element there shifts every later index in this class.
                ' If the column holds DBNull, this cast throws InvalidCastException. A row created
                ' from the table instead starts with the schema default, a single space.
                Return CType(Me.Row(0), String)
            End Get
            Set(ByVal value As System.String)
                ' The DataColumn takes its MaxLength of 1 from the schema. Assigning a string of
                ' two or more characters is therefore rejected with an ArgumentException instead
                ' of being truncated. VectorLengthAttribute(1) above repeats that length and must
                ' change whenever the schema does.
                Me.Row(0) = value
            End Set
        End Property

        ''' <summary>
        ''' Packed, 10 digits, scale 0, so values run from -9,999,999,999 to 9,999,999,999. That is
        ''' more than the 2,147,483,647 an Integer holds, so copy it into Decimal or Long, never
        ''' Integer. No check against this range is made in this class.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATKENN() As System.Decimal
            Get
                ' Ordinal 1 is the element right after ATEINK in xmlStr. A freshly created row
                ' returns 0 here, from the schema default, instead of throwing on DBNull.
                Return CType(Me.Row(1), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Nothing here rounds or range-checks the value. A value such as 12.5 is stored as
                ' given even though the field's scale is 0.
                Me.Row(1) = value
            End Set
        End Property

        ''' <summary>
        ''' With a MaxLength of 31, a 32-character value is rejected by the column. A shorter value
        ''' is stored exactly as given, without padding to 31.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATNAFN() As System.String
            Get
                ' Ordinal 2. A new row returns 31 spaces, the schema default, so comparing it with
                ' an empty string gives False until the value is trimmed.
                Return CType(Me.Row(2), String)
            End Get
            Set(ByVal value As System.String)
                ' Trailing spaces count toward the limit of 31. "ABC" padded out to 32 characters
                ' is rejected just as a 32-letter word would be.
                Me.Row(2) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 3 is Char of width 31, the same width as ATNAFN. The 31 in VectorLengthAttribute
        ''' and the maxLength of 31 in xmlStr must stay equal.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATRANA() As System.String
            Get
                ' On a new row this returns the 31-space default, not Nothing.
                Return CType(Me.Row(3), String)
            End Get
            Set(ByVal value As System.String)
                ' A value longer than 31 characters is refused by the column's MaxLength, the same
                ' rule that holds for ATNAFN.
                Me.Row(3) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 4 is Char of width 21. Its default in xmlStr is a string of 21 spaces.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(21), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATHEIM() As System.String
            Get
                ' The stored string comes back untrimmed. Its length depends on what was last
                ' assigned: 21 characters for the default, fewer if a shorter value was set.
                Return CType(Me.Row(4), String)
            End Get
            Set(ByVal value As System.String)
                ' Up to 21 characters fit, and a 22-character value is rejected by the column.
                Me.Row(4) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 5 closes a run of four Char fields from ordinal 2 to 5, with widths 31, 31, 21
        ''' and 21.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(21), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATHEIT() As System.String
            Get
                ' This field shares width 21 and type String with ATHEIM. If this index were
                ' swapped with ATHEIM's 4, the two fields would silently exchange values and
                ' nothing would throw.
                Return CType(Me.Row(5), String)
            End Get
            Set(ByVal value As System.String)
                ' The write touches ordinal 5 only. ATHEIM at ordinal 4 keeps its value.
                Me.Row(5) = value
            End Set
        End Property

        ''' <summary>
        ''' Three digits, scale 0: at most 999 in absolute value.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(3, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATPONR() As System.Decimal
            Get
                ' Ordinal 6 is a packed field. A new row yields 0, the default given in xmlStr.
                Return CType(Me.Row(6), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Nothing here checks the range. 1000, which needs four digits, is accepted just
                ' like 999.
                Me.Row(6) = value
            End Set
        End Property

        ''' <summary>
        ''' Two digits, scale 0: the range is -99 to 99.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATFDAG() As System.Decimal
            Get
                ' This is ordinal 7 in the record. The Key class holds the same field at key
                ' ordinal 4.
                Return CType(Me.Row(7), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' The summary gives a range of -99 to 99, but 100 or -100 passes through this
                ' setter unchecked.
                Me.Row(7) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 8 holds two digits at scale 0 and is also a key field, at key ordinal 3.
        ''' FixedDecimalAttribute(2, 0) mirrors precision 2 and scale 0 in xmlStr.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATFMAN() As System.Decimal
            Get
                ' A freshly created row returns 0 here.
                Return CType(Me.Row(8), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' This writes only the record table. A Key instance reads its own key table, so it
                ' does not see this change.
                Me.Row(8) = value
            End Set
        End Property

        ''' <summary>
        ''' Four digits, scale 0: at most 9999 in absolute value.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATFART() As System.Decimal
            Get
                ' This is ordinal 9 in the record and ordinal 2 in Key.
                Return CType(Me.Row(9), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Values up to 9999 fit the four digits. 10000 is still stored here without any
                ' check.
                Me.Row(9) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 10 is a single-character field like ATEINK, with a default of one space.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATKYN() As System.String
            Get
                ' A new row returns " ", a single space, not an empty string.
                Return CType(Me.Row(10), String)
            End Get
            Set(ByVal value As System.String)
                ' Only an empty string or one character fits. "AB" exceeds MaxLength 1 and is
                ' rejected.
                Me.Row(10) = value
            End Set
        End Property

        ''' <summary>
        ''' ATFJSK is ordinal 11 in the record but ordinal 0 in Key. Record order and key order are
        ''' separate sequences, so an index taken from one must never be reused in the other.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATFJSK() As System.Decimal
            Get
                ' A new row returns 0. For example, copying this value into Key.ATFJSK reads
                ' Row(11) here and writes Row(0) in the key table.
                Return CType(Me.Row(11), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Ten digits at scale 0 allow magnitudes up to 9,999,999,999. A value that large
                ' cannot pass through an Integer on its way into this setter.
                Me.Row(11) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 12 is one character wide and sits between two ten-digit packed fields: ATFJSK at
        ''' 11 and ATMAKI at 13.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATHJU() As System.String
            Get
                ' A new row returns the one-space default.
                Return CType(Me.Row(12), String)
            End Get
            Set(ByVal value As System.String)
                ' Only a single character is allowed. Longer input is refused by the column's
                ' MaxLength of 1.
                Me.Row(12) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 13 is packed with precision 10 and scale 0, so it has the same range as ATKENN
        ''' and ATFJSK.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATMAKI() As System.Decimal
            Get
                ' The cast works only while the cell holds a value convertible to Decimal. The
                ' default 0 of a new row satisfies that.
                Return CType(Me.Row(13), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' The value is stored without rounding. 7.9 stays 7.9 in the row even though the
                ' scale is 0.
                Me.Row(13) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 14 is another ten-digit packed field. It carries exactly the same attributes as
        ''' ATMAKI, so only the index in the accessors tells the two apart.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATUMBM() As System.Decimal
            Get
                ' This reads index 14. ATMAKI, which is otherwise identical, reads 13, so a slip
                ' between these two returns the wrong number with no error.
                Return CType(Me.Row(14), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Negative values such as -5 are stored as given, and the sign is kept.
                Me.Row(14) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 15 is Char of width 3, with a default of three spaces in xmlStr.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(3), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSOKN() As System.String
            Get
                ' A new row yields "   ", three spaces.
                Return CType(Me.Row(15), String)
            End Get
            Set(ByVal value As System.String)
                ' Up to three characters fit, and "ABCD" is rejected by MaxLength 3.
                Me.Row(15) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 16 is one character wide and defaults to a single space.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATBANN() As System.String
            Get
                ' A new row returns one space.
                Return CType(Me.Row(16), String)
            End Get
            Set(ByVal value As System.String)
                ' Anything longer than one character is refused by the column.
                Me.Row(16) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 17 is packed with precision 10, scale 0 and a default of 0.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATKEVI() As System.Decimal
            Get
                ' As with every decimal getter here, a DBNull cell makes this cast throw. A new
                ' row holds 0 instead.
                Return CType(Me.Row(17), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' No scale or range enforcement happens in this setter.
                Me.Row(17) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 18 is Char of width 31, the third field of that width after ATNAFN and ATRANA.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATBTIL() As System.String
            Get
                ' A new row reads back as 31 spaces.
                Return CType(Me.Row(18), String)
            End Get
            Set(ByVal value As System.String)
                ' Exactly 31 characters are accepted, and 32 fail.
                Me.Row(18) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 19 is Char of width 4. ATSVFE, ATSVF2 and ATSVF3 share this width at ordinals
        ''' 21, 27 and 28.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATAFDR() As System.String
            Get
                ' A new row returns four spaces.
                Return CType(Me.Row(19), String)
            End Get
            Set(ByVal value As System.String)
                ' A five-character value is rejected by MaxLength 4.
                Me.Row(19) = value
            End Set
        End Property

        ''' <summary>
        ''' Six digits, scale 0: at most 999,999 in absolute value.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATDAGS() As System.Decimal
            Get
                ' Ordinal 20. A freshly created row returns 0.
                Return CType(Me.Row(20), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Values beyond the six-digit maximum, such as 1,000,000, are not stopped here.
                Me.Row(20) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 21 is Char of width 4, one of the four fields that share this width.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSVFE() As System.String
            Get
                ' The stored text comes back untrimmed. A new row gives four spaces.
                Return CType(Me.Row(21), String)
            End Get
            Set(ByVal value As System.String)
                ' Anything from zero to four characters is accepted.
                Me.Row(21) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 22 is one character wide. ATREKF and ATREK2 at ordinal 23 differ only in width,
        ''' 1 versus 2.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATREKF() As System.String
            Get
                ' A new row returns a single space.
                Return CType(Me.Row(22), String)
            End Get
            Set(ByVal value As System.String)
                ' A two-character value is rejected here, even though the neighbouring ATREK2
                ' would accept it.
                Me.Row(22) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 23 is Char of width 2, with a default of two spaces.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(2), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATREK2() As System.String
            Get
                ' A new row yields two spaces.
                Return CType(Me.Row(23), String)
            End Get
            Set(ByVal value As System.String)
                ' Three characters are refused. "A" is stored as one character and is not padded
                ' to two.
                Me.Row(23) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 24 is Char of width 16, with a default of 16 spaces in xmlStr.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(16), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSEMI() As System.String
            Get
                ' A new row returns the 16-space default.
                Return CType(Me.Row(24), String)
            End Get
            Set(ByVal value As System.String)
                ' At most 16 characters fit. A 17-character value is rejected.
                Me.Row(24) = value
            End Set
        End Property

        ''' <summary>
        ''' Five digits, scale 0: at most 99,999 in absolute value.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(5, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATPOHO() As System.Decimal
            Get
                ' Ordinal 25. A new row returns 0.
                Return CType(Me.Row(25), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' 99,999 is the largest five-digit value, yet 100,000 passes through this setter
                ' unchecked.
                Me.Row(25) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 26 holds three digits at scale 0, like ATPONR at 6 and ATAVGR at 29.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(3, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATPOPO() As System.Decimal
            Get
                ' A new row returns 0.
                Return CType(Me.Row(26), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Magnitudes up to 999 fit, and larger values are not rejected here.
                Me.Row(26) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 27 is Char of width 4.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSVF2() As System.String
            Get
                ' A new row returns four spaces.
                Return CType(Me.Row(27), String)
            End Get
            Set(ByVal value As System.String)
                ' A value of more than four characters fails at the column.
                Me.Row(27) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 28 is Char of width 4, directly after ATSVF2, and has identical attributes.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSVF3() As System.String
            Get
                ' This reads index 28. Reading 27 instead would return ATSVF2 silently, because
                ' both are four-character strings.
                Return CType(Me.Row(28), String)
            End Get
            Set(ByVal value As System.String)
                ' This writes index 28 only and leaves ATSVF2 at index 27 untouched.
                Me.Row(28) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 29 is packed with three digits at scale 0.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(3, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATAVGR() As System.Decimal
            Get
                ' A new row returns 0.
                Return CType(Me.Row(29), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' The value is not rounded or range-checked. 12.5 and 1000 are both stored as
                ' given.
                Me.Row(29) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 30 is Char of width 5, with a default of five spaces.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(5), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATISAT() As System.String
            Get
                ' A new row returns five spaces.
                Return CType(Me.Row(30), String)
            End Get
            Set(ByVal value As System.String)
                ' Up to five characters fit, and six are rejected by MaxLength 5.
                Me.Row(30) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 31 is Char of width 10, with a default of ten spaces.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(10), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATVASK() As System.String
            Get
                ' A new row yields ten spaces.
                Return CType(Me.Row(31), String)
            End Get
            Set(ByVal value As System.String)
                ' An eleven-character value is rejected by the column.
                Me.Row(31) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 32 is packed with six digits at scale 0, the same shape as ATDAGS, ATNYSK and
        ''' ATKDAG.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATDABR() As System.Decimal
            Get
                ' A new row returns 0.
                Return CType(Me.Row(32), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' Values outside ±999,999 are not caught here.
                Me.Row(32) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 33 is Char of width 12. ATSILO and ATL112 follow with the same width at 34 and
        ''' 35.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(12), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATADSE() As System.String
            Get
                ' A new row returns twelve spaces.
                Return CType(Me.Row(33), String)
            End Get
            Set(ByVal value As System.String)
                ' Thirteen characters are rejected by MaxLength 12.
                Me.Row(33) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 34 is Char of width 12, between ATADSE and ATL112.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(12), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATSILO() As System.String
            Get
                ' This reads index 34. Its two neighbours have the same type and width, so an
                ' index slip here would go unnoticed.
                Return CType(Me.Row(34), String)
            End Get
            Set(ByVal value As System.String)
                ' At most 12 characters fit.
                Me.Row(34) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 35 is Char of width 12, the last of the three twelve-character fields.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(12), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATL112() As System.String
            Get
                ' A new row returns twelve spaces.
                Return CType(Me.Row(35), String)
            End Get
            Set(ByVal value As System.String)
                ' This writes only index 35, and longer input is refused.
                Me.Row(35) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 36 is packed with six digits at scale 0.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATNYSK() As System.Decimal
            Get
                ' A new row returns 0.
                Return CType(Me.Row(36), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' The value is stored unrounded. 3.4 remains 3.4 despite the scale of 0.
                Me.Row(36) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 37 is one character wide and is the last Char field, just before ATKDAG.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
        Public Property ATNYRA() As System.String
            Get
                ' A new row returns a single space.
                Return CType(Me.Row(37), String)
            End Get
            Set(ByVal value As System.String)
                ' More than one character is refused by the column.
                Me.Row(37) = value
            End Set
        End Property

        ''' <summary>
        ''' This is the last column, ordinal 38, so the table has 39 columns. A field appended to
        ''' the end of xmlStr would take ordinal 39.
        ''' </summary>
        <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
        Public Property ATKDAG() As System.Decimal
            Get
                ' This reads the final index, 38. Row(39) would be out of range for this 39-column
                ' table.
                Return CType(Me.Row(38), Decimal)
            End Get
            Set(ByVal value As System.Decimal)
                ' The field holds six digits, up to 999,999 in magnitude. This setter does not
                ' check that.
                Me.Row(38) = value
            End Set
        End Property

        ''' <summary>
        ''' Six-part key for AM0001P1, built on its own key table rather than on the record table.
        ''' It shares field names with the record but not ordinals.
        ''' </summary>
        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            ''' <summary>
            ''' The constructor takes no arguments. Every instance is built on the same shared
            ''' keyFormat table, not on the record table that AM0001P1 wraps.
            ''' </summary>
            Public Sub New()
                ' keyFormat is already set here, because the shared constructor has run first.
                MyBase.New(keyFormat)
            End Sub

            ''' <summary>
            ''' The key's field order is ATFJSK, ATEINK, ATFART, ATFMAN, ATFDAG, ATKENN, taken from
            ''' the key schema in the shared constructor rather than from the record layout. Row(0)
            ''' through Row(5) must keep that order. The same order is written a second time,
            ''' escaped, in the msprop:key attribute inside xmlStr, so both copies have to change
            ''' together.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
            Public Property ATFJSK() As System.Decimal
                Get
                    ' Key ordinal 0. The same field is record ordinal 11.
                    Return CType(Me.Row(0), Decimal)
                End Get
                Set(ByVal value As System.Decimal)
                    ' Writing here changes key ordinal 0 only. Record ordinal 11 of an AM0001P1
                    ' row is not touched.
                    Me.Row(0) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 1 is record ordinal 0. The width is one character, as in the record,
            ''' because the key schema also sets maxLength 1.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Character)> _
            Public Property ATEINK() As System.String
                Get
                    ' This reads key index 1, not 0. Using the record's index here would return
                    ' ATFJSK's column instead.
                    Return CType(Me.Row(1), String)
                End Get
                Set(ByVal value As System.String)
                    ' As in the record, only one character fits.
                    Me.Row(1) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 2 is record ordinal 9. Both schemas give it four digits at scale 0.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
            Public Property ATFART() As System.Decimal
                Get
                    ' A new key row returns 0, the default in the key schema.
                    Return CType(Me.Row(2), Decimal)
                End Get
                Set(ByVal value As System.Decimal)
                    ' Magnitudes above 9999 are not rejected here.
                    Me.Row(2) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 3 is record ordinal 8, with two digits at scale 0.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
            Public Property ATFMAN() As System.Decimal
                Get
                    ' This reads key index 3. The record reads the same field from index 8.
                    Return CType(Me.Row(3), Decimal)
                End Get
                Set(ByVal value As System.Decimal)
                    ' The range -99 to 99 follows from the precision but is not enforced here.
                    Me.Row(3) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 4 is record ordinal 7. The key lists ATFART, ATFMAN and ATFDAG in that
            ''' order, the reverse of the record, which holds ATFDAG, ATFMAN and ATFART at 7, 8 and
            ''' 9.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
            Public Property ATFDAG() As System.Decimal
                Get
                    ' A new key row returns 0.
                    Return CType(Me.Row(4), Decimal)
                End Get
                Set(ByVal value As System.Decimal)
                    ' This writes key index 4, with no range check.
                    Me.Row(4) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 5 is the last key field and is record ordinal 1. Like ATFJSK, it has ten
            ''' digits at scale 0.
            ''' </summary>
            <ASNA.DataGate.Client.DirectionAttribute(6), ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.FixedDecimal)> _
            Public Property ATKENN() As System.Decimal
                Get
                    ' Index 5 is the highest in the six-column key table. Row(6) would be out of
                    ' range.
                    Return CType(Me.Row(5), Decimal)
                End Get
                Set(ByVal value As System.Decimal)
                    ' The value is stored as given, without rounding to scale 0 or checking the
                    ' ten-digit range.
                    Me.Row(5) = value
                End Set
            End Property

            ''' <summary>
            ''' Shared by every Key instance and handed to each one's base constructor.
            ''' </summary>
            Private Shared keyFormat As System.Data.DataTable
            ''' <summary>
            ''' Runs once, before the first Key is constructed, so the Key constructor never sees
            ''' keyFormat as Nothing. If this schema fails to parse, every later use of Key throws a
            ''' TypeInitializationException.
            ''' </summary>
            Shared Sub New()
                ' The local data set is not stored anywhere, but keyFormat stays attached to it
                ' through its DataSet property. Because of that, keyFormat cannot be added to
                ' another data set.
                Dim dataSet As New System.Data.DataSet("AM0001P1_key")
                ' This is the same key schema that appears escaped in the msprop:key attribute of
                ' xmlStr, with the same formatID. Field names, order, lengths and precisions must
                ' stay identical in both places, because Key reads its columns by ordinal from
                ' this copy.
                dataSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                ' Tables(0) is AM0001P1_key, the only table this schema defines.
                keyFormat = dataSet.Tables(0)
            End Sub
        End Class

    End Class
End Class
End Namespace
