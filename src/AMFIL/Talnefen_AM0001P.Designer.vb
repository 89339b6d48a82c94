Namespace AMFIL
<Global.System.Serializable()> _
<Global.System.ComponentModel.ToolboxItem(False)> _
Public Class Talnefen_AM0001P
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf +
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" + ControlChars.CrLf +
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" + ControlChars.CrLf +
        "    <xs:complexType>" + ControlChars.CrLf +
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf +
        "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" &
        "&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchem" &
        "a&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schema" &
        "s-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0001P1_key&quot; msda" &
        "ta:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:com" &
        "plexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&g" &
        "t;&#xD;&#xA;        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4z" &
        "ta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD" &
        ";&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;  " &
        "            &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direc" &
        "tion=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:preci" &
        "sion=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;         " &
        "   &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:ele" &
        "ment&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:el" &
        "ement&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" + ControlChars.CrLf +
        "          <xs:complexType>" + ControlChars.CrLf +
        "            <xs:sequence>" + ControlChars.CrLf +
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 31) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""31"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 31) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""31"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 21) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""21"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 21) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""21"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 3) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""3"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 31) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""31"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 4) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""4"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 4) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""4"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 2) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""2"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 16) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""16"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 4) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""4"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 4) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""4"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 5) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""5"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 10) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""10"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 12) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""12"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 12) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""12"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" + New String(" "c, 12) + """>" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""12"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf +
        "                <xs:simpleType>" + ControlChars.CrLf +
        "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf +
        "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf +
        "                  </xs:restriction>" + ControlChars.CrLf +
        "                </xs:simpleType>" + ControlChars.CrLf +
        "              </xs:element>" + ControlChars.CrLf +
        "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
        "            </xs:sequence>" + ControlChars.CrLf +
        "          </xs:complexType>" + ControlChars.CrLf +
        "        </xs:element>" + ControlChars.CrLf +
        "      </xs:choice>" + ControlChars.CrLf +
        "    </xs:complexType>" + ControlChars.CrLf +
        "  </xs:element>" + ControlChars.CrLf +
        "</xs:schema>"

    Public AM0001P1Format As Talnefen_AM0001P.AM0001P1

    Public Sub New()
        MyBase.New("Talnefen_AM0001P")
    End Sub

    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal _context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, _context)

    End Sub

    Public Overrides Sub InitializeFormats()
        AM0001P1Format = New Talnefen_AM0001P.AM0001P1(Me.Tables("AM0001P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        MyBase.ReadXmlSchema(New System.IO.StringReader(xmlStr))

        InitializeFormats()
    End Sub

<Global.System.Serializable()> _
    Public Class AM0001P1

        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub New(ByVal table As System.Data.DataTable, ByVal ds As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(table, ds)
        End Sub

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATEINK() As String
            Get
                Return DirectCast(MyBase.Row(0), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(0) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATKENN() As Decimal
            Get
                Return DirectCast(MyBase.Row(1), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(1) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(31), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATNAFN() As String
            Get
                Return DirectCast(MyBase.Row(2), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(2) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(31), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATRANA() As String
            Get
                Return DirectCast(MyBase.Row(3), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(3) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(21), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATHEIM() As String
            Get
                Return DirectCast(MyBase.Row(4), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(4) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(21), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATHEIT() As String
            Get
                Return DirectCast(MyBase.Row(5), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(5) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(3, 0)> _
        Public Property ATPONR() As Decimal
            Get
                Return DirectCast(MyBase.Row(6), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(6) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(2, 0)> _
        Public Property ATFDAG() As Decimal
            Get
                Return DirectCast(MyBase.Row(7), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(7) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(2, 0)> _
        Public Property ATFMAN() As Decimal
            Get
                Return DirectCast(MyBase.Row(8), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(8) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(4, 0)> _
        Public Property ATFART() As Decimal
            Get
                Return DirectCast(MyBase.Row(9), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(9) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATKYN() As String
            Get
                Return DirectCast(MyBase.Row(10), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(10) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATFJSK() As Decimal
            Get
                Return DirectCast(MyBase.Row(11), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(11) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATHJU() As String
            Get
                Return DirectCast(MyBase.Row(12), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(12) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATMAKI() As Decimal
            Get
                Return DirectCast(MyBase.Row(13), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(13) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATUMBM() As Decimal
            Get
                Return DirectCast(MyBase.Row(14), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(14) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(3), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSOKN() As String
            Get
                Return DirectCast(MyBase.Row(15), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(15) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATBANN() As String
            Get
                Return DirectCast(MyBase.Row(16), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(16) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATKEVI() As Decimal
            Get
                Return DirectCast(MyBase.Row(17), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(17) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(31), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATBTIL() As String
            Get
                Return DirectCast(MyBase.Row(18), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(18) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(4), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATAFDR() As String
            Get
                Return DirectCast(MyBase.Row(19), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(19) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(6, 0)> _
        Public Property ATDAGS() As Decimal
            Get
                Return DirectCast(MyBase.Row(20), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(20) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(4), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSVFE() As String
            Get
                Return DirectCast(MyBase.Row(21), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(21) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATREKF() As String
            Get
                Return DirectCast(MyBase.Row(22), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(22) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(2), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATREK2() As String
            Get
                Return DirectCast(MyBase.Row(23), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(23) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(16), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSEMI() As String
            Get
                Return DirectCast(MyBase.Row(24), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(24) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(5, 0)> _
        Public Property ATPOHO() As Decimal
            Get
                Return DirectCast(MyBase.Row(25), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(25) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(3, 0)> _
        Public Property ATPOPO() As Decimal
            Get
                Return DirectCast(MyBase.Row(26), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(26) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(4), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSVF2() As String
            Get
                Return DirectCast(MyBase.Row(27), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(27) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(4), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSVF3() As String
            Get
                Return DirectCast(MyBase.Row(28), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(28) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(3, 0)> _
        Public Property ATAVGR() As Decimal
            Get
                Return DirectCast(MyBase.Row(29), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(29) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(5), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATISAT() As String
            Get
                Return DirectCast(MyBase.Row(30), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(30) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(10), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATVASK() As String
            Get
                Return DirectCast(MyBase.Row(31), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(31) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(6, 0)> _
        Public Property ATDABR() As Decimal
            Get
                Return DirectCast(MyBase.Row(32), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(32) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(12), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATADSE() As String
            Get
                Return DirectCast(MyBase.Row(33), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(33) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(12), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATSILO() As String
            Get
                Return DirectCast(MyBase.Row(34), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(34) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(12), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATL112() As String
            Get
                Return DirectCast(MyBase.Row(35), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(35) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(6, 0)> _
        Public Property ATNYSK() As Decimal
            Get
                Return DirectCast(MyBase.Row(36), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(36) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.VectorLength(1), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ATNYRA() As String
            Get
                Return DirectCast(MyBase.Row(37), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Row(37) = Value
            End Set
        End Property

    <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(6, 0)> _
        Public Property ATKDAG() As Decimal
            Get
                Return DirectCast(MyBase.Row(38), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                MyBase.Row(38) = Value
            End Set
        End Property

        <Global.System.Serializable()> _
        Public Class Key

            Inherits ASNA.DataGate.Client.AdgKeyTable

            Private Shared keyFormat As System.Data.DataTable

            Shared Sub New()
                ' Get the keyFormat
                Dim ds As System.Data.DataSet
                ds = New System.Data.DataSet("AM0001P1_key")
                ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf +
                    "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" + ControlChars.CrLf +
                    "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" + ControlChars.CrLf +
                    "    <xs:complexType>" + ControlChars.CrLf +
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf +
                    "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:format=""AM0001P1"">" + ControlChars.CrLf +
                    "          <xs:complexType>" + ControlChars.CrLf +
                    "            <xs:sequence>" + ControlChars.CrLf +
                    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf +
                    "            </xs:sequence>" + ControlChars.CrLf +
                    "          </xs:complexType>" + ControlChars.CrLf +
                    "        </xs:element>" + ControlChars.CrLf +
                    "      </xs:choice>" + ControlChars.CrLf +
                    "    </xs:complexType>" + ControlChars.CrLf +
                    "  </xs:element>" + ControlChars.CrLf +
                    "</xs:schema>"))
                keyFormat = ds.Tables(0)

            End Sub

            Public Sub New()
                MyBase.New(keyFormat)

            End Sub

        <ASNA.DataGate.Client.Direction(6), ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.FixedDecimal(10, 0)> _
            Public Property ATKENN() As Decimal
                Get
                    Return DirectCast(Me.Row(0), Decimal)
                End Get
                Set(ByVal Value As Decimal)
                    Me.Row(0) = Value
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
