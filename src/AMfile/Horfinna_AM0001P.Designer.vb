Imports System.ComponentModel

Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace AMfile
<System.Serializable(), _
Global.System.ComponentModel.ToolboxItem(False)> _
Public Class Horfinna_AM0001P
    Inherits ASNA.DataGate.Client.AdgDataSet

   Public FormatAM0001P1 As Horfinna_AM0001P.AM0001P1

   Public Sub New()
      MyBase.New("Horfinna_AM0001P")
   End Sub

   Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
       MyBase.New(info, context)
   End Sub

   Public Overrides Sub InitializeFormats() 

       Me.FormatAM0001P1 = New AM0001P1(Me.Tables("AM0001P1"), Me)
   End Sub

    Public Overrides Sub Initialize() 
        Me.ReadXmlSchema( _
    New System.IO.StringReader(xmlStr))
        InitializeFormats () 
    End Sub


    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0001P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf & _
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
        "    <xs:complexType>" & ControlChars.CrLf & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
        "        <xs:element name=""AM0001P1"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM="" msprop:iFormat=""0"" msprop:key=""" & _
        "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
        "&lt;xs:schema id=&quot;AM0001P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
        "  &lt;xs:element name=&quot;AM0001P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
        "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
        "        &lt;xs:element name=&quot;AM0001P1_key&quot; msprop:formatID=&quot;sSdfTJsxY9/4zta39/MOH2EW3bM=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0001P1&quot;&gt;&#xD;&#xA;" & _
        "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
        "              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
        "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
        "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "        &lt;/xs:element&gt;&#xD;&#xA;" & _
        "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
        "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "  &lt;/xs:element&gt;&#xD;&#xA;" & _
        "&lt;/xs:schema&gt;"" msprop:format=""AM0001P1"">" & ControlChars.CrLf & _
        "          <xs:complexType>" & ControlChars.CrLf & _
        "            <xs:sequence>" & ControlChars.CrLf & _
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATHEIT"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATFDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATFMAN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATFART"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATSOKN"" msprop:length=""3"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""   "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""3"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATBANN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATKEVI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATBTIL"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATREKF"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATREK2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""2"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATSEMI"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""16"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATPOHO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATPOPO"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATSVF2"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATSVF3"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATAVGR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATISAT"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""5"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATVASK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""10"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATADSE"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATSILO"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATL112"" msprop:length=""12"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""            "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""12"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATNYSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "              <xs:element name=""ATNYRA"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
        "                <xs:simpleType>" & ControlChars.CrLf & _
        "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
        "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
        "                  </xs:restriction>" & ControlChars.CrLf & _
        "                </xs:simpleType>" & ControlChars.CrLf & _
        "              </xs:element>" & ControlChars.CrLf & _
        "              <xs:element name=""ATKDAG"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
        "            </xs:sequence>" & ControlChars.CrLf & _
        "          </xs:complexType>" & ControlChars.CrLf & _
        "        </xs:element>" & ControlChars.CrLf & _
        "      </xs:choice>" & ControlChars.CrLf & _
        "    </xs:complexType>" & ControlChars.CrLf & _
        "  </xs:element>" & ControlChars.CrLf & _
        "</xs:schema>"


    <Serializable()> _
    Public Class AM0001P1
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub New(ByVal dt As DataTable, ByVal ds As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(dt, ds)
        End Sub

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATEINK() As String
            Get
                Return DirectCast(Me.Row(0), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(0) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(10, 0)> _
        Public Property ATKENN() As Decimal
            Get
                Return DirectCast(Me.Row(1), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(1) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(31)> _
        Public Property ATNAFN() As String
            Get
                Return DirectCast(Me.Row(2), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(2) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(31)> _
        Public Property ATRANA() As String
            Get
                Return DirectCast(Me.Row(3), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(3) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(21)> _
        Public Property ATHEIM() As String
            Get
                Return DirectCast(Me.Row(4), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(4) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(21)> _
        Public Property ATHEIT() As String
            Get
                Return DirectCast(Me.Row(5), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(5) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(3, 0)> _
        Public Property ATPONR() As Decimal
            Get
                Return DirectCast(Me.Row(6), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(6) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(2, 0)> _
        Public Property ATFDAG() As Decimal
            Get
                Return DirectCast(Me.Row(7), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(7) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(2, 0)> _
        Public Property ATFMAN() As Decimal
            Get
                Return DirectCast(Me.Row(8), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(8) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(4, 0)> _
        Public Property ATFART() As Decimal
            Get
                Return DirectCast(Me.Row(9), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(9) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATKYN() As String
            Get
                Return DirectCast(Me.Row(10), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(10) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(10, 0)> _
        Public Property ATFJSK() As Decimal
            Get
                Return DirectCast(Me.Row(11), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(11) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATHJU() As String
            Get
                Return DirectCast(Me.Row(12), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(12) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(10, 0)> _
        Public Property ATMAKI() As Decimal
            Get
                Return DirectCast(Me.Row(13), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(13) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(10, 0)> _
        Public Property ATUMBM() As Decimal
            Get
                Return DirectCast(Me.Row(14), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(14) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(3)> _
        Public Property ATSOKN() As String
            Get
                Return DirectCast(Me.Row(15), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(15) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATBANN() As String
            Get
                Return DirectCast(Me.Row(16), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(16) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(10, 0)> _
        Public Property ATKEVI() As Decimal
            Get
                Return DirectCast(Me.Row(17), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(17) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(31)> _
        Public Property ATBTIL() As String
            Get
                Return DirectCast(Me.Row(18), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(18) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(4)> _
        Public Property ATAFDR() As String
            Get
                Return DirectCast(Me.Row(19), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(19) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(6, 0)> _
        Public Property ATDAGS() As Decimal
            Get
                Return DirectCast(Me.Row(20), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(20) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(4)> _
        Public Property ATSVFE() As String
            Get
                Return DirectCast(Me.Row(21), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(21) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATREKF() As String
            Get
                Return DirectCast(Me.Row(22), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(22) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(2)> _
        Public Property ATREK2() As String
            Get
                Return DirectCast(Me.Row(23), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(23) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(16)> _
        Public Property ATSEMI() As String
            Get
                Return DirectCast(Me.Row(24), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(24) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(5, 0)> _
        Public Property ATPOHO() As Decimal
            Get
                Return DirectCast(Me.Row(25), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(25) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(3, 0)> _
        Public Property ATPOPO() As Decimal
            Get
                Return DirectCast(Me.Row(26), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(26) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(4)> _
        Public Property ATSVF2() As String
            Get
                Return DirectCast(Me.Row(27), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(27) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(4)> _
        Public Property ATSVF3() As String
            Get
                Return DirectCast(Me.Row(28), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(28) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(3, 0)> _
        Public Property ATAVGR() As Decimal
            Get
                Return DirectCast(Me.Row(29), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(29) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(5)> _
        Public Property ATISAT() As String
            Get
                Return DirectCast(Me.Row(30), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(30) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(10)> _
        Public Property ATVASK() As String
            Get
                Return DirectCast(Me.Row(31), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(31) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(6, 0)> _
        Public Property ATDABR() As Decimal
            Get
                Return DirectCast(Me.Row(32), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(32) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(12)> _
        Public Property ATADSE() As String
            Get
                Return DirectCast(Me.Row(33), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(33) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(12)> _
        Public Property ATSILO() As String
            Get
                Return DirectCast(Me.Row(34), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(34) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(12)> _
        Public Property ATL112() As String
            Get
                Return DirectCast(Me.Row(35), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(35) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(6, 0)> _
        Public Property ATNYSK() As Decimal
            Get
                Return DirectCast(Me.Row(36), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(36) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(1)> _
        <VectorLength(1)> _
        Public Property ATNYRA() As String
            Get
                Return DirectCast(Me.Row(37), String)
            End Get
            Set(ByVal Value As String)
                Me.Row(37) = Value
            End Set
        End Property

        <Direction(6)> _
        <FieldType(2)> _
        <FixedDecimal(6, 0)> _
        Public Property ATKDAG() As Decimal
            Get
                Return DirectCast(Me.Row(38), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Row(38) = Value
            End Set
        End Property

        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            Private Shared keyFormat As System.Data.DataTable = FormatSchema()

            Private Shared Function FormatSchema() As System.Data.DataTable
                Dim ds As New DataSet("AM0001P1_key")
                ds.ReadXmlSchema( _
                    New System.IO.StringReader( _
                        "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
                        "<xs:schema id=""AM0001P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/" & _
                            "XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop" & _
                            "=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf & _
                        "  <xs:element name=""AM0001P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocal" & _
                            "e=""true"">" & ControlChars.CrLf & _
                        "    <xs:complexType>" & ControlChars.CrLf & _
                        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
                        "        <xs:element name=""AM0001P1_key"" msprop:formatID=""sSdfTJsxY9/4zta39/MOH2EW3bM=""" & _
                            " msprop:iFormat=""0"" msprop:format=""AM0001P1"">" & ControlChars.CrLf & _
                        "          <xs:complexType>" & ControlChars.CrLf & _
                        "            <xs:sequence>" & ControlChars.CrLf & _
                        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:directio" & _
                            "n=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" " & _
                            "type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
                        "            </xs:sequence>" & ControlChars.CrLf & _
                        "          </xs:complexType>" & ControlChars.CrLf & _
                        "        </xs:element>" & ControlChars.CrLf & _
                        "      </xs:choice>" & ControlChars.CrLf & _
                        "    </xs:complexType>" & ControlChars.CrLf & _
                        "  </xs:element>" & ControlChars.CrLf & _
                        "</xs:schema>"))

                Dim keyTable As DataTable = ds.Tables(0)
                Return keyTable
            End Function

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FixedDecimal(10, 0)> _
            <FieldType(2)> _
            <Direction(6)> _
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
