Option Strict Off
Option Explicit On

Namespace FileBuffers
<Serializable()> _
<System.ComponentModel.ToolboxItem(False)> _
Public Class Utangards_AM0004P
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = _
      "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
      "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf & _
      "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
      "    <xs:complexType>" & ControlChars.CrLf & _
      "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
      "        <xs:element name=""AM0004P1"" msprop:formatID=""yNioNCcPWM+M8Dv32QtPzDD32Vc="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0004P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0004P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0004P1_key&quot; msprop:formatID=&quot;yNioNCcPWM+M8Dv32QtPzDD32Vc=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0004P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ASSVNR&quot; msprop:length=&quot;4&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;    &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;4&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0004P1"">" & ControlChars.CrLf & _
      "          <xs:complexType>" & ControlChars.CrLf & _
      "            <xs:sequence>" & ControlChars.CrLf & _
      "              <xs:element name=""ASSVNR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ASSVFE"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""30"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ASSVTG"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""30"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "            </xs:sequence>" & ControlChars.CrLf & _
      "          </xs:complexType>" & ControlChars.CrLf & _
      "        </xs:element>" & ControlChars.CrLf & _
      "      </xs:choice>" & ControlChars.CrLf & _
      "    </xs:complexType>" & ControlChars.CrLf & _
      "  </xs:element>" & ControlChars.CrLf & _
      "</xs:schema>"

    Public formatAM0004P1 As AM0004P1
    Public Sub New()
        MyBase.New("Utangards_AM0004P")
    End Sub

    Protected Sub New( _
      ByVal info As System.Runtime.Serialization.SerializationInfo, _
      ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        formatAM0004P1 = New AM0004P1(Tables("AM0004P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <Serializable()> _
    Public Class AM0004P1
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub new(ByVal table As DataTable, ByVal dSet As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(table, dSet)
        End Sub

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(4)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ASSVNR() As String
            Get
                Return CType(Me.Row(0),String)
            End Get
            Set
                Me.Row(0) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(30)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ASSVFE() As String
            Get
                Return CType(Me.Row(1),String)
            End Get
            Set
                Me.Row(1) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(30)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ASSVTG() As String
            Get
                Return CType(Me.Row(2),String)
            End Get
            Set
                Me.Row(2) = value
            End Set
        End Property

        <Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable
            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim keyDSet As DataSet = New DataSet("AM0004P1_key")
                keyDSet.ReadXmlSchema(New System.IO.StringReader( _
                  "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
                  "<xs:schema id=""AM0004P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf & _
                  "  <xs:element name=""AM0004P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ControlChars.CrLf & _
                  "    <xs:complexType>" & ControlChars.CrLf & _
                  "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
                  "        <xs:element name=""AM0004P1_key"" msprop:formatID=""yNioNCcPWM+M8Dv32QtPzDD32Vc="" msprop:iFormat=""0"" msprop:format=""AM0004P1"">" & ControlChars.CrLf & _
                  "          <xs:complexType>" & ControlChars.CrLf & _
                  "            <xs:sequence>" & ControlChars.CrLf & _
                  "              <xs:element name=""ASSVNR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
                  "                <xs:simpleType>" & ControlChars.CrLf & _
                  "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
                  "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
                  "                  </xs:restriction>" & ControlChars.CrLf & _
                  "                </xs:simpleType>" & ControlChars.CrLf & _
                  "              </xs:element>" & ControlChars.CrLf & _
                  "            </xs:sequence>" & ControlChars.CrLf & _
                  "          </xs:complexType>" & ControlChars.CrLf & _
                  "        </xs:element>" & ControlChars.CrLf & _
                  "      </xs:choice>" & ControlChars.CrLf & _
                  "    </xs:complexType>" & ControlChars.CrLf & _
                  "  </xs:element>" & ControlChars.CrLf & _
                  "</xs:schema>"))
                keyFormat = keyDSet.Tables(0)
            End Sub

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <ASNA.DataGate.Client.Direction(6)> _
            <ASNA.DataGate.Client.VectorLength(4)> _
            <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
            Public Property ASSVNR() As String
                Get
                    Return CType(Me.Row(0),String)
                End Get
                Set
                    Me.Row(0) = value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
