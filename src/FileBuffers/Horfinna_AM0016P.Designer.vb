Namespace FileBuffers
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(false)>  _
Public Class Horfinna_AM0016P
    Inherits ASNA.DataGate.Client.AdgDataSet
    
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0016P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com" & _ 
        ":xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=" & _ 
        """true"" msprop:cFormats=""1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      <xs:choice minOccurs=""0"" maxOcc" & _ 
        "urs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <xs:element name=""AM0016P1"" msprop:formatID=""tl9q34q9IMVWFZ03GkDmCKgIywY="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;" & _ 
        "utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0016P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&qu" & _ 
        "ot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0016P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&" & _ 
        "#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0016P1_key&quot; msprop:formatID=&qu" & _ 
        "ot;tl9q34q9IMVWFZ03GkDmCKgIywY=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0016P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:e" & _ 
        "lement name=&quot;ALKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&qu" & _ 
        "ot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTAA&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=" & _ 
        "&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTMM&quot" & _ 
        "; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&qu" & _ 
        "ot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTDD&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&q" & _ 
        "uot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ALSTTT&quot; " & _ 
        "msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:deci" & _ 
        "mal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;" & _ 
        "/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0016P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALKE" & _ 
        "NN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=" & _ 
        """ALTEXT"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  <xs:restriction base=""xs:string"">" & _ 
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <xs:maxLength value=""30"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </xs:simpleType>" & _ 
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTDD"" msprop:dgtype=" & _ 
        """Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTMM"" msprop" & _ 
        ":dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTAA"" msprop:dgtype" & _ 
        "=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTTT"" msprop:d" & _ 
        "gtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTUS"" msprop:l" & _ 
        "ength=""20"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                    "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  <xs:restriction base=""xs:string"">" & _ 
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <xs:maxLength value=""20"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </xs:simpleType>" & _ 
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</xs:schema>"
    
    Public AM0016P1Format As AM0016P1
    
    Public Sub New()
        MyBase.New("Horfinna_AM0016P")
    End Sub
    
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
    
    Public Overrides Sub InitializeFormats()
        AM0016P1Format = New AM0016P1(Tables("AM0016P1"), Me)
    End Sub
    
    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub
    
    <Global.System.Serializable()> _
    Public Class AM0016P1
        Inherits ASNA.DataGate.Client.AdgTable
        
        Public Sub New(ByVal table As System.Data.DataTable, ByVal parentSet As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(table, parentSet)
        End Sub
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)> _
        Public Property ALKENN() As Decimal
            Get
                Return CType(Me.Row.Item(0),Decimal)
            End Get
            Set
                Me.Row.Item(0) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.CharType), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.VectorLengthAttribute(30)> _
        Public Property ALTEXT() As String
            Get
                Return CType(Me.Row.Item(1),String)
            End Get
            Set
                Me.Row.Item(1) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
        Public Property ALSTDD() As Decimal
            Get
                Return CType(Me.Row.Item(2),Decimal)
            End Get
            Set
                Me.Row.Item(2) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
        Public Property ALSTMM() As Decimal
            Get
                Return CType(Me.Row.Item(3),Decimal)
            End Get
            Set
                Me.Row.Item(3) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)> _
        Public Property ALSTAA() As Decimal
            Get
                Return CType(Me.Row.Item(4),Decimal)
            End Get
            Set
                Me.Row.Item(4) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)> _
        Public Property ALSTTT() As Decimal
            Get
                Return CType(Me.Row.Item(5),Decimal)
            End Get
            Set
                Me.Row.Item(5) = value
            End Set
        End Property
        
        <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.CharType), _
         ASNA.DataGate.Client.DirectionAttribute(6), _
         ASNA.DataGate.Client.VectorLengthAttribute(20)> _
        Public Property ALSTUS() As String
            Get
                Return CType(Me.Row.Item(6),String)
            End Get
            Set
                Me.Row.Item(6) = value
            End Set
        End Property
        
        <Global.System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable
            
            Private Shared keyFormat As Global.System.Data.DataTable
            
            Shared Sub New()
                Dim kDs As New Global.System.Data.DataSet("AM0016P1_key")
                kDs.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<xs:schema id=""AM0016P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <xs:element name=""AM0016P1_key"" msdata:IsDataSet=""true"" " & _ 
                        "msdata:UseCurrentLocale=""true"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <xs:element name=""AM0016P1_key"" msprop:formatID=""tl9q34q9IMVWFZ" & _ 
                        "03GkDmCKgIywY="" msprop:iFormat=""0"" msprop:format=""AM0016P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALKENN"" msprop:dgtype=""Pa" & _ 
                        "cked"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fi" & _ 
                        "eldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldT" & _ 
                        "ype=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=" & _ 
                        """Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""ALSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""P" & _ 
                        "acked"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</xs:schema>"))
                keyFormat = kDs.Tables(0)
            End Sub
            
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FixedDecimalAttribute(10, 0)> _
            Public Property ALKENN() As Decimal
                Get
                    Return CType(Me.Row.Item(0),Decimal)
                End Get
                Set
                    Me.Row.Item(0) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FixedDecimalAttribute(4, 0)> _
            Public Property ALSTAA() As Decimal
                Get
                    Return CType(Me.Row.Item(1),Decimal)
                End Get
                Set
                    Me.Row.Item(1) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
            Public Property ALSTMM() As Decimal
                Get
                    Return CType(Me.Row.Item(2),Decimal)
                End Get
                Set
                    Me.Row.Item(2) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FixedDecimalAttribute(2, 0)> _
            Public Property ALSTDD() As Decimal
                Get
                    Return CType(Me.Row.Item(3),Decimal)
                End Get
                Set
                    Me.Row.Item(3) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FixedDecimalAttribute(6, 0)> _
            Public Property ALSTTT() As Decimal
                Get
                    Return CType(Me.Row.Item(4),Decimal)
                End Get
                Set
                    Me.Row.Item(4) = value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
