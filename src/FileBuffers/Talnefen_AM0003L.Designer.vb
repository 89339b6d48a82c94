Option Strict On


Imports ASNA.DataGate.Client

Namespace FileBuffers

<Serializable()> _
<System.ComponentModel.ToolboxItem(false)> _
Public Class Talnefen_AM0003L
   Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0003L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0003L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0003L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""" & _
    "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
    "&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
    "  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
    "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
    "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
    "        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;" & _
    "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
    "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
    "              &lt;xs:element name=&quot;ATHEIM&quot; msprop:length=&quot;21&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                     &quot;&gt;&#xD;&#xA;" & _
    "                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
    "                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
    "                    &lt;xs:maxLength value=&quot;21&quot; /&gt;&#xD;&#xA;" & _
    "                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
    "                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
    "              &lt;/xs:element&gt;&#xD;&#xA;" & _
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
    "&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""31"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""31"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""21"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""21"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""3"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""31"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""4"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""4"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""2"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""16"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""4"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""4"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""5"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""10"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""12"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""12"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""12"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "</xs:schema>"

    Public Sub New()
        MyBase.New("Talnefen_AM0003L")
    End Sub

    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        AM0001P1Format = New AM0001P1(Me.Tables("AM0001P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

	#Region "Format Classes "

    <Serializable()> Public Class AM0001P1
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub New(ByVal e As System.Data.DataTable, ByVal i As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(e, i)
        End Sub 'New

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATEINK As String
            Get
                Return CType(Me.Row.Item(0), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(0) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(10, 0), Direction(6)> _
        Public Property ATKENN As Decimal
            Get
                Return CType(Me.Row.Item(1), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(1) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(31), Direction(6)> _
        Public Property ATNAFN As String
            Get
                Return CType(Me.Row.Item(2), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(2) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(31), Direction(6)> _
        Public Property ATRANA As String
            Get
                Return CType(Me.Row.Item(3), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(3) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(21), Direction(6)> _
        Public Property ATHEIM As String
            Get
                Return CType(Me.Row.Item(4), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(4) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(21), Direction(6)> _
        Public Property ATHEIT As String
            Get
                Return CType(Me.Row.Item(5), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(5) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(3, 0), Direction(6)> _
        Public Property ATPONR As Decimal
            Get
                Return CType(Me.Row.Item(6), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(6) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(2, 0), Direction(6)> _
        Public Property ATFDAG As Decimal
            Get
                Return CType(Me.Row.Item(7), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(7) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(2, 0), Direction(6)> _
        Public Property ATFMAN As Decimal
            Get
                Return CType(Me.Row.Item(8), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(8) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(4, 0), Direction(6)> _
        Public Property ATFART As Decimal
            Get
                Return CType(Me.Row.Item(9), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(9) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATKYN As String
            Get
                Return CType(Me.Row.Item(10), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(10) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(10, 0), Direction(6)> _
        Public Property ATFJSK As Decimal
            Get
                Return CType(Me.Row.Item(11), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(11) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATHJU As String
            Get
                Return CType(Me.Row.Item(12), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(12) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(10, 0), Direction(6)> _
        Public Property ATMAKI As Decimal
            Get
                Return CType(Me.Row.Item(13), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(13) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(10, 0), Direction(6)> _
        Public Property ATUMBM As Decimal
            Get
                Return CType(Me.Row.Item(14), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(14) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(3), Direction(6)> _
        Public Property ATSOKN As String
            Get
                Return CType(Me.Row.Item(15), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(15) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATBANN As String
            Get
                Return CType(Me.Row.Item(16), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(16) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(10, 0), Direction(6)> _
        Public Property ATKEVI As Decimal
            Get
                Return CType(Me.Row.Item(17), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(17) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(31), Direction(6)> _
        Public Property ATBTIL As String
            Get
                Return CType(Me.Row.Item(18), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(18) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(4), Direction(6)> _
        Public Property ATAFDR As String
            Get
                Return CType(Me.Row.Item(19), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(19) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(6, 0), Direction(6)> _
        Public Property ATDAGS As Decimal
            Get
                Return CType(Me.Row.Item(20), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(20) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(4), Direction(6)> _
        Public Property ATSVFE As String
            Get
                Return CType(Me.Row.Item(21), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(21) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATREKF As String
            Get
                Return CType(Me.Row.Item(22), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(22) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(2), Direction(6)> _
        Public Property ATREK2 As String
            Get
                Return CType(Me.Row.Item(23), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(23) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(16), Direction(6)> _
        Public Property ATSEMI As String
            Get
                Return CType(Me.Row.Item(24), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(24) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(5, 0), Direction(6)> _
        Public Property ATPOHO As Decimal
            Get
                Return CType(Me.Row.Item(25), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(25) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(3, 0), Direction(6)> _
        Public Property ATPOPO As Decimal
            Get
                Return CType(Me.Row.Item(26), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(26) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(4), Direction(6)> _
        Public Property ATSVF2 As String
            Get
                Return CType(Me.Row.Item(27), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(27) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(4), Direction(6)> _
        Public Property ATSVF3 As String
            Get
                Return CType(Me.Row.Item(28), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(28) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(3, 0), Direction(6)> _
        Public Property ATAVGR As Decimal
            Get
                Return CType(Me.Row.Item(29), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(29) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(5), Direction(6)> _
        Public Property ATISAT As String
            Get
                Return CType(Me.Row.Item(30), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(30) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(10), Direction(6)> _
        Public Property ATVASK As String
            Get
                Return CType(Me.Row.Item(31), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(31) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(6, 0), Direction(6)> _
        Public Property ATDABR As Decimal
            Get
                Return CType(Me.Row.Item(32), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(32) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(12), Direction(6)> _
        Public Property ATADSE As String
            Get
                Return CType(Me.Row.Item(33), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(33) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(12), Direction(6)> _
        Public Property ATSILO As String
            Get
                Return CType(Me.Row.Item(34), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(34) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(12), Direction(6)> _
        Public Property ATL112 As String
            Get
                Return CType(Me.Row.Item(35), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(35) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(6, 0), Direction(6)> _
        Public Property ATNYSK As Decimal
            Get
                Return CType(Me.Row.Item(36), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(36) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Char), VectorLength(1), Direction(6)> _
        Public Property ATNYRA As String
            Get
                Return CType(Me.Row.Item(37), [String])
            End Get
            Set(ByVal Value As String)
                Me.Row.Item(37) = Value
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.[Decimal]), FixedDecimal(6, 0), Direction(6)> _
        Public Property ATKDAG As Decimal
            Get
                Return CType(Me.Row.Item(38), [Decimal])
            End Get
            Set(ByVal Value As Decimal)
                Me.Row.Item(38) = Value
            End Set
        End Property

		#Region "Auto-Generated Key Sub-Class"

        <Serializable()> Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            Shared keyFormat As DataTable
            Shared Sub New()
                Dim ds As New DataSet("AM0001P1_key")
                ds.ReadXmlSchema(New IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                    <xs:maxLength value=""21"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                    <xs:maxLength value=""31"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub 'New

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <Direction(6), VectorLength(21), FieldType(ASNA.DataGate.Common.DataTypes.Char)> Public Property ATHEIM As String
                Get
                    Return CType(Me.Row.Item(0), [String])
                End Get
                Set(ByVal Value As String)
                    Me.Row.Item(0) = Value
                End Set
            End Property

            <Direction(6), VectorLength(31), FieldType(ASNA.DataGate.Common.DataTypes.Char)> Public Property ATRANA As String
                Get
                    Return CType(Me.Row.Item(1), [String])
                End Get
                Set(ByVal Value As String)
                    Me.Row.Item(1) = Value
                End Set
            End Property
        End Class

		#End Region

    End Class

	#End Region

	#Region "Format objects"

    Public AM0001P1Format As AM0001P1

	#End Region

End Class

End Namespace
