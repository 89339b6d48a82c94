Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
<Serializable(), System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_AM0015P
    Inherits AdgDataSet

    Public AM0015P1Format As AM0015P1

    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0015P")
    End Sub
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        Me.AM0015P1Format = New AM0015P1(Me.Tables("AM0015P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        Me.InitializeFormats()
    End Sub

    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf + "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" + ControlChars.CrLf + "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" + ControlChars.CrLf + "    <xs:complexType>" + ControlChars.CrLf + "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf + "        <xs:element name=""AM0015P1"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0015P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0015P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0015P1_key&quot; msprop:formatID=&quot;WlUNo2a4QQAlNZFAVeWj2yEdXuk=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0015P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIST&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0015P1"">" + ControlChars.CrLf + "          <xs:complexType>" + ControlChars.CrLf + "            <xs:sequence>" + ControlChars.CrLf + "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf + "                <xs:simpleType>" + ControlChars.CrLf + "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf + "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf + "                  </xs:restriction>" + ControlChars.CrLf + "                </xs:simpleType>" + ControlChars.CrLf + "              </xs:element>" + ControlChars.CrLf + "              <xs:element name=""ATSITE"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" + ControlChars.CrLf + "                <xs:simpleType>" + ControlChars.CrLf + "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf + "                    <xs:maxLength value=""8"" />" + ControlChars.CrLf + "                  </xs:restriction>" + ControlChars.CrLf + "                </xs:simpleType>" + ControlChars.CrLf + "              </xs:element>" + ControlChars.CrLf + "            </xs:sequence>" + ControlChars.CrLf + "          </xs:complexType>" + ControlChars.CrLf + "        </xs:element>" + ControlChars.CrLf + "      </xs:choice>" + ControlChars.CrLf + "    </xs:complexType>" + ControlChars.CrLf + "  </xs:element>" + ControlChars.CrLf + "</xs:schema>"

    <Serializable()> _
    Public Class AM0015P1
        Inherits AdgTable
        Public Sub New(ByVal dt As DataTable, ByVal ds As AdgDataSet)
            MyBase.New(dt, ds)
        End Sub

        <VectorLength(1), FieldType(DataTypes.Char), Direction(6)> _
         Public Property ATSIST() As String
            Get
                Return CType(Me.Row(0), String)
            End Get
            Set(ByVal value As String)
                Me.Row(0) = value
            End Set
        End Property

        <VectorLength(8), FieldType(DataTypes.Char), Direction(6)> _
         Public Property ATSITE() As String
            Get
                Return CType(Me.Row(1), String)
            End Get
            Set(ByVal value As String)
                Me.Row(1) = value
            End Set
        End Property

        <Serializable()> _
        Public Class Key
            Inherits AdgKeyTable

            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim keyds As New DataSet("AM0015P1_key")
                keyds.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" + ControlChars.CrLf + "<xs:schema id=""AM0015P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" + ControlChars.CrLf + "  <xs:element name=""AM0015P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" + ControlChars.CrLf + "    <xs:complexType>" + ControlChars.CrLf + "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" + ControlChars.CrLf + "        <xs:element name=""AM0015P1_key"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:format=""AM0015P1"">" + ControlChars.CrLf + "          <xs:complexType>" + ControlChars.CrLf + "            <xs:sequence>" + ControlChars.CrLf + "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" + ControlChars.CrLf + "                <xs:simpleType>" + ControlChars.CrLf + "                  <xs:restriction base=""xs:string"">" + ControlChars.CrLf + "                    <xs:maxLength value=""1"" />" + ControlChars.CrLf + "                  </xs:restriction>" + ControlChars.CrLf + "                </xs:simpleType>" + ControlChars.CrLf + "              </xs:element>" + ControlChars.CrLf + "            </xs:sequence>" + ControlChars.CrLf + "          </xs:complexType>" + ControlChars.CrLf + "        </xs:element>" + ControlChars.CrLf + "      </xs:choice>" + ControlChars.CrLf + "    </xs:complexType>" + ControlChars.CrLf + "  </xs:element>" + ControlChars.CrLf + "</xs:schema>"))
                    keyFormat = keyds.Tables(0)
            End Sub
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            <FieldType(DataTypes.Char), VectorLength(1), Direction(6)> _
            Public Property ATSIST() As String
                Get
                    Return CType(Me.Row(0), String)
                End Get
                Set(ByVal value As String)
                    Me.Row(0) = value
                End Set
            End Property

        End Class   'Key
    End Class   'Format
End Class   'DataSet

End Namespace
