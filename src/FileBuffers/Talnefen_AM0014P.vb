' Defines a typed buffer for the record format AM0014P1, which has two character fields, AREKST
' and ARSKYR. Initialize reads the embedded schema xmlStr and then calls InitializeFormats, which
' wraps the AM0014P1 table in a typed class held in xx. The nested Key class parses a one-field
' key schema, AREKST only, in its shared constructor, and gives the resulting table to every key
' it creates. Property indexes follow the element order in the schemas, so the schema text and the
' properties must change together.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client


Namespace FileBuffers

''' <summary>
''' Serializable pairs with the protected constructor below; ToolboxItem(False) hides the type from
''' the designer toolbox.
''' </summary>
<Serializable(), _
 ToolboxItem(False)> _
Public Class [Talnefen_AM0014P]
  Inherits AdgDataSet

  ''' <summary>
  ''' Uses the class name as the data set name passed to the base.
  ''' </summary>
  Public Sub New()
    MyBase.New("Talnefen_AM0014P")
  End Sub

  ''' <summary>
  ''' ISerializable deserialization constructor; it forwards all state to the base and does not
  ''' assign xx.
  ''' </summary>
  Protected Sub New(ByVal e As Runtime.Serialization.SerializationInfo, ByVal i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)
  End Sub

  ''' <summary>
  ''' The table name "AM0014P1" must equal the format element name in xmlStr for the lookup to find
  ''' the table the schema created.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    xx = New [AM0014P1](Tables("AM0014P1"), Me)
  End Sub

  ''' <summary>
  ''' Reading the schema before InitializeFormats ensures the AM0014P1 table exists when it is
  ''' looked up.
  ''' </summary>
  Public Overrides Sub Initialize()
    ReadXmlSchema(New System.IO.StringReader(xmlStr))
    InitializeFormats()
  End Sub

  ''' <summary>
  ''' Set only by InitializeFormats; it is Nothing before the first call, and each call replaces it.
  ''' </summary>
  Public xx As [AM0014P1]


  ''' <summary>
  ''' One format, AM0014P1 (cFormats 1): AREKST of 2 characters, defaulting to 2 spaces, then ARSKYR
  ''' of 50 characters, defaulting to 50 spaces. The escaped msprop:key schema names only AREKST,
  ''' the same layout that Key builds.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = _
    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0014P1"" msprop:formatID=""AqO0q79ypB6/UNm8XyV4btfbmlg="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0014P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0014P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0014P1_key&quot; msprop:formatID=&quot;AqO0q79ypB6/UNm8XyV4btfbmlg=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0014P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AREKST&quot; msprop:length=&quot;2&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;  &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;2&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0014P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""AREKST"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""2"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ARSKYR"" msprop:length=""50"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                  "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""50"" />" & vbCrLf & _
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

  ''' <summary>
  ''' Record wrapper; AREKST is column 0 and ARSKYR is column 1, matching schema order.
  ''' </summary>
  <Serializable()> _
  Public Class AM0014P1
    Inherits AdgTable

    Public Sub New(ByVal t As System.Data.DataTable, ByVal ds As AdgDataSet)
      MyBase.New(t, ds)
    End Sub

    ''' <summary>
    ''' Two characters, per VectorLength(2) and the schema's maxLength 2. It is the only key field.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(2)> _
    Public Property AREKST() As String
      Get
        ' DirectCast requires the cell to hold a String; a DBNull there raises
        ' InvalidCastException.
        Return DirectCast(Me.Row(0), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(0) = Value
      End Set
    End Property

    ''' <summary>
    ''' Column 1; up to 50 characters, and not part of the key.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(50)> _
    Public Property ARSKYR() As String
      Get
        Return DirectCast(Me.Row(1), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(1) = Value
      End Set
    End Property


    ''' <summary>
    ''' Key buffer for AM0014P1 with a single field, AREKST, at key index 0.
    ''' </summary>
    <Serializable()> _
    Public Class Key
      Inherits AdgKeyTable

      ''' <summary>
      ''' Shared across all Key instances and assigned once by the shared constructor.
      ''' </summary>
      Private Shared keyFormat As DataTable

      ''' <summary>
      ''' Runs once, before the first Key is constructed, so the schema is parsed only once. It must
      ''' stay identical to the key schema escaped inside xmlStr, including the formatID and iFormat
      ''' 0.
      ''' </summary>
      Shared Sub New()
        Dim ds As New DataSet("AM0014P1_key")
        ds.ReadXmlSchema(New IO.StringReader( _
          "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
          "<xs:schema id=""AM0014P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
          "  <xs:element name=""AM0014P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
          "    <xs:complexType>" & vbCrLf & _
          "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
          "        <xs:element name=""AM0014P1_key"" msprop:formatID=""AqO0q79ypB6/UNm8XyV4btfbmlg="" msprop:iFormat=""0"" msprop:format=""AM0014P1"">" & vbCrLf & _
          "          <xs:complexType>" & vbCrLf & _
          "            <xs:sequence>" & vbCrLf & _
          "              <xs:element name=""AREKST"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
          "                <xs:simpleType>" & vbCrLf & _
          "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
          "                    <xs:maxLength value=""2"" />" & vbCrLf & _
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
        ' The parsed schema holds one table, AM0014P1_key, at index 0.
        keyFormat = ds.Tables(0)
      End Sub


      ''' <summary>
      ''' Each key instance is handed the same shared keyFormat table.
      ''' </summary>
      Public Sub New()
        MyBase.New(keyFormat)
      End Sub

      ''' <summary>
      ''' Key index 0; two characters, like the record's AREKST.
      ''' </summary>
      <FieldType(DataTypes.Character), Direction(6), VectorLength(2)> _
      Public Property AREKST() As String
        Get
          Return DirectCast(Me.Row(0), String)
        End Get
        Set(ByVal Value As String)
          Me.Row(0) = Value
        End Set
      End Property

    End Class   ' key class

  End Class   ' format class

End Class

End Namespace   ' Namespace
