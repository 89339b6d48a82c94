Option Strict Off
Option Explicit On
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Namespace FileBuffers
<Serializable(),  _
 ToolboxItem(false)>  _
Public Class Sveitarfelag_AM0004P
    Inherits AdgDataSet
    
    Public Shared ReadOnly xmlStr As String
    
    Public AM0004P1Format As Sveitarfelag_AM0004P.AM0004P1
    
    Shared Sub New()
        xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" &    ControlChars.CrLf &  "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0004P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" &    ControlChars.CrLf &  "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" &    ControlChars.CrLf &  "    <xs:complexType>" &    ControlChars.CrLf &  "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" &    ControlChars.CrLf &  "        <xs:element name=""AM0004P1"" msprop:formatID=""yNioNCcPWM+M8Dv32QtPzDD32Vc="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0004P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0004P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0004P1_key&quot; msprop:formatID=&quot;yNioNCcPWM+M8Dv32QtPzDD32Vc=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0004P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ASSVNR&quot; msprop:length=&quot;4&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;    &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;4&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0004P1"">" &    ControlChars.CrLf &  "          <xs:complexType>" &    ControlChars.CrLf &  "            <xs:sequence>" &    ControlChars.CrLf &  "              <xs:element name=""ASSVNR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" &    ControlChars.CrLf &  "                <xs:simpleType>" &    ControlChars.CrLf &  "                  <xs:restriction base=""xs:string"">" &    ControlChars.CrLf &  "                    <xs:maxLength value=""4"" />" &    ControlChars.CrLf &  "                  </xs:restriction>" &    ControlChars.CrLf &  "                </xs:simpleType>" &    ControlChars.CrLf &  "              </xs:element>" &    ControlChars.CrLf &  "              <xs:element name=""ASSVFE"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" &    ControlChars.CrLf &  "                <xs:simpleType>" &    ControlChars.CrLf &  "                  <xs:restriction base=""xs:string"">" &    ControlChars.CrLf &  "                    <xs:maxLength value=""30"" />" &    ControlChars.CrLf &  "                  </xs:restriction>" &    ControlChars.CrLf &  "                </xs:simpleType>" &    ControlChars.CrLf &  "              </xs:element>" &    ControlChars.CrLf &  "              <xs:element name=""ASSVTG"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                              "">" &    ControlChars.CrLf &  "                <xs:simpleType>" &    ControlChars.CrLf &  "                  <xs:restriction base=""xs:string"">" &    ControlChars.CrLf &  "                    <xs:maxLength value=""30"" />" &    ControlChars.CrLf &  "                  </xs:restriction>" &    ControlChars.CrLf &  "                </xs:simpleType>" &    ControlChars.CrLf &  "              </xs:element>" &    ControlChars.CrLf &  "            </xs:sequence>" &    ControlChars.CrLf &  "          </xs:complexType>" &    ControlChars.CrLf &  "        </xs:element>" &    ControlChars.CrLf &  "      </xs:choice>" &    ControlChars.CrLf &  "    </xs:complexType>" &    ControlChars.CrLf &  "  </xs:element>" &    ControlChars.CrLf &  "</xs:schema>"
    End Sub
    
    Public Sub New()
        MyBase.New("Sveitarfelag_AM0004P")
    End Sub
    
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
    
    Public Overrides Sub InitializeFormats()
        Me.AM0004P1Format = New AM0004P1(Me.Tables("AM0004P1"), Me)
    End Sub
    
    Public Overrides Sub Initialize()
        ReadXmlSchema(CType(New System.IO.StringReader(Sveitarfelag_AM0004P.xmlStr),System.IO.TextReader))
        InitializeFormats
    End Sub
    
    <Serializable()>  _
    Public Class AM0004P1
        Inherits AdgTable
        
        Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
            MyBase.New(table, ds)
        End Sub
        
        <DirectionAttribute(6),  _
         VectorLengthAttribute(4),  _
         FieldTypeAttribute(DataTypes.Char)>  _
        Public Property ASSVNR() As String
            Get
                Return CType(Me.Row(0),String)
            End Get
            Set
                Me.Row(0) = value
            End Set
        End Property
        
        <DirectionAttribute(6),  _
         VectorLengthAttribute(30),  _
         FieldTypeAttribute(DataTypes.Char)>  _
        Public Property ASSVFE() As String
            Get
                Return CType(Me.Row(1),String)
            End Get
            Set
                Me.Row(1) = value
            End Set
        End Property
        
        <DirectionAttribute(6),  _
         VectorLengthAttribute(30),  _
         FieldTypeAttribute(DataTypes.Char)>  _
        Public Property ASSVTG() As String
            Get
                Return CType(Me.Row(2),String)
            End Get
            Set
                Me.Row(2) = value
            End Set
        End Property
        
        <Serializable()>  _
        Public Class Key
            Inherits AdgKeyTable
            
            Private Shared keyFormat As DataTable
            
            Shared Sub New()
                Dim ds As DataSet = New DataSet("AM0004P1_key")
                ds.ReadXmlSchema(CType(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" &    ControlChars.CrLf &  "<xs:schema id=""AM0004P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" &    ControlChars.CrLf &  "  <xs:element name=""AM0004P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" &    ControlChars.CrLf &  "    <xs:complexType>" &    ControlChars.CrLf &  "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" &    ControlChars.CrLf &  "        <xs:element name=""AM0004P1_key"" msprop:formatID=""yNioNCcPWM+M8Dv32QtPzDD32Vc="" msprop:iFormat=""0"" msprop:format=""AM0004P1"">" &    ControlChars.CrLf &  "          <xs:complexType>" &    ControlChars.CrLf &  "            <xs:sequence>" &    ControlChars.CrLf &  "              <xs:element name=""ASSVNR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" &    ControlChars.CrLf &  "                <xs:simpleType>" &    ControlChars.CrLf &  "                  <xs:restriction base=""xs:string"">" &    ControlChars.CrLf &  "                    <xs:maxLength value=""4"" />" &    ControlChars.CrLf &  "                  </xs:restriction>" &    ControlChars.CrLf &  "                </xs:simpleType>" &    ControlChars.CrLf &  "              </xs:element>" &    ControlChars.CrLf &  "            </xs:sequence>" &    ControlChars.CrLf &  "          </xs:complexType>" &    ControlChars.CrLf &  "        </xs:element>" &    ControlChars.CrLf &  "      </xs:choice>" &    ControlChars.CrLf &  "    </xs:complexType>" &    ControlChars.CrLf &  "  </xs:element>" &    ControlChars.CrLf &  "</xs:schema>"),System.IO.TextReader))
                keyFormat = ds.Tables(0)
            End Sub
            
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub
            
            <DirectionAttribute(6),  _
             VectorLengthAttribute(4),  _
             FieldTypeAttribute(DataTypes.Char)>  _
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
