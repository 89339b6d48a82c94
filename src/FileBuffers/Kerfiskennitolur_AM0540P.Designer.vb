Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports ASNA.DataGate.Client

Namespace FileBuffers
<System.Serializable(),  _
 System.ComponentModel.ToolboxItem(false)>  _
Public Class Kerfiskennitolur_AM0540P
    Inherits ASNA.DataGate.Client.AdgDataSet
    
    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0540P")
    End Sub
    
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
    
    Public AM0540P1Format As AM0540P1
    
    Public Overrides Sub InitializeFormats()
        Me.AM0540P1Format = New AM0540P1(Me.Tables("AM0540P1"), Me)
    End Sub
    
    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(Kerfiskennitolur_AM0540P.xmlStr))
        Me.InitializeFormats
    End Sub
    
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
        "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0540P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0540P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0540P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
        "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
        "    <xs:complexType>" & vbCrLf & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
        "        <xs:element name=""AM0540P1"" msprop:formatID=""Dhw7fJx63eWJQ6yx5YSVDd9Vtxw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
        "&lt;xs:schema id=&quot;AM0540P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
        "  &lt;xs:element name=&quot;AM0540P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
        "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
        "        &lt;xs:element name=&quot;AM0540P1_key&quot; msprop:formatID=&quot;Dhw7fJx63eWJQ6yx5YSVDd9Vtxw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0540P1&quot;&gt;&#xD;&#xA;" & _
        "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
        "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
        "              &lt;xs:element name=&quot;ATKERFI&quot; msprop:length=&quot;10&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;          &quot;&gt;&#xD;&#xA;" & _
        "                &lt;xs:simpleType&gt;&#xD;&#xA;" & _
        "                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;" & _
        "                    &lt;xs:maxLength value=&quot;10&quot; /&gt;&#xD;&#xA;" & _
        "                  &lt;/xs:restriction&gt;&#xD;&#xA;" & _
        "                &lt;/xs:simpleType&gt;&#xD;&#xA;" & _
        "              &lt;/xs:element&gt;&#xD;&#xA;" & _
        "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
        "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "        &lt;/xs:element&gt;&#xD;&#xA;" & _
        "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
        "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
        "  &lt;/xs:element&gt;&#xD;&#xA;" & _
        "&lt;/xs:schema&gt;"" msprop:format=""AM0540P1"">" & vbCrLf & _
        "          <xs:complexType>" & vbCrLf & _
        "            <xs:sequence>" & vbCrLf & _
        "              <xs:element name=""ATEIN2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""2"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATFDAGS"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""8"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATKTALA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""10"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATKERFI"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""10"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATFYRRK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""10"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATSVSK"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""4"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATSVPO"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""4"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
        "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""21"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""31"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""1"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATPOSTF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""31"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATKBEID"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""10"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATBREY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""8"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATTOMT2"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""5"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATDANY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""8"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATRFAN"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""2"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""1"" />" & vbCrLf & _
        "                  </xs:restriction>" & vbCrLf & _
        "                </xs:simpleType>" & vbCrLf & _
        "              </xs:element>" & vbCrLf & _
        "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
        "                <xs:simpleType>" & vbCrLf & _
        "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
        "                    <xs:maxLength value=""31"" />" & vbCrLf & _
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
        
        <System.Serializable()>  _
        Public Class AM0540P1
            Inherits ASNA.DataGate.Client.AdgTable
            
            Public Sub New(ByVal table As System.Data.DataTable, ByVal dataSet As ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(table, dataSet)
            End Sub
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.VectorLengthAttribute(2),  _
             ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATEIN2() As String
                Get
                    Return DirectCast(Me.Row(0),String)
                End Get
                Set
                    Me.Row(0) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.VectorLengthAttribute(8)>  _
            Public Property ATFDAGS() As String
                Get
                    Return DirectCast(Me.Row(1),String)
                End Get
                Set
                    Me.Row(1) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(10)>  _
            Public Property ATKTALA() As String
                Get
                    Return DirectCast(Me.Row(2),String)
                End Get
                Set
                    Me.Row(2) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(10),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATKERFI() As String
                Get
                    Return DirectCast(Me.Row(3),String)
                End Get
                Set
                    Me.Row(3) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(10),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATFYRRK() As String
                Get
                    Return DirectCast(Me.Row(4),String)
                End Get
                Set
                    Me.Row(4) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(4),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATSVSK() As String
                Get
                    Return DirectCast(Me.Row(5),String)
                End Get
                Set
                    Me.Row(5) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.VectorLengthAttribute(4),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATSVPO() As String
                Get
                    Return DirectCast(Me.Row(6),String)
                End Get
                Set
                    Me.Row(6) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FixedDecimalAttribute(3, 0)>  _
            Public Property ATPONR() As Decimal
                Get
                    Return DirectCast(Me.Row(7),Decimal)
                End Get
                Set
                    Me.Row(7) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(21),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATHEIM() As String
                Get
                    Return DirectCast(Me.Row(8),String)
                End Get
                Set
                    Me.Row(8) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.VectorLengthAttribute(31),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATNAFN() As String
                Get
                    Return DirectCast(Me.Row(9),String)
                End Get
                Set
                    Me.Row(9) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.VectorLengthAttribute(1)>  _
            Public Property ATEINK() As String
                Get
                    Return DirectCast(Me.Row(10),String)
                End Get
                Set
                    Me.Row(10) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(31)>  _
            Public Property ATPOSTF() As String
                Get
                    Return DirectCast(Me.Row(11),String)
                End Get
                Set
                    Me.Row(11) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(10)>  _
            Public Property ATKBEID() As String
                Get
                    Return DirectCast(Me.Row(12),String)
                End Get
                Set
                    Me.Row(12) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.VectorLengthAttribute(8),  _
             ASNA.DataGate.Client.DirectionAttribute(6)>  _
            Public Property ATBREY() As String
                Get
                    Return DirectCast(Me.Row(13),String)
                End Get
                Set
                    Me.Row(13) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.VectorLengthAttribute(5)>  _
            Public Property ATTOMT2() As String
                Get
                    Return DirectCast(Me.Row(14),String)
                End Get
                Set
                    Me.Row(14) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(8)>  _
            Public Property ATDANY() As String
                Get
                    Return DirectCast(Me.Row(15),String)
                End Get
                Set
                    Me.Row(15) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.VectorLengthAttribute(2),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATRFAN() As String
                Get
                    Return DirectCast(Me.Row(16),String)
                End Get
                Set
                    Me.Row(16) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(1),  _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
            Public Property ATKYN() As String
                Get
                    Return DirectCast(Me.Row(17),String)
                End Get
                Set
                    Me.Row(17) = value
                End Set
            End Property
            
            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),  _
             ASNA.DataGate.Client.DirectionAttribute(6),  _
             ASNA.DataGate.Client.VectorLengthAttribute(31)>  _
            Public Property ATRANA() As String
                Get
                    Return DirectCast(Me.Row(18),String)
                End Get
                Set
                    Me.Row(18) = value
                End Set
            End Property
            
            <System.Serializable()>  _
            Public Class Key
                Inherits ASNA.DataGate.Client.AdgKeyTable
                
                Private Shared keyFormat As System.Data.DataTable
                
                Shared Sub New()
                    Dim dataSet As New System.Data.DataSet("AM0540P1_key")
                    dataSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                        "<xs:schema id=""AM0540P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                        "  <xs:element name=""AM0540P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                        "    <xs:complexType>" & vbCrLf & _
                        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                        "        <xs:element name=""AM0540P1_key"" msprop:formatID=""Dhw7fJx63eWJQ6yx5YSVDd9Vtxw="" msprop:iFormat=""0"" msprop:format=""AM0540P1"">" & vbCrLf & _
                        "          <xs:complexType>" & vbCrLf & _
                        "            <xs:sequence>" & vbCrLf & _
                        "              <xs:element name=""ATKERFI"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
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
                        "</xs:schema>"))
                    keyFormat = dataSet.Tables(0)
                End Sub
                
                Public Sub New()
                    MyBase.New(Key.keyFormat)
                End Sub
                
                <ASNA.DataGate.Client.DirectionAttribute(6),  _
                 ASNA.DataGate.Client.VectorLengthAttribute(10),  _
                 ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>  _
                Public Property ATKERFI() As String
                    Get
                        Return DirectCast(Me.Row(0),String)
                    End Get
                    Set
                        Me.Row(0) = value
                    End Set
                End Property
            End Class
        End Class
    End Class
End Namespace
