Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports System.ComponentModel.Design
Imports System.IO
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace FileBuffers
'''<summary>
''' Represents a strongly typed in-memory cache of data.
''' </summary>
<Serializable(), _
 ToolboxItem(False)> _
Public Class Talnefen_AM0065P
    Inherits AdgDataSet
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0065P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0065P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0065P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "    <xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "        <xs:element name=""AM0065P1"" msprop:formatID=""nFLj1jnjALxTOtRzOi8Xjzwh0GA="" msprop:iFormat=""0"" " & _
        "msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
        "&lt;xs:schema id=&quot;AM0065P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
        "  &lt;xs:element name=&quot;AM0065P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
        "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
        "        &lt;xs:element name=&quot;AM0065P1_key&quot; msprop:formatID=&quot;nFLj1jnjALxTOtRzOi8Xjzwh0GA=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0065P1&quot;&gt;&#xD;&#xA;" & _
        "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
        "              &lt;xs:element name=&quot;ANUSER&quot; msprop:length=&quot;30&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;" & "          " & "          " & "          " & "&quot;&gt;&#xD;&#xA;" & _
        "                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
        "                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
        "                    &lt;xs:maxLength value=&quot;30&quot; /&gt;&#xD;&#xA;" & _
        "                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
        "                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
        "              &lt;/xs:element&gt;&#xD;&#xA;" & _
        "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
        "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "        &lt;/xs:element&gt;&#xD;&#xA;" & _
        "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
        "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "  &lt;/xs:element&gt;&#xD;&#xA;" & _
        "&lt;/xs:schema&gt;"" msprop:format=""AM0065P1"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "          <xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "            <xs:sequence>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              <xs:element name=""ANUSER"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & "          " & "          " & """>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                <xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  <xs:restriction base=""xs:string"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                    <xs:maxLength value=""30"" />" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  </xs:restriction>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                </xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              <xs:element name=""ANNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & "          " & "          " & " " & """>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                <xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  <xs:restriction base=""xs:string"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                    <xs:maxLength value=""31"" />" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  </xs:restriction>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                </xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              <xs:element name=""ANTEGUND"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & """>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                <xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  <xs:restriction base=""xs:string"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                    <xs:maxLength value=""10"" />" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  </xs:restriction>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                </xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              <xs:element name=""ANLEYFI"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                <xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  <xs:restriction base=""xs:string"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                    <xs:maxLength value=""1"" />" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                  </xs:restriction>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "                </xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "              </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "            </xs:sequence>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "          </xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "        </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "      </xs:choice>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "    </xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "  </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
        "</xs:schema>"
    
    Public AM0065P1Format As AM0065P1
    
    Public Sub New()
        MyBase.New("Talnefen_AM0065P")
    End Sub
    
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
    
    Public Overrides Sub InitializeFormats() 
        Me.AM0065P1Format = New AM0065P1(MyBase.Tables("AM0065P1"), Me)
    End Sub
    
    Public Overrides Sub Initialize() 
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats
    End Sub
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Serializable()>  _
    Public Class AM0065P1
        Inherits AdgTable
        
        Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
            MyBase.New(table, ds)
        End Sub
        
        <VectorLength(30), _
         Direction(6), _
         FieldType(DataTypes.Char)>  _
        Public Property ANUSER() As String
            Get
                Return CStr(Me.Row(0))
            End Get
            Set
                Me.Row(0) = value
            End Set
        End Property
        
        <FieldType(DataTypes.Char), _
         VectorLength(31), _
         Direction(6)>  _
        Public Property ANNAFN() As String
            Get
                Return CStr(Me.Row(1))
            End Get
            Set
                Me.Row(1) = value
            End Set
        End Property
        
        <FieldType(DataTypes.Char), _
         VectorLength(10), _
         Direction(6)>  _
        Public Property ANTEGUND() As String
            Get
                Return CStr(Me.Row(2))
            End Get
            Set
                Me.Row(2) = value
            End Set
        End Property
        
        <Direction(6), _
         VectorLength(1), _
         FieldType(DataTypes.Char)>  _
        Public Property ANLEYFI() As String
            Get
                Return CStr(Me.Row(3))
            End Get
            Set
                Me.Row(3) = value
            End Set
        End Property
        
        <Serializable()>  _
        Public Class Key
            Inherits AdgKeyTable
            
            Private Shared keyFormat As DataTable
            
            Shared Sub New() 
                Dim ds As New DataSet("AM0065P1_key")
                ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "<xs:schema id=""AM0065P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "  <xs:element name=""AM0065P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "    <xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "        <xs:element name=""AM0065P1_key"" msprop:formatID=""nFLj1jnjALxTOtRzOi8Xjzwh0GA="" msprop:iFormat=""0"" msprop:format=""AM0065P1"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "          <xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "            <xs:sequence>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "              <xs:element name=""ANUSER"" msprop:length=""30"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & "          " & "          " & """>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "                <xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "                  <xs:restriction base=""xs:string"">" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "                    <xs:maxLength value=""30"" />" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "                  </xs:restriction>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "                </xs:simpleType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "              </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "            </xs:sequence>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "          </xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "        </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "      </xs:choice>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "    </xs:complexType>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "  </xs:element>" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & _
                    "</xs:schema>"))
                keyFormat = ds.Tables(0)
            End Sub
            
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub
            
            <VectorLength(30), _
             FieldType(DataTypes.Char), _
             Direction(6)>  _
            Public Property ANUSER() As String
                Get
                    Return CStr(Me.Row(0))
                End Get
                Set
                    Me.Row(0) = value
                End Set
            End Property
            
        End Class
        
    End Class
    
End Class
End Namespace
