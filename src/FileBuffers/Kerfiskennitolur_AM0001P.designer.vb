Option Explicit On

Namespace FileBuffers
#Region "DataSet for Display/Print File AM0001P"
    <System.Serializable(), System.ComponentModel.ToolboxItem(false)> _
    Public Class Kerfiskennitolur_AM0001P
     Inherits ASNA.DataGate.Client.AdgDataSet

#Region "Public load method"
        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
            "  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
            "        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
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
#End Region ' Public load method

#Region "Public type constructor"
        Public Sub New()
            MyBase.New("Kerfiskennitolur_AM0001P")
        End Sub
#End Region ' Public type constructor

#Region "Protected type constructor (needed for deserialization)"
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region ' Protected type constructor

#Region "InitializeFormats implementation"
        Public Overrides Sub InitializeFormats()
            Me.AM0001P1Format = New AM0001P1(Me.Tables("AM0001P1"), Me)
        End Sub
#End Region ' InitializeFormats implementation

#Region "Initialize implementation"
        Public Overrides Sub Initialize()
            Dim reader As System.IO.StringReader = New System.IO.StringReader(xmlStr)

            ' Load the schema.
            Me.ReadXmlSchema(reader)

            ' Create all the defined Display/Print formats
            Me.InitializeFormats()
        End Sub
#End Region ' Initialize implementation

