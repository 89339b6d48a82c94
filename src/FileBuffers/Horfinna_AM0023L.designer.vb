Option Strict Off
Option Explicit On

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.Runtime.Serialization

Namespace FileBuffers
   <System.ComponentModel.ToolboxItem(False), Serializable()>
   Public Class Horfinna_AM0023L
      Inherits AdgDataSet
      Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
"<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0023L.xsd""" & _
" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0023L.xsd"" xmlns=""http://www.tempuri." & _
"org/AMFIL%2FAM0023L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""u" & _
"rn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msp" & _
"rop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & ControlChars.CrLf & _
"  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurre" & _
"ntLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
"    <xs:complexType>" & ControlChars.CrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
"        <xs:element name=""AM0020P1"" msprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" msprop:iFormat=""0"" msprop:key=""" & _
"&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
"&lt;xs:schema id=&quot;AM0020P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
"  &lt;xs:element name=&quot;AM0020P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
"    &lt;xs:complexType&gt;&#xD;&#xA;" & _
"      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
"        &lt;xs:element name=&quot;AM0020P1_key&quot; msprop:formatID=&quot;o8xNj/egaCrhv5oNW1UuF153534=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0020P1&quot;&gt;&#xD;&#xA;" & _
"          &lt;xs:complexType&gt;&#xD;&#xA;" & _
"            &lt;xs:sequence&gt;&#xD;&#xA;" & _
"              &lt;xs:element name=&quot;ATHEIM&quot; msprop:length=&quot;21&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                     &quot;&gt;&#xD;&#xA;" & _
"                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
"                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
"                    &lt;xs:maxLength value=&quot;21&quot; /&gt;&#xD;&#xA;" & _
"                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
"                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
"              &lt;/xs:element&gt;&#xD;&#xA;" & _
"              &lt;xs:element name=&quot;ATRANA&quot; msprop:length=&quot;31&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                               &quot;&gt;&#xD;&#xA;" & _
"                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
"                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
"                    &lt;xs:maxLength value=&quot;31&quot; /&gt;&#xD;&#xA;" & _
"                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
"                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
"              &lt;/xs:element&gt;&#xD;&#xA;" & _
"            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
"          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
"        &lt;/xs:element&gt;&#xD;&#xA;" & _
"      &lt;/xs:choice&gt;&#xD;&#xA;" & _
"    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
"  &lt;/xs:element&gt;&#xD;&#xA;" & _
"&lt;/xs:schema&gt;"" msprop:format=""AM0020P1"">" & ControlChars.CrLf & _
"          <xs:complexType>" & ControlChars.CrLf & _
"            <xs:sequence>" & ControlChars.CrLf & _
"              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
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
"              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
"                  </xs:restriction>" & ControlChars.CrLf & _
"                </xs:simpleType>" & ControlChars.CrLf & _
"              </xs:element>" & ControlChars.CrLf & _
"              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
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
"              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
"                  </xs:restriction>" & ControlChars.CrLf & _
"                </xs:simpleType>" & ControlChars.CrLf & _
"              </xs:element>" & ControlChars.CrLf & _
"              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
"                  </xs:restriction>" & ControlChars.CrLf & _
"                </xs:simpleType>" & ControlChars.CrLf & _
"              </xs:element>" & ControlChars.CrLf & _
"              <xs:element name=""ATDAGSA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""ATNYNA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
"                  </xs:restriction>" & ControlChars.CrLf & _
"                </xs:simpleType>" & ControlChars.CrLf & _
"              </xs:element>" & ControlChars.CrLf & _
"              <xs:element name=""ATNYKT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & ControlChars.CrLf & _
"            </xs:sequence>" & ControlChars.CrLf & _
"          </xs:complexType>" & ControlChars.CrLf & _
"        </xs:element>" & ControlChars.CrLf & _
"      </xs:choice>" & ControlChars.CrLf & _
"    </xs:complexType>" & ControlChars.CrLf & _
"  </xs:element>" & ControlChars.CrLf & _
"</xs:schema>"
      Public AM0020P1Format As AM0020P1
      
      Public Sub New()
         MyBase.New("Horfinna_AM0023L")
      End Sub
      
      Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
         MyBase.New(info, context)
      End Sub
      
      Public Overrides Sub InitializeFormats()
         AM0020P1Format = New AM0020P1(Me.Tables("AM0020P1"), Me)
      End Sub
      
      Public Overrides Sub Initialize()
         Dim sr As New System.IO.StringReader(xmlStr)
         Me.ReadXmlSchema(sr)
         Me.InitializeFormats()
      End Sub

      ' AM0020P1
      <System.Serializable()>
      Public Class AM0020P1
         Inherits AdgTable
         Public Sub New(ByVal tableToWrapArg As DataTable, ByVal dataSetArg As AdgDataSet)
            MyBase.New(tableToWrapArg, dataSetArg)
         End Sub
         
         <Direction(6), FixedDecimal(10, 0), FieldType(DataTypes.Packed)>
         Public Property ATKENN() As Decimal 
            Get
               Return CDec(Me.Row(0))
            End Get
            
            Set
               Me.Row(0) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(31), FieldType(DataTypes.Char)>
         Public Property ATNAFN() As String 
            Get
               Return CStr(Me.Row(1))
            End Get
            
            Set
               Me.Row(1) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(31), FieldType(DataTypes.Char)>
         Public Property ATRANA() As String 
            Get
               Return CStr(Me.Row(2))
            End Get
            
            Set
               Me.Row(2) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(21), FieldType(DataTypes.Char)>
         Public Property ATHEIM() As String 
            Get
               Return CStr(Me.Row(3))
            End Get
            
            Set
               Me.Row(3) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(4), FieldType(DataTypes.Char)>
         Public Property ATSVFE() As String 
            Get
               Return CStr(Me.Row(4))
            End Get
            
            Set
               Me.Row(4) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(1), FieldType(DataTypes.Char)>
         Public Property ATKYN() As String 
            Get
               Return CStr(Me.Row(5))
            End Get
            
            Set
               Me.Row(5) = value 
            End Set
         End Property
         
         <Direction(6), FixedDecimal(10, 0), FieldType(DataTypes.Packed)>
         Public Property ATFJSK() As Decimal 
            Get
               Return CDec(Me.Row(6))
            End Get
            
            Set
               Me.Row(6) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(1), FieldType(DataTypes.Char)>
         Public Property ATHJU() As String 
            Get
               Return CStr(Me.Row(7))
            End Get
            
            Set
               Me.Row(7) = value 
            End Set
         End Property
         
         <Direction(6), FixedDecimal(10, 0), FieldType(DataTypes.Packed)>
         Public Property ATMAKI() As Decimal 
            Get
               Return CDec(Me.Row(8))
            End Get
            
            Set
               Me.Row(8) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(4), FieldType(DataTypes.Char)>
         Public Property ATAFDR() As String 
            Get
               Return CStr(Me.Row(9))
            End Get
            
            Set
               Me.Row(9) = value 
            End Set
         End Property
         
         <Direction(6), FixedDecimal(8, 0), FieldType(DataTypes.Packed)>
         Public Property ATDAGSA() As Decimal 
            Get
               Return CDec(Me.Row(10))
            End Get
            
            Set
               Me.Row(10) = value 
            End Set
         End Property
         
         <Direction(6), VectorLength(31), FieldType(DataTypes.Char)>
         Public Property ATNYNA() As String 
            Get
               Return CStr(Me.Row(11))
            End Get
            
            Set
               Me.Row(11) = value 
            End Set
         End Property
         
         <Direction(6), FixedDecimal(10, 0), FieldType(DataTypes.Packed)>
         Public Property ATNYKT() As Decimal 
            Get
               Return CDec(Me.Row(12))
            End Get
            
            Set
               Me.Row(12) = value 
            End Set
         End Property
         
         <Direction(6), FixedDecimal(6, 0), FieldType(DataTypes.Packed)>
         Public Property ATDABR() As Decimal 
            Get
               Return CDec(Me.Row(13))
            End Get
            
            Set
               Me.Row(13) = value 
            End Set
         End Property
         
         <System.Serializable()>
         Public Class Key
            Inherits AdgKeyTable
            Public sub new()
               MyBase.New(keyFormat)
            End sub
            
            Private Shared keyFormat As DataTable
            
            shared sub New()
               Dim ds As New DataSet("AM0020P1_key")
               ds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
"<xs:schema id=""AM0020P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdat" & _
"a=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-" & _
"msprop"">" & ControlChars.CrLf & _
"  <xs:element name=""AM0020P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""" & _
"true"">" & ControlChars.CrLf & _
"    <xs:complexType>" & ControlChars.CrLf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
"        <xs:element name=""AM0020P1_key"" msprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" ms" & _
"prop:iFormat=""0"" msprop:format=""AM0020P1"">" & ControlChars.CrLf & _
"          <xs:complexType>" & ControlChars.CrLf & _
"            <xs:sequence>" & ControlChars.CrLf & _
"              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & ControlChars.CrLf & _
"                <xs:simpleType>" & ControlChars.CrLf & _
"                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
"                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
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
"            </xs:sequence>" & ControlChars.CrLf & _
"          </xs:complexType>" & ControlChars.CrLf & _
"        </xs:element>" & ControlChars.CrLf & _
"      </xs:choice>" & ControlChars.CrLf & _
"    </xs:complexType>" & ControlChars.CrLf & _
"  </xs:element>" & ControlChars.CrLf & _
"</xs:schema>"))
               keyFormat = ds.Tables(0)
            End sub
            
            ' ATHEIM
            <VectorLength(21), FieldType(DataTypes.Char), Direction(6)>
            Public Property ATHEIM() As String 
               Get
                  Return CStr(Me.Row(0))
               End Get
               
               Set
                  Me.Row(0) = value 
               End Set
            End Property
            
            ' ATRANA
            <VectorLength(31), FieldType(DataTypes.Char), Direction(6)>
            Public Property ATRANA() As String 
               Get
                  Return CStr(Me.Row(1))
               End Get
               
               Set
                  Me.Row(1) = value 
               End Set
            End Property
         End Class
      End Class
   End Class
End Namespace
