Namespace FileBuffers

    ''' <summary>
    '''Represents a strongly typed in-memory cache of data.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.ToolboxItem(False)>  _
     Public Class Horfinna_AM0001Fyr
        Inherits Global.ASNA.DataGate.Client.AdgDataSet

        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/" & "amfil%2Fam0001L.xsd"" xmlns:mstns=""http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns=""" & "http://www.tempuri.org/amfil%2Fam0001L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema""" & " xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-micros" & "oft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualifie" & "d"">" & ControlChars.CrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurre" & "ntLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & "    <xs:complexType>" & ControlChars.CrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:k" & "ey=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0" & "001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&" & "quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com" & ":xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&qu" & "ot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFJSK&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATEINK&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & "                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;  " & "              &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            " & "  &lt;xs:element name=&quot;ATFART&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&qu" & "ot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; typ" & "e=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFMAN&qu" & "ot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & "msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quo" & "t;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATFDAG&quot; msprop:dgtype=&quot;Packed&quot; msprop:" & "direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:prec" & "ision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;x" & "s:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msp" &
            "rop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&qu" & "ot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#" & "xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs" & ":choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;" & """ msprop:format=""AM0001P1"">" & ControlChars.CrLf & "          <xs:complexType>" & ControlChars.CrLf & "            <xs:sequence>" & ControlChars.CrLf & "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msp" & "rop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:di" &
            "rection=""6"" default=""                               "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:el" &
            "ement>" & ControlChars.CrLf & "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" &
            ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Cha" &
            "r"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                  " &
            "  <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""3"" " &
            "/>" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" &
            "                               "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATDAGS""" &
            " msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scal" & "e=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:dire" & "ction=""6"" default=""    "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "         " &
            "         </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""2"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""16"" />" & ControlChars.CrLf & "                  </xs:restriction>" &
            ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "    " &
            "          </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <" &
            "xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""5"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""10"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATADSE"" msprop:length" &
            "=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & " " &
            "             <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:di" & "rection=""6"" default=""            "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:" &
            "string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & "            </xs:sequence>" & ControlChars.CrLf & "          </xs:complexType>" & ControlChars.CrLf & "        </xs:element>" & ControlChars.CrLf & "      </xs:choice>" & ControlChars.CrLf & "    </xs:complexType>" & ControlChars.CrLf & "  </xs:element>" & ControlChars.CrLf & "</xs:schema>"

        Public AM0001P1Format As Horfinna_AM0001Fyr.AM0001P1

        Public Sub New()
            MyBase.New("Horfinna_AM0001Fyr")
        End Sub

        Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
            MyBase.New(e, i)
        End Sub

        Public Overrides Sub InitializeFormats()
            Me.AM0001P1Format = New AM0001P1(Me.Tables("AM0001P1"), Me)
        End Sub

        Public Overrides Sub Initialize()
            Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
            Me.InitializeFormats()
        End Sub

        ''' <summary>
        ''' Represents the strongly named DataTable class.
        ''' </summary>
        <Global.System.Serializable()>
        Public Class AM0001P1
            Inherits Global.ASNA.DataGate.Client.AdgTable

            Public Sub New(ByVal e As System.Data.DataTable, ByVal i As Global.ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(e, i)
            End Sub

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATEINK() As String
                Get
                    Return CType(Me.Row(0), String)
                End Get
                Set(value As String)
                    Me.Row(0) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
            Public Property ATKENN() As Decimal
                Get
                    Return CType(Me.Row(1), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(1) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(31)>  _
            Public Property ATNAFN() As String
                Get
                    Return CType(Me.Row(2), String)
                End Get
                Set(value As String)
                    Me.Row(2) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(31)>  _
            Public Property ATRANA() As String
                Get
                    Return CType(Me.Row(3), String)
                End Get
                Set(value As String)
                    Me.Row(3) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(21)>  _
            Public Property ATHEIM() As String
                Get
                    Return CType(Me.Row(4), String)
                End Get
                Set(value As String)
                    Me.Row(4) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(21)>  _
            Public Property ATHEIT() As String
                Get
                    Return CType(Me.Row(5), String)
                End Get
                Set(value As String)
                    Me.Row(5) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(3, 0)>  _
            Public Property ATPONR() As Decimal
                Get
                    Return CType(Me.Row(6), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(6) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)>  _
            Public Property ATFDAG() As Decimal
                Get
                    Return CType(Me.Row(7), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(7) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)>  _
            Public Property ATFMAN() As Decimal
                Get
                    Return CType(Me.Row(8), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(8) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)>  _
            Public Property ATFART() As Decimal
                Get
                    Return CType(Me.Row(9), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(9) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATKYN() As String
                Get
                    Return CType(Me.Row(10), String)
                End Get
                Set(value As String)
                    Me.Row(10) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
            Public Property ATFJSK() As Decimal
                Get
                    Return CType(Me.Row(11), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(11) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATHJU() As String
                Get
                    Return CType(Me.Row(12), String)
                End Get
                Set(value As String)
                    Me.Row(12) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
            Public Property ATMAKI() As Decimal
                Get
                    Return CType(Me.Row(13), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(13) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
            Public Property ATUMBM() As Decimal
                Get
                    Return CType(Me.Row(14), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(14) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(3)>  _
            Public Property ATSOKN() As String
                Get
                    Return CType(Me.Row(15), String)
                End Get
                Set(value As String)
                    Me.Row(15) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATBANN() As String
                Get
                    Return CType(Me.Row(16), String)
                End Get
                Set(value As String)
                    Me.Row(16) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
            Public Property ATKEVI() As Decimal
                Get
                    Return CType(Me.Row(17), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(17) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(31)>  _
            Public Property ATBTIL() As String
                Get
                    Return CType(Me.Row(18), String)
                End Get
                Set(value As String)
                    Me.Row(18) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(4)>  _
            Public Property ATAFDR() As String
                Get
                    Return CType(Me.Row(19), String)
                End Get
                Set(value As String)
                    Me.Row(19) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)>  _
            Public Property ATDAGS() As Decimal
                Get
                    Return CType(Me.Row(20), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(20) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(4)>  _
            Public Property ATSVFE() As String
                Get
                    Return CType(Me.Row(21), String)
                End Get
                Set(value As String)
                    Me.Row(21) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATREKF() As String
                Get
                    Return CType(Me.Row(22), String)
                End Get
                Set(value As String)
                    Me.Row(22) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(2)>  _
            Public Property ATREK2() As String
                Get
                    Return CType(Me.Row(23), String)
                End Get
                Set(value As String)
                    Me.Row(23) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(16)>  _
            Public Property ATSEMI() As String
                Get
                    Return CType(Me.Row(24), String)
                End Get
                Set(value As String)
                    Me.Row(24) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(5, 0)>  _
            Public Property ATPOHO() As Decimal
                Get
                    Return CType(Me.Row(25), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(25) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(3, 0)>  _
            Public Property ATPOPO() As Decimal
                Get
                    Return CType(Me.Row(26), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(26) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(4)>  _
            Public Property ATSVF2() As String
                Get
                    Return CType(Me.Row(27), String)
                End Get
                Set(value As String)
                    Me.Row(27) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(4)>  _
            Public Property ATSVF3() As String
                Get
                    Return CType(Me.Row(28), String)
                End Get
                Set(value As String)
                    Me.Row(28) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(3, 0)>  _
            Public Property ATAVGR() As Decimal
                Get
                    Return CType(Me.Row(29), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(29) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(5)>  _
            Public Property ATISAT() As String
                Get
                    Return CType(Me.Row(30), String)
                End Get
                Set(value As String)
                    Me.Row(30) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(10)>  _
            Public Property ATVASK() As String
                Get
                    Return CType(Me.Row(31), String)
                End Get
                Set(value As String)
                    Me.Row(31) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)>  _
            Public Property ATDABR() As Decimal
                Get
                    Return CType(Me.Row(32), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(32) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(12)>  _
            Public Property ATADSE() As String
                Get
                    Return CType(Me.Row(33), String)
                End Get
                Set(value As String)
                    Me.Row(33) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(12)>  _
            Public Property ATSILO() As String
                Get
                    Return CType(Me.Row(34), String)
                End Get
                Set(value As String)
                    Me.Row(34) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(12)>  _
            Public Property ATL112() As String
                Get
                    Return CType(Me.Row(35), String)
                End Get
                Set(value As String)
                    Me.Row(35) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)>  _
            Public Property ATNYSK() As Decimal
                Get
                    Return CType(Me.Row(36), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(36) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATNYRA() As String
                Get
                    Return CType(Me.Row(37), String)
                End Get
                Set(value As String)
                    Me.Row(37) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
             Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)>  _
            Public Property ATKDAG() As Decimal
                Get
                    Return CType(Me.Row(38), Decimal)
                End Get
                Set(value As Decimal)
                    Me.Row(38) = value
                End Set
            End Property

            ''' <summary>
            ''' Represents the strongly named key class.
            ''' </summary>
            <System.Serializable()>
            Public Class Key
                Inherits Global.ASNA.DataGate.Client.AdgKeyTable

                Private Shared keyFormat As System.Data.DataTable

                Shared Sub New()
                    Dim ds As New System.Data.DataSet("AM0001P1_key")

                    ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:" & "msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsof" & "t-com:xml-msprop"">" & ControlChars.CrLf & "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""" & "true"">" & ControlChars.CrLf & "    <xs:complexType>" & ControlChars.CrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msp" & "rop:iFormat=""0"" msprop:format=""AM0001P1"">" & ControlChars.CrLf & "          <xs:complexType>" & ControlChars.CrLf & "            <xs:sequence>" & ControlChars.CrLf & "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:f" & "ieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & "lt=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:" & "direction=""6"" default="" "">" & ControlChars.CrLf & "                <xs:simpleType>" & ControlChars.CrLf & "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & "                  </xs:restriction>" & ControlChars.CrLf & "                </xs:simpleType>" & ControlChars.CrLf & "              </xs:element>" & ControlChars.CrLf & "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop" & ":fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" defau" & "lt=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:" & "fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" defaul" & "t=""0"" />" & ControlChars.CrLf & "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fie" & "ldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" defau" & "lt=""0"" />" & ControlChars.CrLf &
                                    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldT" & "ype=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""" & "0"" />" & ControlChars.CrLf & "            </xs:sequence>" & ControlChars.CrLf & "          </xs:complexType>" & ControlChars.CrLf & "        </xs:element>" & ControlChars.CrLf & "      </xs:choice>" & ControlChars.CrLf & "    </xs:complexType>" & ControlChars.CrLf & "  </xs:element>" & ControlChars.CrLf & "</xs:schema>"))

                    keyFormat = ds.Tables(0)
                End Sub

                Public Sub New()
                    MyBase.New(keyFormat)
                End Sub

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
                 Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
                Public Property ATFJSK() As Decimal
                    Get
                        Return CType(Me.Row(0), Decimal)
                    End Get
                    Set(value As Decimal)
                        Me.Row(0) = value
                    End Set
                End Property

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
                 Global.ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
                Public Property ATEINK() As String
                    Get
                        Return CType(Me.Row(1), String)
                    End Get
                    Set(value As String)
                        Me.Row(1) = value
                    End Set
                End Property

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
                 Global.ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)>  _
                Public Property ATFART() As Decimal
                    Get
                        Return CType(Me.Row(2), Decimal)
                    End Get
                    Set(value As Decimal)
                        Me.Row(2) = value
                    End Set
                End Property

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
                 Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)>  _
                Public Property ATFMAN() As Decimal
                    Get
                        Return CType(Me.Row(3), Decimal)
                    End Get
                    Set(value As Decimal)
                        Me.Row(3) = value
                    End Set
                End Property

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
                 Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)>  _
                Public Property ATFDAG() As Decimal
                    Get
                        Return CType(Me.Row(4), Decimal)
                    End Get
                    Set(value As Decimal)
                        Me.Row(4) = value
                    End Set
                End Property

                <Global.ASNA.DataGate.Client.DirectionAttribute(6),  _
                 Global.ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
                 Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)>  _
                Public Property ATKENN() As Decimal
                    Get
                        Return CType(Me.Row(5), Decimal)
                    End Get
                    Set(value As Decimal)
                        Me.Row(5) = value
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
