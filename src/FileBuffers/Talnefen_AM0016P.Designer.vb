Imports ASNA.DataGate.Client

Namespace FileBuffers
<System.Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Talnefen_AM0016P
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
"    <xs:complexType>" & vbCrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
"        <xs:element name=""AM0016P1"" msprop:formatID=""tl9q34q9IMVWFZ03GkDmCKgIywY="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0016P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0016P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0016P1_key&quot; msprop:formatID=&quot;tl9q34q9IMVWFZ03GkDmCKgIywY=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0016P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTAA&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTMM&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTDD&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTTT&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0016P1"">" & vbCrLf & _
"          <xs:complexType>" & vbCrLf & _
"            <xs:sequence>" & vbCrLf & _
"              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ALTEXT"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""30"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""ALSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ALSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ALSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ALSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""ALSTUS"" msprop:length=""20"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                    "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""20"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"            </xs:sequence>" & vbCrLf & _
"          </xs:complexType>" & vbCrLf & _
"        </xs:element>" & vbCrLf & _
"      </xs:choice>" & vbCrLf & _
"    </xs:complexType>" & vbCrLf & _
"  </xs:element>" & vbCrLf & _
"</xs:schema>"

    Public Sub New()
        MyBase.New("Talnefen_AM0016P")
    End Sub

    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        AM0016P1Format = New AM0016P1(Me.Tables("AM0016P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    Public AM0016P1Format As AM0016P1

    <System.Serializable()> _
    Public Class AM0016P1
        Inherits ASNA.DataGate.Client.AdgTable

        Sub New(ByVal e As System.Data.DataTable, ByVal i As ASNA.DataGate.Client.AdgDataSet)
            MyBase.new(e, i)
        End Sub

        <FixedDecimalAttribute(10, 0)> _
        <Direction(6)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Overloads Property ALKENN() As Decimal
            Get
                Return CDec(row(0))
            End Get
            Set(ByVal nv As Decimal)
                row(0) = nv
            End Set
        End Property

        <Direction(6)> _
        <VectorLengthAttribute(30)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Overloads Property ALTEXT() As String
            Get
                Return CStr(row(1))
            End Get
            Set(ByVal nv As String)
                row(1) = nv
            End Set
        End Property

        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        <Direction(6)> _
        <FixedDecimalAttribute(2, 0)> _
        Public Overloads Property ALSTDD() As Decimal
            Get
                Return CDec(row(2))
            End Get
            Set(ByVal nv As Decimal)
                row(2) = nv
            End Set
        End Property

        <Direction(6)> _
        <FixedDecimalAttribute(2, 0)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Overloads Property ALSTMM() As Decimal
            Get
                Return CDec(row(3))
            End Get
            Set(ByVal nv As Decimal)
                row(3) = nv
            End Set
        End Property

        <FixedDecimalAttribute(4, 0)> _
        <Direction(6)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Overloads Property ALSTAA() As Decimal
            Get
                Return CDec(row(4))
            End Get
            Set(ByVal nv As Decimal)
                row(4) = nv
            End Set
        End Property

        <Direction(6)> _
        <FixedDecimalAttribute(6, 0)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Overloads Property ALSTTT() As Decimal
            Get
                Return CDec(row(5))
            End Get
            Set(ByVal nv As Decimal)
                row(5) = nv
            End Set
        End Property

        <Direction(6)> _
        <VectorLengthAttribute(20)> _
        <FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
        Public Overloads Property ALSTUS() As String
            Get
                Return CStr(row(6))
            End Get
            Set(ByVal nv As String)
                row(6) = nv
            End Set
        End Property

        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FixedDecimalAttribute(10, 0)> _
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <Direction(6)> _
            Public Overloads Property ALKENN() As Decimal
                Get
                    Return CDec(row(0))
                End Get
                Set(ByVal nv As Decimal)
                    row(0) = nv
                End Set
            End Property

            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <FixedDecimalAttribute(4, 0)> _
            <Direction(6)> _
            Public Overloads Property ALSTAA() As Decimal
                Get
                    Return CDec(row(1))
                End Get
                Set(ByVal nv As Decimal)
                    row(1) = nv
                End Set
            End Property

            <FixedDecimalAttribute(2, 0)> _
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <Direction(6)> _
            Public Overloads Property ALSTMM() As Decimal
                Get
                    Return CDec(row(2))
                End Get
                Set(ByVal nv As Decimal)
                    row(2) = nv
                End Set
            End Property

            <FixedDecimalAttribute(2, 0)> _
            <Direction(6)> _
            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Overloads Property ALSTDD() As Decimal
                Get
                    Return CDec(row(3))
                End Get
                Set(ByVal nv As Decimal)
                    row(3) = nv
                End Set
            End Property

            <FieldType(ASNA.DataGate.Common.DataTypes.Packed)> _
            <FixedDecimalAttribute(6, 0)> _
            <Direction(6)> _
            Public Overloads Property ALSTTT() As Decimal
                Get
                    Return CDec(row(4))
                End Get
                Set(ByVal nv As Decimal)
                    row(4) = nv
                End Set
            End Property

            Private Shared keyFormat As System.Data.DataTable

            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0016P1_key")
                ds.ReadXmlSchema _
                (New System.IO.StringReader _
                    ("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                     "<xs:schema id=""AM0016P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                     "  <xs:element name=""AM0016P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                     "    <xs:complexType>" & vbCrLf & _
                     "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                     "        <xs:element name=""AM0016P1_key"" msprop:formatID=""tl9q34q9IMVWFZ03GkDmCKgIywY="" msprop:iFormat=""0"" msprop:format=""AM0016P1"">" & vbCrLf & _
                     "          <xs:complexType>" & vbCrLf & _
                     "            <xs:sequence>" & vbCrLf & _
                     "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "              <xs:element name=""ALSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "              <xs:element name=""ALSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "              <xs:element name=""ALSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "              <xs:element name=""ALSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                     "            </xs:sequence>" & vbCrLf & _
                     "          </xs:complexType>" & vbCrLf & _
                     "        </xs:element>" & vbCrLf & _
                     "      </xs:choice>" & vbCrLf & _
                     "    </xs:complexType>" & vbCrLf & _
                     "  </xs:element>" & vbCrLf & _
                     "</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub

        End Class ' class Key

    End Class ' class AM0016P1

End Class ' class Talnefen_AM0016P

End Namespace
