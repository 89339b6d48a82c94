' Defines a typed buffer for one record format, AM0012P1, with six fields, built on the DataGate
' AdgDataSet, AdgTable and AdgKeyTable classes. Initialize loads the embedded schema xmlStr into
' the data set and then calls InitializeFormats, which wraps the resulting AM0012P1 table and
' stores it in xw. The nested AM0012P1 class exposes each field as a property over a fixed column
' index. Its nested Key class builds a separate two-field key layout once per application domain
' and gives that layout to every key instance. Schema element order, column indexes and attributes
' must stay aligned, or the properties read the wrong cells.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client


Namespace FileBuffers

''' <summary>
''' Serializable works with the protected deserialization constructor below; ToolboxItem(False)
''' keeps the type out of the designer toolbox.
''' </summary>
<Serializable(), _
 ToolboxItem(False)> _
Public Class [Talnefen_AM0012P]
  Inherits AdgDataSet

  ''' <summary>
  ''' Hands the base a data set name equal to the class name.
  ''' </summary>
  Public Sub New()
    MyBase.New("Talnefen_AM0012P")
  End Sub

  ''' <summary>
  ''' Deserialization constructor for the ISerializable pattern. It forwards the serialized state to
  ''' the base unchanged and sets no field of this class itself, so xw is not restored here.
  ''' </summary>
  Protected Sub New(ByVal e As Runtime.Serialization.SerializationInfo, ByVal i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)
  End Sub

  ''' <summary>
  ''' Looks up the table by the element name that xmlStr gives the format and wraps it with this
  ''' data set as owner. Renaming the element in the schema without changing this string breaks the
  ''' lookup.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    xw = New [AM0012P1](Tables("AM0012P1"), Me)
  End Sub

  ''' <summary>
  ''' Order matters: the schema must be read first, so that the AM0012P1 table exists when
  ''' InitializeFormats looks it up by name.
  ''' </summary>
  Public Overrides Sub Initialize()
    ReadXmlSchema(New System.IO.StringReader(xmlStr))
    InitializeFormats()
  End Sub

  ''' <summary>
  ''' Assigned only in InitializeFormats; it stays Nothing until then, and each later call replaces
  ''' it with a new wrapper.
  ''' </summary>
  Public xw As [AM0012P1]


  ''' <summary>
  ''' Data set schema with cFormats 1. Its single format, AM0012P1, lists ATSKEN, ATSIVA and ATSIMI
  ''' (packed, precision 10, 15 and 15, scale 0), ATSIST (1 char), ATSILY (40 chars) and ATSIBR
  ''' (packed, precision 6). The msprop:key attribute holds, XML-escaped, the same key schema that
  ''' Key parses. Each character default is a blank string of the full field length, for example 40
  ''' spaces for ATSILY.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = _
    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0012P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0012P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0012P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0012P1"" msprop:formatID=""9iE3VTXc3aN3FEwy4KQxdKCtSGU="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0012P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0012P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0012P1_key&quot; msprop:formatID=&quot;9iE3VTXc3aN3FEwy4KQxdKCtSGU=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0012P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSKEN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIVA&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;15&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0012P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""ATSIVA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""ATSIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""1"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATSILY"" msprop:length=""40"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                        "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""40"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATSIBR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
    "            </xs:sequence>" & vbCrLf & _
    "          </xs:complexType>" & vbCrLf & _
    "        </xs:element>" & vbCrLf & _
    "      </xs:choice>" & vbCrLf & _
    "    </xs:complexType>" & vbCrLf & _
    "  </xs:element>" & vbCrLf & _
    "</xs:schema>"

  ''' <summary>
  ''' Wrapper for a record of format AM0012P1; properties map to column indexes 0 through 5 in
  ''' schema order.
  ''' </summary>
  <Serializable()> _
  Public Class AM0012P1
    Inherits AdgTable

    Public Sub New(ByVal t As System.Data.DataTable, ByVal ds As AdgDataSet)
      MyBase.New(t, ds)
    End Sub

    ''' <summary>
    ''' FixedDecimal(10, 0) matches the schema's precision 10 and scale 0, so the largest magnitude
    ''' that fits is 9999999999.
    ''' </summary>
    <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
    Public Property ATSKEN() As Decimal
      Get
        ' DirectCast needs a boxed Decimal here, so a DBNull or any other type in the cell raises
        ' InvalidCastException instead of being converted.
        Return DirectCast(Me.Row(0), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Me.Row(0) = Value
      End Set
    End Property

    ''' <summary>
    ''' Index 1, the second schema element and the second key field. Precision 15 with scale 0
    ''' allows magnitudes up to 999999999999999.
    ''' </summary>
    <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(15, 0)> _
    Public Property ATSIVA() As Decimal
      Get
        Return DirectCast(Me.Row(1), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Me.Row(1) = Value
      End Set
    End Property

    ''' <summary>
    ''' Index 2; it has the same packed 15-digit shape as ATSIVA but is not part of the key.
    ''' </summary>
    <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(15, 0)> _
    Public Property ATSIMI() As Decimal
      Get
        Return DirectCast(Me.Row(2), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Me.Row(2) = Value
      End Set
    End Property

    ''' <summary>
    ''' Index 3; VectorLength(1) mirrors the schema's maxLength 1, and the schema default is a
    ''' single space.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(1)> _
    Public Property ATSIST() As String
      Get
        Return DirectCast(Me.Row(3), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(3) = Value
      End Set
    End Property

    ''' <summary>
    ''' Index 4; the schema caps this field at 40 characters and defaults it to 40 spaces.
    ''' </summary>
    <FieldType(DataTypes.Character), Direction(6), VectorLength(40)> _
    Public Property ATSILY() As String
      Get
        Return DirectCast(Me.Row(4), String)
      End Get
      Set(ByVal Value As String)
        Me.Row(4) = Value
      End Set
    End Property

    ''' <summary>
    ''' Last column, index 5; six packed digits give magnitudes from 0 to 999999.
    ''' </summary>
    <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(6, 0)> _
    Public Property ATSIBR() As Decimal
      Get
        Return DirectCast(Me.Row(5), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Me.Row(5) = Value
      End Set
    End Property


    ''' <summary>
    ''' Two-field key buffer for format AM0012P1. It holds ATSKEN then ATSIVA, which match the
    ''' record's first two fields in order and type.
    ''' </summary>
    <Serializable()> _
    Public Class Key
      Inherits AdgKeyTable

      ''' <summary>
      ''' One table shared by all Key instances; the shared constructor fills it.
      ''' </summary>
      Private Shared keyFormat As DataTable

      ''' <summary>
      ''' Runs once, before the first Key is created, so the key schema is parsed only once however
      ''' many keys are built. This text must match the escaped key carried in xmlStr's msprop:key
      ''' attribute.
      ''' </summary>
      Shared Sub New()
        Dim ds As New DataSet("AM0012P1_key")
        ds.ReadXmlSchema(New IO.StringReader( _
          "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
          "<xs:schema id=""AM0012P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
          "  <xs:element name=""AM0012P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
          "    <xs:complexType>" & vbCrLf & _
          "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
          "        <xs:element name=""AM0012P1_key"" msprop:formatID=""9iE3VTXc3aN3FEwy4KQxdKCtSGU="" msprop:iFormat=""0"" msprop:format=""AM0012P1"">" & vbCrLf & _
          "          <xs:complexType>" & vbCrLf & _
          "            <xs:sequence>" & vbCrLf & _
          "              <xs:element name=""ATSKEN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
          "              <xs:element name=""ATSIVA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""15"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
          "            </xs:sequence>" & vbCrLf & _
          "          </xs:complexType>" & vbCrLf & _
          "        </xs:element>" & vbCrLf & _
          "      </xs:choice>" & vbCrLf & _
          "    </xs:complexType>" & vbCrLf & _
          "  </xs:element>" & vbCrLf & _
          "</xs:schema>"))
        ' The key schema declares exactly one table, AM0012P1_key, so index 0 selects it.
        keyFormat = ds.Tables(0)
      End Sub


      ''' <summary>
      ''' Every instance hands the base the same shared keyFormat table.
      ''' </summary>
      Public Sub New()
        MyBase.New(keyFormat)
      End Sub

      ''' <summary>
      ''' Key index 0; packed 10,0, like the record's ATSKEN.
      ''' </summary>
      <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(10, 0)> _
      Public Property ATSKEN() As Decimal
        Get
          Return DirectCast(Me.Row(0), Decimal)
        End Get
        Set(ByVal Value As Decimal)
          Me.Row(0) = Value
        End Set
      End Property

      ''' <summary>
      ''' Key index 1; packed 15,0, like the record's ATSIVA.
      ''' </summary>
      <FieldType(DataTypes.Packed), Direction(6), FixedDecimal(15, 0)> _
      Public Property ATSIVA() As Decimal
        Get
          Return DirectCast(Me.Row(1), Decimal)
        End Get
        Set(ByVal Value As Decimal)
          Me.Row(1) = Value
        End Set
      End Property

    End Class   ' key class

  End Class   ' format class

End Class

End Namespace   ' Namespace
