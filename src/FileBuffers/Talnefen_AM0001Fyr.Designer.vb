Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports ASNA.DataGate.Client

Namespace FileBuffers
''' <summary>Typed DataSet</summary>
''' <remarks>Contains a typed data table for each row-format.</remarks>
<System.ComponentModel.ToolboxItem(False), System.Serializable()> _
Public Class Talnefen_AM0001Fyr
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Sub New()
        MyBase.New("Talnefen_AM0001Fyr")
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public AM0001P1Format As AM0001P1

    Public Shared Shadows ReadOnly xmlStr As String


    Public Overrides Sub InitializeFormats()
        AM0001P1Format = New AM0001P1(MyBase.Tables("AM0001P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

     
    Shared Sub New()
        xmlStr = _
        "<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tem" & _
            "puri.org/amfil%2Fam0001L.xsd"" xmlns:mstns=""http://www.tempuri.org/amfil%2Fam0" & _
            "001L.xsd"" xmlns=""http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns:xs=""http:" & _
            "//www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdat" & _
            "a"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""" & _
            "qualified"" elementFormDefault=""qualified"">" & vbcrlf & _
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:Use" & _
            "CurrentLocale=""true"" msprop:cFormats=""1"">" & vbcrlf & _
        "    <xs:complexType>" & vbcrlf & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
        "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFJSK&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATEINK&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFART&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFMAN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFDAG&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & vbcrlf & _
        "          <xs:complexType>" & vbcrlf & _
        "            <xs:sequence>" & vbcrlf & _
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" " & _
            "msprop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" ms" & _
            "prop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal" & _
            """ default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" m" & _
            "sprop:direction=""6"" default=""                               "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""31"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" m" & _
            "sprop:direction=""6"" default=""                               "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""31"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" m" & _
            "sprop:direction=""6"" default=""                     "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""21"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" m" & _
            "sprop:direction=""6"" default=""                     "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""21"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decim" & _
            "al"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decim" & _
            "al"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decim" & _
            "al"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decim" & _
            "al"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:deci" & _
            "mal"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:deci" & _
            "mal"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" " & _
            "msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:deci" & _
            "mal"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""   "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""3"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decim" & _
            "al"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" m" & _
            "sprop:direction=""6"" default=""                               "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""31"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default=""    "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""4"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decima" & _
            "l"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""    "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""4"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default=""  "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""2"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""                "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""16"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" ms" & _
            "prop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal" & _
            """ default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" ms" & _
            "prop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal" & _
            """ default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""    "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""4"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""    "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""4"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decima" & _
            "l"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""     "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""5"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""          "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""10"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decima" & _
            "l"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""            "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""12"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""            "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""12"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" ms" & _
            "prop:direction=""6"" default=""            "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""12"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decima" & _
            "l"" default=""0"" />" & vbcrlf & _
        "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & _
            "rop:direction=""6"" default="" "">" & vbcrlf & _
        "                <xs:simpleType>" & vbcrlf & _
        "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
        "                    <xs:maxLength value=""1"" />" & vbcrlf & _
        "                  </xs:restriction>" & vbcrlf & _
        "                </xs:simpleType>" & vbcrlf & _
        "              </xs:element>" & vbcrlf & _
        "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" m" & _
            "sprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decima" & _
            "l"" default=""0"" />" & vbcrlf & _
        "            </xs:sequence>" & vbcrlf & _
        "          </xs:complexType>" & vbcrlf & _
        "        </xs:element>" & vbcrlf & _
        "      </xs:choice>" & vbcrlf & _
        "    </xs:complexType>" & vbcrlf & _
        "  </xs:element>" & vbcrlf & _
        "</xs:schema>"  
    End Sub

    <Serializable()> Public Class AM0001P1 ' Row-format-specific table
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub New(ByVal dataTable As DataTable, ByVal dataSet As AdgDataSet)
            MyBase.New(dataTable, dataSet)
        End Sub

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATEINK() As String
            Get
                Return CType(Row.Item(0), String)
            End Get
            Set(ByVal value As String)
                Row.Item(0) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
         Public Property ATKENN() As Decimal
            Get
                Return CType(Row.Item(1), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(1) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(31)> _
         Public Property ATNAFN() As String
            Get
                Return CType(Row.Item(2), String)
            End Get
            Set(ByVal value As String)
                Row.Item(2) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(31)> _
         Public Property ATRANA() As String
            Get
                Return CType(Row.Item(3), String)
            End Get
            Set(ByVal value As String)
                Row.Item(3) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(21)> _
         Public Property ATHEIM() As String
            Get
                Return CType(Row.Item(4), String)
            End Get
            Set(ByVal value As String)
                Row.Item(4) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(21)> _
         Public Property ATHEIT() As String
            Get
                Return CType(Row.Item(5), String)
            End Get
            Set(ByVal value As String)
                Row.Item(5) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(3, 0)> _
         Public Property ATPONR() As Decimal
            Get
                Return CType(Row.Item(6), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(6) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(2, 0)> _
         Public Property ATFDAG() As Decimal
            Get
                Return CType(Row.Item(7), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(7) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(2, 0)> _
         Public Property ATFMAN() As Decimal
            Get
                Return CType(Row.Item(8), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(8) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(4, 0)> _
         Public Property ATFART() As Decimal
            Get
                Return CType(Row.Item(9), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(9) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATKYN() As String
            Get
                Return CType(Row.Item(10), String)
            End Get
            Set(ByVal value As String)
                Row.Item(10) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
         Public Property ATFJSK() As Decimal
            Get
                Return CType(Row.Item(11), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(11) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATHJU() As String
            Get
                Return CType(Row.Item(12), String)
            End Get
            Set(ByVal value As String)
                Row.Item(12) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
         Public Property ATMAKI() As Decimal
            Get
                Return CType(Row.Item(13), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(13) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
         Public Property ATUMBM() As Decimal
            Get
                Return CType(Row.Item(14), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(14) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(3)> _
         Public Property ATSOKN() As String
            Get
                Return CType(Row.Item(15), String)
            End Get
            Set(ByVal value As String)
                Row.Item(15) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATBANN() As String
            Get
                Return CType(Row.Item(16), String)
            End Get
            Set(ByVal value As String)
                Row.Item(16) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
         Public Property ATKEVI() As Decimal
            Get
                Return CType(Row.Item(17), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(17) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(31)> _
         Public Property ATBTIL() As String
            Get
                Return CType(Row.Item(18), String)
            End Get
            Set(ByVal value As String)
                Row.Item(18) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(4)> _
         Public Property ATAFDR() As String
            Get
                Return CType(Row.Item(19), String)
            End Get
            Set(ByVal value As String)
                Row.Item(19) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(6, 0)> _
         Public Property ATDAGS() As Decimal
            Get
                Return CType(Row.Item(20), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(20) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(4)> _
         Public Property ATSVFE() As String
            Get
                Return CType(Row.Item(21), String)
            End Get
            Set(ByVal value As String)
                Row.Item(21) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATREKF() As String
            Get
                Return CType(Row.Item(22), String)
            End Get
            Set(ByVal value As String)
                Row.Item(22) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(2)> _
         Public Property ATREK2() As String
            Get
                Return CType(Row.Item(23), String)
            End Get
            Set(ByVal value As String)
                Row.Item(23) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(16)> _
         Public Property ATSEMI() As String
            Get
                Return CType(Row.Item(24), String)
            End Get
            Set(ByVal value As String)
                Row.Item(24) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(5, 0)> _
         Public Property ATPOHO() As Decimal
            Get
                Return CType(Row.Item(25), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(25) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(3, 0)> _
         Public Property ATPOPO() As Decimal
            Get
                Return CType(Row.Item(26), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(26) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(4)> _
         Public Property ATSVF2() As String
            Get
                Return CType(Row.Item(27), String)
            End Get
            Set(ByVal value As String)
                Row.Item(27) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(4)> _
         Public Property ATSVF3() As String
            Get
                Return CType(Row.Item(28), String)
            End Get
            Set(ByVal value As String)
                Row.Item(28) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(3, 0)> _
         Public Property ATAVGR() As Decimal
            Get
                Return CType(Row.Item(29), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(29) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(5)> _
         Public Property ATISAT() As String
            Get
                Return CType(Row.Item(30), String)
            End Get
            Set(ByVal value As String)
                Row.Item(30) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(10)> _
         Public Property ATVASK() As String
            Get
                Return CType(Row.Item(31), String)
            End Get
            Set(ByVal value As String)
                Row.Item(31) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(6, 0)> _
         Public Property ATDABR() As Decimal
            Get
                Return CType(Row.Item(32), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(32) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(12)> _
         Public Property ATADSE() As String
            Get
                Return CType(Row.Item(33), String)
            End Get
            Set(ByVal value As String)
                Row.Item(33) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(12)> _
         Public Property ATSILO() As String
            Get
                Return CType(Row.Item(34), String)
            End Get
            Set(ByVal value As String)
                Row.Item(34) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(12)> _
         Public Property ATL112() As String
            Get
                Return CType(Row.Item(35), String)
            End Get
            Set(ByVal value As String)
                Row.Item(35) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(6, 0)> _
         Public Property ATNYSK() As Decimal
            Get
                Return CType(Row.Item(36), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(36) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
         Public Property ATNYRA() As String
            Get
                Return CType(Row.Item(37), String)
            End Get
            Set(ByVal value As String)
                Row.Item(37) = value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(6, 0)> _
         Public Property ATKDAG() As Decimal
            Get
                Return CType(Row.Item(38), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row.Item(38) = value
            End Set
        End Property


        <Serializable()> Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            Private Shared keyFormat As DataTable


            Shared Sub New()

                Dim xKeySet As DataSet = New DataSet("AM0001P1_key")
                xKeySet.ReadXmlSchema(New System.IO.StringReader( _
                    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
                    "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XM" & _
                        "LSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn" & _
                        ":schemas-microsoft-com:xml-msprop"">" & vbcrlf & _
                    "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentL" & _
                        "ocale=""true"">" & vbcrlf & _
                    "    <xs:complexType>" & vbcrlf & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
                    "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3" & _
                        "bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & vbcrlf & _
                    "          <xs:complexType>" & vbcrlf & _
                    "            <xs:sequence>" & vbcrlf & _
                    "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""" & _
                        "6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs" & _
                        ":decimal"" default=""0"" />" & vbcrlf & _
                    "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char""" & _
                        " msprop:direction=""6"" default="" "">" & vbcrlf & _
                    "                <xs:simpleType>" & vbcrlf & _
                    "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
                    "                    <xs:maxLength value=""1"" />" & vbcrlf & _
                    "                  </xs:restriction>" & vbcrlf & _
                    "                </xs:simpleType>" & vbcrlf & _
                    "              </xs:element>" & vbcrlf & _
                    "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""" & _
                        "6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs" & _
                        ":decimal"" default=""0"" />" & vbcrlf & _
                    "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""" & _
                        "6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs" & _
                        ":decimal"" default=""0"" />" & vbcrlf & _
                    "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""" & _
                        "6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs" & _
                        ":decimal"" default=""0"" />" & vbcrlf & _
                    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""" & _
                        "6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs" & _
                        ":decimal"" default=""0"" />" & vbcrlf & _
                    "            </xs:sequence>" & vbcrlf & _
                    "          </xs:complexType>" & vbcrlf & _
                    "        </xs:element>" & vbcrlf & _
                    "      </xs:choice>" & vbcrlf & _
                    "    </xs:complexType>" & vbcrlf & _
                    "  </xs:element>" & vbcrlf & _
                    "</xs:schema>"))
                keyFormat = xKeySet.Tables(0)

            End Sub

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
             Public Property ATFJSK() As Decimal
                Get
                    Return CType(Row.Item(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row.Item(0) = value
                End Set
            End Property
            <FieldType(ASNA.DataGate.Common.DataTypes.Character), Direction(6), VectorLength(1)> _
             Public Property ATEINK() As String
                Get
                    Return CType(Row.Item(1), String)
                End Get
                Set(ByVal value As String)
                    Row.Item(1) = value
                End Set
            End Property
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(4, 0)> _
             Public Property ATFART() As Decimal
                Get
                    Return CType(Row.Item(2), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row.Item(2) = value
                End Set
            End Property
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(2, 0)> _
             Public Property ATFMAN() As Decimal
                Get
                    Return CType(Row.Item(3), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row.Item(3) = value
                End Set
            End Property
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(2, 0)> _
             Public Property ATFDAG() As Decimal
                Get
                    Return CType(Row.Item(4), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row.Item(4) = value
                End Set
            End Property
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
             Public Property ATKENN() As Decimal
                Get
                    Return CType(Row.Item(5), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row.Item(5) = value
                End Set
            End Property

        End Class


    End Class

End Class


End Namespace
