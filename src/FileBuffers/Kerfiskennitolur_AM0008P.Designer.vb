Namespace FileBuffers

<Global.System.Serializable(), Global.System.ComponentModel.ToolboxItem(false)> _
Public Class Kerfiskennitolur_AM0008P
    Inherits ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String
    Shared Sub New()
        xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
"    <xs:complexType>" & vbCrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
"        <xs:element name=""AM0008P1"" msprop:formatID=""tnKwun7s6BcMjIHaoOj/D1BNbXo="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0008P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0008P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0008P1_key&quot; msprop:formatID=&quot;tnKwun7s6BcMjIHaoOj/D1BNbXo=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0008P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTAA&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTMM&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTDD&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTTT&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0008P1"">" & vbCrLf & _
"          <xs:complexType>" & vbCrLf & _
"            <xs:sequence>" & vbCrLf & _
"              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMAUTH"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""1"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""AMTEXT"" msprop:length=""50"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                  "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""50"" />" & vbCrLf & _
"                  </xs:restriction>" & vbCrLf & _
"                </xs:simpleType>" & vbCrLf & _
"              </xs:element>" & vbCrLf & _
"              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTUS"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
"                <xs:simpleType>" & vbCrLf & _
"                  <xs:restriction base=""xs:string"">" & vbCrLf & _
"                    <xs:maxLength value=""10"" />" & vbCrLf & _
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
    End Sub

    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0008P")
    End Sub

    Protected Sub New(e As System.Runtime.Serialization.SerializationInfo, i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)
    End Sub

    Public Overrides Sub InitializeFormats()
        Me.AM0008P1Format = New AM0008P1(MyBase.Tables("AM0008P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        Me.InitializeFormats()
    End Sub

    Public AM0008P1Format As AM0008P1
    <Global.System.Serializable()> Public Class AM0008P1
        Inherits ASNA.DataGate.Client.AdgTable
        Public Sub New(e As System.Data.DataTable, i As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(e, i)
        End Sub

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
        <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)> _
        Public Property AMKENN As Decimal
            Get
                Return DirectCast(Me.Row(0), Decimal)
            End Get
            Set(v As Decimal)
                Me.Row(0) = v
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)> _
        <ASNA.DataGate.Client.VectorLengthAttribute(1)> _
        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMAUTH As String
            Get
                Return DirectCast(Me.Row(1), String)
            End Get
            Set(v As String)
                Me.Row(1) = v
            End Set
        End Property

        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)> _
        <ASNA.DataGate.Client.VectorLengthAttribute(50)> _
        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property AMTEXT As String
            Get
                Return DirectCast(Me.Row(2), String)
            End Get
            Set(v As String)
                Me.Row(2) = v
            End Set
        End Property

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
        <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
        Public Property AMSTDD As Decimal
            Get
                Return DirectCast(Me.Row(3), Decimal)
            End Get
            Set(v As Decimal)
                Me.Row(3) = v
            End Set
        End Property

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
        <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
        Public Property AMSTMM As Decimal
            Get
                Return DirectCast(Me.Row(4), Decimal)
            End Get
            Set(v As Decimal)
                Me.Row(4) = v
            End Set
        End Property

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
        <ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)> _
        Public Property AMSTAA As Decimal
            Get
                Return DirectCast(Me.Row(5), Decimal)
            End Get
            Set(v As Decimal)
                Me.Row(5) = v
            End Set
        End Property

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
        <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)> _
        Public Property AMSTTT As Decimal
            Get
                Return DirectCast(Me.Row(6), Decimal)
            End Get
            Set(v As Decimal)
                Me.Row(6) = v
            End Set
        End Property

        <ASNA.DataGate.Client.DirectionAttribute(6)> _
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)> _
        <ASNA.DataGate.Client.VectorLengthAttribute(10)> _
        Public Property AMSTUS As String
            Get
                Return DirectCast(Me.Row(7), String)
            End Get
            Set(v As String)
                Me.Row(7) = v
            End Set
        End Property

        <Global.System.Serializable()> Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable
            Private Shared keyFormat As System.Data.DataTable
            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0008P1_key")
                Dim xmlTextReader As System.IO.TextReader = New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
"<xs:schema id=""AM0008P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
"  <xs:element name=""AM0008P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
"    <xs:complexType>" & vbCrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
"        <xs:element name=""AM0008P1_key"" msprop:formatID=""tnKwun7s6BcMjIHaoOj/D1BNbXo="" msprop:iFormat=""0"" msprop:format=""AM0008P1"">" & vbCrLf & _
"          <xs:complexType>" & vbCrLf & _
"            <xs:sequence>" & vbCrLf & _
"              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
"            </xs:sequence>" & vbCrLf & _
"          </xs:complexType>" & vbCrLf & _
"        </xs:element>" & vbCrLf & _
"      </xs:choice>" & vbCrLf & _
"    </xs:complexType>" & vbCrLf & _
"  </xs:element>" & vbCrLf & _
"</xs:schema>")
                ds.ReadXmlSchema(xmlTextReader)
                keyFormat = ds.Tables(0)
            End Sub
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMKENN As Decimal
                Get
                    Return DirectCast(Me.Row(0), Decimal)
                End Get
                Set(v As Decimal)
                    Me.Row(0) = v
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMSTAA As Decimal
                Get
                    Return DirectCast(Me.Row(1), Decimal)
                End Get
                Set(v As Decimal)
                    Me.Row(1) = v
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMSTMM As Decimal
                Get
                    Return DirectCast(Me.Row(2), Decimal)
                End Get
                Set(v As Decimal)
                    Me.Row(2) = v
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMSTDD As Decimal
                Get
                    Return DirectCast(Me.Row(3), Decimal)
                End Get
                Set(v As Decimal)
                    Me.Row(3) = v
                End Set
            End Property

            <ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)> _
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.PackedDecimal)> _
            <ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property AMSTTT As Decimal
                Get
                    Return DirectCast(Me.Row(4), Decimal)
                End Get
                Set(v As Decimal)
                    Me.Row(4) = v
                End Set
            End Property
        End Class

    End Class

End Class

End Namespace
