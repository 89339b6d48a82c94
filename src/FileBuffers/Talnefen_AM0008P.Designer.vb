Namespace FileBuffers

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(false)>  _
Public Class Talnefen_AM0008P
    Inherits Global.ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0008P1"" msprop:formatID=""tnKwun7s6BcMjIHaoOj/D1BNbXo="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0008P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0008P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0008P1_key&quot; msprop:formatID=&quot;tnKwun7s6BcMjIHaoOj/D1BNbXo=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0008P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTAA&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTMM&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTDD&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTTT&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0008P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMAUTH"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""AMTEXT"" msprop:length=""50"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""50"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTUS"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""10"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"
    Public AM0008P1Format As AM0008P1

    Public Sub New()
        MyBase.New("Talnefen_AM0008P")

    End Sub

    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)


    End Sub
    Public Overrides Sub InitializeFormats()

        AM0008P1Format = New AM0008P1(Tables("AM0008P1"), Me)


    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <global.System.Serializable()> Public Class AM0008P1
        Inherits Global.ASNA.DataGate.Client.AdgTable


        Public Sub New(ByVal e As Global.System.Data.DataTable, ByVal i As Global.ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(e, i)
        End Sub


        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Property AMKENN() As Decimal
            Get
                Return CType(Row(0), Decimal)
            End Get

            Set(ByVal value As Decimal)
                Row(0) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(1), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property AMAUTH() As String
            Get
                Return CType(Row(1), String)
            End Get

            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(50), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property AMTEXT() As String
            Get
                Return CType(Row(2), String)
            End Get

            Set(ByVal value As String)
                Row(2) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Property AMSTDD() As Decimal
            Get
                Return CType(Row(3), Decimal)
            End Get

            Set(ByVal value As Decimal)
                Row(3) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Property AMSTMM() As Decimal
            Get
                Return CType(Row(4), Decimal)
            End Get

            Set(ByVal value As Decimal)
                Row(4) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Property AMSTAA() As Decimal
            Get
                Return CType(Row(5), Decimal)
            End Get

            Set(ByVal value As Decimal)
                Row(5) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
        Public Property AMSTTT() As Decimal
            Get
                Return CType(Row(6), Decimal)
            End Get

            Set(ByVal value As Decimal)
                Row(6) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(10), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property AMSTUS() As String
            Get
                Return CType(Row(7), String)
            End Get

            Set(ByVal value As String)
                Row(7) = value
            End Set
        End Property

        '''<summary>
        '''A key of AM0008P1 record format.
        '''</summary>
        <Global.System.Serializable()> Public Class Key
            Inherits Global.ASNA.DataGate.Client.AdgKeyTable

            Private Shared keyFormat As Global.System.Data.DataTable
            Shared Sub New()
                Dim s As New Global.System.Data.DataSet("AM0008P1_key")
                s.ReadXmlSchema(New IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0008P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0008P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0008P1_key"" msprop:formatID=""tnKwun7s6BcMjIHaoOj/D1BNbXo="" msprop:iFormat=""0"" msprop:format=""AM0008P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                keyFormat = s.Tables(0)
            End Sub

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(10, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property AMKENN() As Decimal
                Get
                    Return CType(Row(0), Decimal)
                End Get

                Set(ByVal value As Decimal)
                    Row(0) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(4, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property AMSTAA() As Decimal
                Get
                    Return CType(Row(1), Decimal)
                End Get

                Set(ByVal value As Decimal)
                    Row(1) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property AMSTMM() As Decimal
                Get
                    Return CType(Row(2), Decimal)
                End Get

                Set(ByVal value As Decimal)
                    Row(2) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(2, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property AMSTDD() As Decimal
                Get
                    Return CType(Row(3), Decimal)
                End Get

                Set(ByVal value As Decimal)
                    Row(3) = value
                End Set
            End Property

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.FixedDecimalAttribute(6, 0), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Packed)> _
            Public Property AMSTTT() As Decimal
                Get
                    Return CType(Row(4), Decimal)
                End Get

                Set(ByVal value As Decimal)
                    Row(4) = value
                End Set
            End Property
        End Class
    End Class

End Class
End Namespace
