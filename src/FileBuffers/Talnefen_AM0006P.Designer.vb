Namespace FileBuffers

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(false)>  _
Public Class Talnefen_AM0006P
    Inherits Global.ASNA.DataGate.Client.AdgDataSet

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0006P1"" msprop:formatID=""KOFEfN6vBO6s4Xmh8nyMhpXpj74="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0006P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0006P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0006P1_key&quot; msprop:formatID=&quot;KOFEfN6vBO6s4Xmh8nyMhpXpj74=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0006P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ARIFKO&quot; msprop:length=&quot;2&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;  &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;2&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0006P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ARIFKO"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""2"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ARFANG"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""21"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"
    Public AM0006P1Format As AM0006P1

    Public Sub New()
        MyBase.New("Talnefen_AM0006P")

    End Sub

    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)


    End Sub
    Public Overrides Sub InitializeFormats()

        AM0006P1Format = New AM0006P1(Tables("AM0006P1"), Me)


    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <global.System.Serializable()> Public Class AM0006P1
        Inherits Global.ASNA.DataGate.Client.AdgTable


        Public Sub New(ByVal e As Global.System.Data.DataTable, ByVal i As Global.ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(e, i)
        End Sub


        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(2), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ARIFKO() As String
            Get
                Return CType(Row(0), String)
            End Get

            Set(ByVal value As String)
                Row(0) = value
            End Set
        End Property

        <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(21), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
        Public Property ARFANG() As String
            Get
                Return CType(Row(1), String)
            End Get

            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property

        '''<summary>
        '''A key of AM0006P1 record format.
        '''</summary>
        <Global.System.Serializable()> Public Class Key
            Inherits Global.ASNA.DataGate.Client.AdgKeyTable

            Private Shared keyFormat As Global.System.Data.DataTable
            Shared Sub New()
                Dim s As New Global.System.Data.DataSet("AM0006P1_key")
                s.ReadXmlSchema(New IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0006P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0006P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0006P1_key"" msprop:formatID=""KOFEfN6vBO6s4Xmh8nyMhpXpj74="" msprop:iFormat=""0"" msprop:format=""AM0006P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ARIFKO"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""2"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                keyFormat = s.Tables(0)
            End Sub

            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <Global.ASNA.DataGate.Client.DirectionAttribute(6), Global.ASNA.DataGate.Client.VectorLengthAttribute(2), Global.ASNA.DataGate.Client.FieldTypeAttribute(Global.ASNA.DataGate.Common.DataTypes.Char)> _
            Public Property ARIFKO() As String
                Get
                    Return CType(Row(0), String)
                End Get

                Set(ByVal value As String)
                    Row(0) = value
                End Set
            End Property
        End Class
    End Class

End Class
End Namespace
