Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
<Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_AM0018P
    Inherits AdgDataSet

    Public AM0018P1Format As AM0018P1

    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0018P")
    End Sub
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        Me.AM0018P1Format = New AM0018P1(Me.Tables("AM0018P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        Me.InitializeFormats()
    End Sub

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf + "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" + ControlChars.CrLf + "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" + ControlChars.CrLf + "    <xs:complexType>" + ControlChars.CrLf + "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf + "        <xs:element name=""AM0018P1"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0018P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0018P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0018P1_key&quot; msprop:formatID=&quot;twzClu2rwCO82yAfqO61AukEZcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0018P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMARTAL&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMDAGS&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;8&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMTIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0018P1"">" + ControlChars.CrLf + "          <xs:complexType>" + ControlChars.CrLf + "            <xs:sequence>" + ControlChars.CrLf + "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMDAGSC"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" + ControlChars.CrLf + "                <xs:simpleType>" + ControlChars.CrLf + "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf + "                    <xs:maxLength value=""10"" />" + ControlChars.CrLf + "                  </xs:restriction>" + ControlChars.CrLf + "                </xs:simpleType>" + ControlChars.CrLf + "              </xs:element>" + ControlChars.CrLf + "              <xs:element name=""AMFJOLDI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""7"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMSKRA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" + ControlChars.CrLf + "                <xs:simpleType>" + ControlChars.CrLf + "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf + "                    <xs:maxLength value=""10"" />" + ControlChars.CrLf + "                  </xs:restriction>" + ControlChars.CrLf + "                </xs:simpleType>" + ControlChars.CrLf + "              </xs:element>" + ControlChars.CrLf + "            </xs:sequence>" + ControlChars.CrLf + "          </xs:complexType>" + ControlChars.CrLf + "        </xs:element>" + ControlChars.CrLf + "      </xs:choice>" + ControlChars.CrLf + "    </xs:complexType>" + ControlChars.CrLf + "  </xs:element>" + ControlChars.CrLf + "</xs:schema>"

    <Serializable()> _
    Public Class AM0018P1
        Inherits AdgTable
        Public Sub New(ByVal dt As DataTable, ByVal ds As AdgDataSet)
            MyBase.New(dt, ds)
        End Sub

        <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(4, 0)> _
         Public Property AMARTAL() As Decimal
            Get
                Return CType(Me.Row(0), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me.Row(0) = value
            End Set
        End Property

        <FixedDecimal(8, 0), FieldType(DataTypes.Packed), Direction(6)> _
         Public Property AMDAGS() As Decimal
            Get
                Return CType(Me.Row(1), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me.Row(1) = value
            End Set
        End Property

        <FixedDecimal(6, 0), FieldType(DataTypes.Packed), Direction(6)> _
         Public Property AMTIMI() As Decimal
            Get
                Return CType(Me.Row(2), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me.Row(2) = value
            End Set
        End Property

        <VectorLength(10), FieldType(DataTypes.Char), Direction(6)> _
         Public Property AMDAGSC() As String
            Get
                Return CType(Me.Row(3), String)
            End Get
            Set(ByVal value As String)
                Me.Row(3) = value
            End Set
        End Property

        <FixedDecimal(7, 0), FieldType(DataTypes.Packed), Direction(6)> _
         Public Property AMFJOLDI() As Decimal
            Get
                Return CType(Me.Row(4), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me.Row(4) = value
            End Set
        End Property

        <VectorLength(10), FieldType(DataTypes.Char), Direction(6)> _
         Public Property AMSKRA() As String
            Get
                Return CType(Me.Row(5), String)
            End Get
            Set(ByVal value As String)
                Me.Row(5) = value
            End Set
        End Property

        <Serializable()> _
        Public Class Key
            Inherits AdgKeyTable

            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim keyds As New DataSet("AM0018P1_key")
                keyds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf + "<xs:schema id=""AM0018P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" + ControlChars.CrLf + "  <xs:element name=""AM0018P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" + ControlChars.CrLf + "    <xs:complexType>" + ControlChars.CrLf + "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf + "        <xs:element name=""AM0018P1_key"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:format=""AM0018P1"">" + ControlChars.CrLf + "          <xs:complexType>" + ControlChars.CrLf + "            <xs:sequence>" + ControlChars.CrLf + "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" + ControlChars.CrLf + "            </xs:sequence>" + ControlChars.CrLf + "          </xs:complexType>" + ControlChars.CrLf + "        </xs:element>" + ControlChars.CrLf + "      </xs:choice>" + ControlChars.CrLf + "    </xs:complexType>" + ControlChars.CrLf + "  </xs:element>" + ControlChars.CrLf + "</xs:schema>"))
                    keyFormat = keyds.Tables(0)
            End Sub
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FixedDecimal(4, 0), FieldType(DataTypes.Packed), Direction(6)> _
            Public Property AMARTAL() As Decimal
                Get
                    Return CType(Me.Row(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(0) = value
                End Set
            End Property

            <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(8, 0)> _
             Public Property AMDAGS() As Decimal
                Get
                    Return CType(Me.Row(1), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(1) = value
                End Set
            End Property

            <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(6, 0)> _
             Public Property AMTIMI() As Decimal
                Get
                    Return CType(Me.Row(2), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(2) = value
                End Set
            End Property

        End Class   'Key
    End Class   'Format
End Class   'DataSet

End Namespace
