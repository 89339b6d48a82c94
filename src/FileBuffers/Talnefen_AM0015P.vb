' Defines a typed buffer for the record format AM0015P1: ATSIST, 1 character, and ATSITE, 8
' characters. Initialize loads the schema held in xmlStr and then runs InitializeFormats, which
' stores a typed wrapper of the AM0015P1 table in xy. The nested Key class parses a key schema
' containing only ATSIST once, in its shared constructor, and passes that table to each key
' instance. Each property reads a fixed column index, so these indexes depend on the element order
' in the schema strings.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client


Namespace FileBuffers

''' <summary>
''' Serializable works with the protected deserialization constructor; ToolboxItem(False) keeps the
''' type off the designer toolbox.
''' </summary>
<Serializable(), _
 ToolboxItem(False)> _
Public Class [Talnefen_AM0015P]
  Inherits AdgDataSet

  ''' <summary>
  ''' Base data set name, equal to the class name.
  ''' </summary>
  Public Sub New()
    MyBase.New("Talnefen_AM0015P")
  End Sub

  ''' <summary>
  ''' Deserialization constructor for ISerializable; it passes the serialized state to the base and
  ''' leaves xy unassigned.
  ''' </summary>
  Protected Sub New(ByVal e As Runtime.Serialization.SerializationInfo, ByVal i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)
  End Sub

  ''' <summary>
  ''' Finds the table by the format name used in xmlStr; the two names must stay equal for the
  ''' lookup to succeed.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    xy = New [AM0015P1](Tables("AM0015P1"), Me)
  End Sub

  ''' <summary>
  ''' The schema read comes first because InitializeFormats needs the AM0015P1 table it creates.
  ''' </summary>
  Public Overrides Sub Initialize()
    ReadXmlSchema(New System.IO.StringReader(xmlStr))
    InitializeFormats()
  End Sub

  ''' <summary>
  ''' Nothing until InitializeFormats runs; each call of it stores a new wrapper here.
  ''' </summary>
  Public xy As [AM0015P1]


  ''' <summary>
  ''' A single format (cFormats 1) with ATSIST, 1 character defaulting to one space, and ATSITE, 8
  ''' characters defaulting to 8 spaces. The msprop:key attribute embeds, XML-escaped, the key
  ''' schema with ATSIST alone, matching what Key parses.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = _
    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0015P1"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0015P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0015P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0015P1_key&quot; msprop:formatID=&quot;WlUNo2a4QQAlNZFAVeWj2yEdXuk=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0015P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIST&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0015P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""1"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATSITE"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""8"" />" & vbCrLf & _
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
  ''' Record wrapper; ATSIST sits at column 0 and ATSITE at column 1. In AM0012P1, by contrast,
  ''' ATSIST is column 3.
  ''' </summary>
  <Serializable()> _
  Public Class AM0015P1
    Inherits AdgTable

    Public Sub New(ByVal t As System.Data.DataTable, ByVal ds As AdgDataSet)
      MyBase.New(t, ds)
    End Sub

    ''' <summary>
    ''' One character, per VectorLength(1) and maxLength 1; it is also the only key field.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(1)> _
    Public Property ATSIST() As String
      Get
        ' DirectCast accepts only a String in the cell; DBNull raises InvalidCastException.
        Return DirectCast(Me.Row(0), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(0) = Value
      End Set
    End Property

    ''' <summary>
    ''' Column 1; up to 8 characters, defaulting to 8 spaces, and not part of the key.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(8)> _
    Public Property ATSITE() As String
      Get
        Return DirectCast(Me.Row(1), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(1) = Value
      End Set
    End Property


    ''' <summary>
    ''' Key buffer for AM0015P1 whose only field, ATSIST, matches the record's first field.
    ''' </summary>
    <Serializable()> _
    Public Class Key
      Inherits AdgKeyTable

      ''' <summary>
      ''' A single table shared by every Key instance, set by the shared constructor.
      ''' </summary>
      Private Shared keyFormat As DataTable

      ''' <summary>
      ''' Executes once, before the first Key is built, so the schema string is parsed only one
      ''' time. It must match the key escaped inside xmlStr, including the formatID and iFormat 0.
      ''' </summary>
      Shared Sub New()
        Dim ds As New DataSet("AM0015P1_key")
        ds.ReadXmlSchema(New IO.StringReader( _
          "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
          "<xs:schema id=""AM0015P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
          "  <xs:element name=""AM0015P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
          "    <xs:complexType>" & vbCrLf & _
          "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
          "        <xs:element name=""AM0015P1_key"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:format=""AM0015P1"">" & vbCrLf & _
          "          <xs:complexType>" & vbCrLf & _
          "            <xs:sequence>" & vbCrLf & _
          "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
          "                <xs:simpleType>" & vbCrLf & _
          "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
          "                    <xs:maxLength value=""1"" />" & vbCrLf & _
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
        ' The key schema defines one table, AM0015P1_key, so index 0 returns it.
        keyFormat = ds.Tables(0)
      End Sub


      ''' <summary>
      ''' All instances share the keyFormat table built once above.
      ''' </summary>
      Public Sub New()
        MyBase.New(keyFormat)
      End Sub

      ''' <summary>
      ''' Key index 0; one character, like the record's ATSIST.
      ''' </summary>
      <FieldType(DataTypes.Character), Direction(6), VectorLength(1)> _
      Public Property ATSIST() As String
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