#Region "AM0001P Format"
        <System.Serializable()> _
        Public Class AM0001P1
            Inherits ASNA.DataGate.Client.AdgTable

            Public Sub New(ByVal dataTable As System.Data.DataTable, ByVal dataSet As ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(dataTable, dataSet)
            End Sub

#Region "Row Properties"
            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATEINK As String
                Get
                    Return DirectCast(Me.Row(0), String)

                End Get
                Set
                    Me.Row(0) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATKENN As Decimal
                Get
                    Return DirectCast(Me.Row(1), Decimal)

                End Get
                Set
                    Me.Row(1) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(31),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATNAFN As String
                Get
                    Return DirectCast(Me.Row(2), String)

                End Get
                Set
                    Me.Row(2) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(31),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATRANA As String
                Get
                    Return DirectCast(Me.Row(3), String)

                End Get
                Set
                    Me.Row(3) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(21),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATHEIM As String
                Get
                    Return DirectCast(Me.Row(4), String)

                End Get
                Set
                    Me.Row(4) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(21),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATHEIT As String
                Get
                    Return DirectCast(Me.Row(5), String)

                End Get
                Set
                    Me.Row(5) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(3, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATPONR As Decimal
                Get
                    Return DirectCast(Me.Row(6), Decimal)

                End Get
                Set
                    Me.Row(6) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATFDAG As Decimal
                Get
                    Return DirectCast(Me.Row(7), Decimal)

                End Get
                Set
                    Me.Row(7) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATFMAN As Decimal
                Get
                    Return DirectCast(Me.Row(8), Decimal)

                End Get
                Set
                    Me.Row(8) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(4, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATFART As Decimal
                Get
                    Return DirectCast(Me.Row(9), Decimal)

                End Get
                Set
                    Me.Row(9) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATKYN As String
                Get
                    Return DirectCast(Me.Row(10), String)

                End Get
                Set
                    Me.Row(10) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATFJSK As Decimal
                Get
                    Return DirectCast(Me.Row(11), Decimal)

                End Get
                Set
                    Me.Row(11) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATHJU As String
                Get
                    Return DirectCast(Me.Row(12), String)

                End Get
                Set
                    Me.Row(12) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATMAKI As Decimal
                Get
                    Return DirectCast(Me.Row(13), Decimal)

                End Get
                Set
                    Me.Row(13) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATUMBM As Decimal
                Get
                    Return DirectCast(Me.Row(14), Decimal)

                End Get
                Set
                    Me.Row(14) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(3),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSOKN As String
                Get
                    Return DirectCast(Me.Row(15), String)

                End Get
                Set
                    Me.Row(15) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATBANN As String
                Get
                    Return DirectCast(Me.Row(16), String)

                End Get
                Set
                    Me.Row(16) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATKEVI As Decimal
                Get
                    Return DirectCast(Me.Row(17), Decimal)

                End Get
                Set
                    Me.Row(17) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(31),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATBTIL As String
                Get
                    Return DirectCast(Me.Row(18), String)

                End Get
                Set
                    Me.Row(18) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(4),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATAFDR As String
                Get
                    Return DirectCast(Me.Row(19), String)

                End Get
                Set
                    Me.Row(19) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATDAGS As Decimal
                Get
                    Return DirectCast(Me.Row(20), Decimal)

                End Get
                Set
                    Me.Row(20) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(4),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSVFE As String
                Get
                    Return DirectCast(Me.Row(21), String)

                End Get
                Set
                    Me.Row(21) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATREKF As String
                Get
                    Return DirectCast(Me.Row(22), String)

                End Get
                Set
                    Me.Row(22) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(2),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATREK2 As String
                Get
                    Return DirectCast(Me.Row(23), String)

                End Get
                Set
                    Me.Row(23) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(16),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSEMI As String
                Get
                    Return DirectCast(Me.Row(24), String)

                End Get
                Set
                    Me.Row(24) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(5, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATPOHO As Decimal
                Get
                    Return DirectCast(Me.Row(25), Decimal)

                End Get
                Set
                    Me.Row(25) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(3, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATPOPO As Decimal
                Get
                    Return DirectCast(Me.Row(26), Decimal)

                End Get
                Set
                    Me.Row(26) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(4),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSVF2 As String
                Get
                    Return DirectCast(Me.Row(27), String)

                End Get
                Set
                    Me.Row(27) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(4),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSVF3 As String
                Get
                    Return DirectCast(Me.Row(28), String)

                End Get
                Set
                    Me.Row(28) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(3, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATAVGR As Decimal
                Get
                    Return DirectCast(Me.Row(29), Decimal)

                End Get
                Set
                    Me.Row(29) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(5),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATISAT As String
                Get
                    Return DirectCast(Me.Row(30), String)

                End Get
                Set
                    Me.Row(30) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(10),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATVASK As String
                Get
                    Return DirectCast(Me.Row(31), String)

                End Get
                Set
                    Me.Row(31) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATDABR As Decimal
                Get
                    Return DirectCast(Me.Row(32), Decimal)

                End Get
                Set
                    Me.Row(32) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(12),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATADSE As String
                Get
                    Return DirectCast(Me.Row(33), String)

                End Get
                Set
                    Me.Row(33) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(12),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATSILO As String
                Get
                    Return DirectCast(Me.Row(34), String)

                End Get
                Set
                    Me.Row(34) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(12),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATL112 As String
                Get
                    Return DirectCast(Me.Row(35), String)

                End Get
                Set
                    Me.Row(35) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATNYSK As Decimal
                Get
                    Return DirectCast(Me.Row(36), Decimal)

                End Get
                Set
                    Me.Row(36) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(1),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATNYRA As String
                Get
                    Return DirectCast(Me.Row(37), String)

                End Get
                Set
                    Me.Row(37) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0),  _
            ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
            ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATKDAG As Decimal
                Get
                    Return DirectCast(Me.Row(38), Decimal)

                End Get
                Set
                    Me.Row(38) = value
                End Set
            End Property
#End Region

            <System.Serializable()> _
            Public Class Key
                Inherits ASNA.DataGate.Client.AdgKeyTable

                Private Shared keyFormat As System.Data.DataTable

                Shared Sub New()
                    Dim keySchema As System.IO.StringReader = New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.o" & _
                                           "rg/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <xs:element name=" & _
                                           """AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      <x" & _
                                           "s:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsx" & _
                                           "Y9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ATKENN"" ms" & _
                                           "prop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  " & _
                                           "        </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</xs:schema>")
                    Dim ds As System.Data.DataSet = New System.Data.DataSet("AM0001P1_key")
                    ds.ReadXmlSchema(keySchema)

                    keyFormat = ds.Tables(0)
                End Sub

                Public Sub New()
                    MyBase.New(keyFormat)
                End Sub

                <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0),  _
                ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Packed]),  _
                ASNA.DataGate.Client.DirectionAttribute(6)>  _
                Public Property ATKENN As Decimal
                    Get
                        Return DirectCast(Me.Row(0), Decimal)

                    End Get
                    Set
                        Me.Row(0) = value
                    End Set
                End Property
            End Class

        End Class
#End Region ' AM0001P Format

        Public AM0001P1Format As AM0001P1

    End Class   ' AM0001P
#End Region ' DataSet for Display/Print File AM0001P

End Namespace
