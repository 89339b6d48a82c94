Option Strict Off
Option Explicit On

Namespace FileBuffers
<Serializable()> _
<System.ComponentModel.ToolboxItem(False)> _
Public Class Utangards_AM0041L
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = _
      "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
      "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0041L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0041L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0041L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf & _
      "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
      "    <xs:complexType>" & ControlChars.CrLf & _
      "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
      "        <xs:element name=""AM0040P1"" msprop:formatID=""GovoZ25P+gJhijPjyGGP/8/GSu4="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0040P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0040P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0040P1_key&quot; msprop:formatID=&quot;GovoZ25P+gJhijPjyGGP/8/GSu4=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0040P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATRANA&quot; msprop:length=&quot;31&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                               &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;31&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0040P1"">" & ControlChars.CrLf & _
      "          <xs:complexType>" & ControlChars.CrLf & _
      "            <xs:sequence>" & ControlChars.CrLf & _
      "              <xs:element name=""ATEIN2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""2"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATNANR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
      "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
      "              <xs:element name=""ATSVSK"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATSVPO"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
      "              <xs:element name=""ATPOST"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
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
      "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
      "              <xs:element name=""ATBREY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""8"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATDANY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""8"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATRFAN"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""2"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATATH1"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
      "                  </xs:restriction>" & ControlChars.CrLf & _
      "                </xs:simpleType>" & ControlChars.CrLf & _
      "              </xs:element>" & ControlChars.CrLf & _
      "              <xs:element name=""ATATH2"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" & ControlChars.CrLf & _
      "                <xs:simpleType>" & ControlChars.CrLf & _
      "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
      "                    <xs:maxLength value=""16"" />" & ControlChars.CrLf & _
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

    Public formatAM0040P1 As AM0040P1
    Public Sub New()
        MyBase.New("Utangards_AM0041L")
    End Sub

    Protected Sub New( _
      ByVal info As System.Runtime.Serialization.SerializationInfo, _
      ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        formatAM0040P1 = New AM0040P1(Tables("AM0040P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <Serializable()> _
    Public Class AM0040P1
        Inherits ASNA.DataGate.Client.AdgTable

        Public Sub new(ByVal table As DataTable, ByVal dSet As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(table, dSet)
        End Sub

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(2)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATEIN2() As String
            Get
                Return CType(Me.Row(0),String)
            End Get
            Set
                Me.Row(0) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.FixedDecimal(8, 0)> _
        <ASNA.DataGate.Client.FieldType(CType(2, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATNANR() As Decimal
            Get
                Return CType(Me.Row(1),Decimal)
            End Get
            Set
                Me.Row(1) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        <ASNA.DataGate.Client.FieldType(CType(2, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATKENN() As Decimal
            Get
                Return CType(Me.Row(2),Decimal)
            End Get
            Set
                Me.Row(2) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(4)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATSVSK() As String
            Get
                Return CType(Me.Row(3),String)
            End Get
            Set
                Me.Row(3) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(4)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATSVPO() As String
            Get
                Return CType(Me.Row(4),String)
            End Get
            Set
                Me.Row(4) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.FixedDecimal(3, 0)> _
        <ASNA.DataGate.Client.FieldType(CType(2, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATPONR() As Decimal
            Get
                Return CType(Me.Row(5),Decimal)
            End Get
            Set
                Me.Row(5) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(21)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATPOST() As String
            Get
                Return CType(Me.Row(6),String)
            End Get
            Set
                Me.Row(6) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(31)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATNAFN() As String
            Get
                Return CType(Me.Row(7),String)
            End Get
            Set
                Me.Row(7) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(1)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATEINK() As String
            Get
                Return CType(Me.Row(8),String)
            End Get
            Set
                Me.Row(8) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(31)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATRANA() As String
            Get
                Return CType(Me.Row(9),String)
            End Get
            Set
                Me.Row(9) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        <ASNA.DataGate.Client.FieldType(CType(2, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATUMBM() As Decimal
            Get
                Return CType(Me.Row(10),Decimal)
            End Get
            Set
                Me.Row(10) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(8)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATBREY() As String
            Get
                Return CType(Me.Row(11),String)
            End Get
            Set
                Me.Row(11) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(8)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATDANY() As String
            Get
                Return CType(Me.Row(12),String)
            End Get
            Set
                Me.Row(12) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(2)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATRFAN() As String
            Get
                Return CType(Me.Row(13),String)
            End Get
            Set
                Me.Row(13) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(1)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATKYN() As String
            Get
                Return CType(Me.Row(14),String)
            End Get
            Set
                Me.Row(14) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(21)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATATH1() As String
            Get
                Return CType(Me.Row(15),String)
            End Get
            Set
                Me.Row(15) = value
            End Set
        End Property

        <ASNA.DataGate.Client.Direction(6)> _
        <ASNA.DataGate.Client.VectorLength(16)> _
        <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
        Public Property ATATH2() As String
            Get
                Return CType(Me.Row(16),String)
            End Get
            Set
                Me.Row(16) = value
            End Set
        End Property

        <Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable
            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim keyDSet As DataSet = New DataSet("AM0040P1_key")
                keyDSet.ReadXmlSchema(New System.IO.StringReader( _
                  "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
                  "<xs:schema id=""AM0040P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ControlChars.CrLf & _
                  "  <xs:element name=""AM0040P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & ControlChars.CrLf & _
                  "    <xs:complexType>" & ControlChars.CrLf & _
                  "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
                  "        <xs:element name=""AM0040P1_key"" msprop:formatID=""GovoZ25P+gJhijPjyGGP/8/GSu4="" msprop:iFormat=""0"" msprop:format=""AM0040P1"">" & ControlChars.CrLf & _
                  "          <xs:complexType>" & ControlChars.CrLf & _
                  "            <xs:sequence>" & ControlChars.CrLf & _
                  "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
                  "                <xs:simpleType>" & ControlChars.CrLf & _
                  "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
                  "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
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
            <ASNA.DataGate.Client.VectorLength(31)> _
            <ASNA.DataGate.Client.FieldType(CType(1, ASNA.DataGate.Common.DataTypes))> _
            Public Property ATRANA() As String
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
