Option Explicit On
Option Strict On

Namespace HostIntegration.DataBaseAccess

<System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Utangards_AM0040P
    Inherits ASNA.DataGate.Client.AdgDataSet
    Public Shared ReadOnly xmlStr As String = _
        "<?xml version=""1.0"" encoding=""utf-16""?>" + vbCrLf + _
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0040P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0040P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0040P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" + vbCrLf + _
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" + vbCrLf + _
        "    <xs:complexType>" + vbCrLf + _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + vbCrLf + _
        "        <xs:element name=""AM0040P1"" msprop:formatID=""GovoZ25P+gJhijPjyGGP/8/GSu4="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0040P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0040P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0040P1_key&quot; msprop:formatID=&quot;GovoZ25P+gJhijPjyGGP/8/GSu4=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0040P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0040P1"">" + vbCrLf + _
        "          <xs:complexType>" + vbCrLf + _
        "            <xs:sequence>" + vbCrLf + _
        "              <xs:element name=""ATEIN2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""2"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATNANR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" + vbCrLf + _
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + vbCrLf + _
        "              <xs:element name=""ATSVSK"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""4"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATSVPO"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""4"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" + vbCrLf + _
        "              <xs:element name=""ATPOST"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""21"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""31"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""1"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""31"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATUMBM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + vbCrLf + _
        "              <xs:element name=""ATBREY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""8"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATDANY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""8"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATRFAN"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""2"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""1"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATATH1"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""21"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "              <xs:element name=""ATATH2"" msprop:length=""16"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                "">" + vbCrLf + _
        "                <xs:simpleType>" + vbCrLf + _
        "                  <xs:restriction base=""xs:string"">" + vbCrLf + _
        "                    <xs:maxLength value=""16"" />" + vbCrLf + _
        "                  </xs:restriction>" + vbCrLf + _
        "                </xs:simpleType>" + vbCrLf + _
        "              </xs:element>" + vbCrLf + _
        "            </xs:sequence>" + vbCrLf + _
        "          </xs:complexType>" + vbCrLf + _
        "        </xs:element>" + vbCrLf + _
        "      </xs:choice>" + vbCrLf + _
        "    </xs:complexType>" + vbCrLf + _
        "  </xs:element>" + vbCrLf + _
        "</xs:schema>"
    Public AM0040P1Format As Utangards_AM0040P.AM0040P1
    Public Sub New()
        MyBase.New("Utangards_AM0040P")
    End Sub

    ''' <summary>
    ''' For serialization. Called during deserializing.
    ''' </summary>
    Protected Sub New(ByVal info As _
     System.Runtime.Serialization.SerializationInfo, _
     ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
    Public Overrides Sub InitializeFormats()
        Me.AM0040P1Format = New Utangards_AM0040P.AM0040P1(Me.Tables("AM0040P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Dim reader As IO.TextReader = New IO.StringReader(xmlStr)
        Me.ReadXmlSchema(reader)
        Me.InitializeFormats()
    End Sub
    <System.Serializable()> _
    Public Class AM0040P1
        Inherits ASNA.DataGate.Client.AdgTable
        Public Sub New(ByVal dTable As System.Data.DataTable, ByVal dataSet As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(dTable, dataSet)
        End Sub
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(2)> _
        Public Property ATEIN2() As String
            Get
                Return DirectCast(Row(0), String)
            End Get
            Set(ByVal value As String)
                Row(0) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.FixedDecimal), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.FixedDecimal(8, 0)> _
        Public Property ATNANR() As Decimal
            Get
                Return DirectCast(Row(1), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(1) = value
            End Set
        End Property
        <ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.FixedDecimal), _
            ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATKENN() As Decimal
            Get
                Return DirectCast(Row(2), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(2) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(4)> _
        Public Property ATSVSK() As String
            Get
                Return DirectCast(Row(3), String)
            End Get
            Set(ByVal value As String)
                Row(3) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(4)> _
        Public Property ATSVPO() As String
            Get
                Return DirectCast(Row(4), String)
            End Get
            Set(ByVal value As String)
                Row(4) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.FixedDecimal), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.FixedDecimal(3, 0)> _
        Public Property ATPONR() As Decimal
            Get
                Return DirectCast(Row(5), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(5) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(21)> _
        Public Property ATPOST() As String
            Get
                Return DirectCast(Row(6), String)
            End Get
            Set(ByVal value As String)
                Row(6) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(31)> _
        Public Property ATNAFN() As String
            Get
                Return DirectCast(Row(7), String)
            End Get
            Set(ByVal value As String)
                Row(7) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(1)> _
        Public Property ATEINK() As String
            Get
                Return DirectCast(Row(8), String)
            End Get
            Set(ByVal value As String)
                Row(8) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(31)> _
        Public Property ATRANA() As String
            Get
                Return DirectCast(Row(9), String)
            End Get
            Set(ByVal value As String)
                Row(9) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.FixedDecimal), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.FixedDecimal(10, 0)> _
        Public Property ATUMBM() As Decimal
            Get
                Return DirectCast(Row(10), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(10) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(8)> _
        Public Property ATBREY() As String
            Get
                Return DirectCast(Row(11), String)
            End Get
            Set(ByVal value As String)
                Row(11) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(8)> _
        Public Property ATDANY() As String
            Get
                Return DirectCast(Row(12), String)
            End Get
            Set(ByVal value As String)
                Row(12) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(2)> _
        Public Property ATRFAN() As String
            Get
                Return DirectCast(Row(13), String)
            End Get
            Set(ByVal value As String)
                Row(13) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(1)> _
        Public Property ATKYN() As String
            Get
                Return DirectCast(Row(14), String)
            End Get
            Set(ByVal value As String)
                Row(14) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(21)> _
        Public Property ATATH1() As String
            Get
                Return DirectCast(Row(15), String)
            End Get
            Set(ByVal value As String)
                Row(15) = value
            End Set
        End Property
        <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char), _
            ASNA.DataGate.Client.Direction(6), _
            ASNA.DataGate.Client.VectorLength(16)> _
        Public Property ATATH2() As String
            Get
                Return DirectCast(Row(16), String)
            End Get
            Set(ByVal value As String)
                Row(16) = value
            End Set
        End Property
        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable
            Private Shared keyFormat As System.Data.DataTable
            Shared Sub New()
                Dim xmlDS As System.Data.DataSet, xmlReader As IO.TextReader
                xmlDS = New System.Data.DataSet("AM0040P1_key")
                xmlReader = New IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" + vbCrLf + _
                    "<xs:schema id=""AM0040P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" + vbCrLf + _
                           "  <xs:element name=""AM0040P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" + vbCrLf + _
                           "    <xs:complexType>" + vbCrLf + _
                           "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + vbCrLf + _
                           "        <xs:element name=""AM0040P1_key"" msprop:formatID=""GovoZ25P+gJhijPjyGGP/8/GSu4="" msprop:iFormat=""0"" msprop:format=""AM0040P1"">" + vbCrLf + _
                           "          <xs:complexType>" + vbCrLf + _
                           "            <xs:sequence>" + vbCrLf + _
                           "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" + vbCrLf + _
                           "            </xs:sequence>" + vbCrLf + _
                           "          </xs:complexType>" + vbCrLf + _
                           "        </xs:element>" + vbCrLf + _
                           "      </xs:choice>" + vbCrLf + _
                           "    </xs:complexType>" + vbCrLf + _
                           "  </xs:element>" + vbCrLf + _
                           "</xs:schema>")
                xmlDS.ReadXmlSchema(xmlReader)
                keyFormat = xmlDS.Tables(0)
            End Sub
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub
            <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.FixedDecimal), _
              ASNA.DataGate.Client.Direction(6), _
              ASNA.DataGate.Client.FixedDecimal(10, 0)> _
            Public Property ATKENN() As Decimal
                Get
                    Return DirectCast(Row(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Row(0) = value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
