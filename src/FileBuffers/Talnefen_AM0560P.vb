' Gives typed, position-based access to one record format, AM0560P1, made of nine fixed-length
' character fields described by the XML schema in xmlStr. Initialize reads that schema into the
' data set, which creates a table named AM0560P1. Only then does it call InitializeFormats, which
' wraps that table in the nested AM0560P1 class and keeps the wrapper in AM0560P1Format. Each
' property of the wrapper reads or writes Row at the index of its field in the schema sequence.
' The nested Key class reads its own one-field schema for ATBARN once per type and passes the
' resulting table to every Key it constructs.
Namespace FileBuffers
''' <summary>
''' ToolboxItem(False) keeps the type off the designer toolbox, and Serializable pairs with the
''' protected constructor that takes SerializationInfo and StreamingContext.
''' </summary>
<System.ComponentModel.ToolboxItem(False)> _
<System.Serializable> _
Public Class Talnefen_AM0560P
  Inherits ASNA.DataGate.Client.AdgDataSet

  ''' <summary>
  ''' The schema declares a single format, AM0560P1, matching msprop:cFormats of 1. Its escaped
  ''' msprop:key attribute repeats the key schema that Key reads in its shared constructor, so a key
  ''' change belongs in both places. Each field's default is a run of spaces as long as the field,
  ''' for example ten for ATBARN, so a new row starts blank-padded rather than empty. Each maxLength
  ''' becomes the column's MaxLength when the DataSet reads the schema. The element order fixes the
  ''' Row indexes used below, so inserting a field shifts every later index.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = _
    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0560P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0560P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0560P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
    "    <xs:complexType>" & vbCrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
    "        <xs:element name=""AM0560P1"" msprop:formatID=""mrMCqUypNsoGOPdidTIVgFrsXJ8="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0560P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0560P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0560P1_key&quot; msprop:formatID=&quot;mrMCqUypNsoGOPdidTIVgFrsXJ8=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0560P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATBARN&quot; msprop:length=&quot;10&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;          &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;10&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0560P1"">" & vbCrLf & _
    "          <xs:complexType>" & vbCrLf & _
    "            <xs:sequence>" & vbCrLf & _
    "              <xs:element name=""ATBARN"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""10"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATFARB"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""4"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATFORSJ"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""10"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATNAFNF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""31"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATFDFOR"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""8"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATTEGF"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""2"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATFHEIT"" msprop:length=""60"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                            "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""60"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATF1"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""10"" />" & vbCrLf & _
    "                  </xs:restriction>" & vbCrLf & _
    "                </xs:simpleType>" & vbCrLf & _
    "              </xs:element>" & vbCrLf & _
    "              <xs:element name=""ATF2"" msprop:length=""20"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                    "">" & vbCrLf & _
    "                <xs:simpleType>" & vbCrLf & _
    "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
    "                    <xs:maxLength value=""20"" />" & vbCrLf & _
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
  ''' Nothing in this body reads xmlStr or sets AM0560P1Format; both are done by Initialize.
  ''' </summary>
  Public Sub New()
    MyBase.New("Talnefen_AM0560P")
  End Sub

  ''' <summary>
  ''' Deserialization constructor: the serialized state goes straight to the base, and this body
  ''' does not assign AM0560P1Format.
  ''' </summary>
  Protected Sub New(e As System.Runtime.Serialization.SerializationInfo, i As System.Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)
  End Sub

  ''' <summary>
  ''' The table is found by the format name AM0560P1, taken from the xs:element name in xmlStr, not
  ''' by the data set name. Each call builds a new wrapper and replaces the previous one in
  ''' AM0560P1Format.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    AM0560P1Format = New AM0560P1(MyBase.Tables("AM0560P1"), Me)
  End Sub

  Public Overrides Sub Initialize()
    ' The schema is read before the formats are built because Tables("AM0560P1") holds no such
    ' table until this line runs; swapping the two calls would hand Nothing to the AM0560P1
    ' constructor.
    ReadXmlSchema(New IO.StringReader(xmlStr))
    InitializeFormats()
  End Sub

  ''' <summary>
  ''' A public field, not a property, so it can be reassigned from outside; it holds Nothing until
  ''' InitializeFormats runs.
  ''' </summary>
  Public AM0560P1Format As AM0560P1
  ''' <summary>
  ''' Typed wrapper over the AM0560P1 table. Properties address columns by position, not by name, so
  ''' index n means the n-th element of the schema sequence, ATBARN at 0 through ATF2 at 8.
  ''' </summary>
  <System.Serializable> _
  Public Class AM0560P1
    Inherits ASNA.DataGate.Client.AdgTable
    ''' <summary>
    ''' e is the table created from xmlStr and i is the owning data set; both go to the base
    ''' unchanged.
    ''' </summary>
    Public Sub New(e As System.Data.DataTable, i As ASNA.DataGate.Client.AdgDataSet)
      MyBase.New(e, i)
    End Sub
    <ASNA.DataGate.Client.VectorLength(10)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATBARN As String
      Get
        ' ATBARN is the first sequence element, hence index 0; its VectorLength of 10 matches
        ' msprop:length and maxLength in xmlStr, and the three must change together.
        Return CType(Row(0), String)
      End Get
      Set
        Row(0) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(4)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATFARB As String
      Get
        ' The explicit Set(Value As String) form assigns the same way as the bare Set used by the
        ' other properties. Index 1 follows from ATFARB being second, after the 10 characters of
        ' ATBARN.
        Return CType(Row(1), String)
      End Get
      Set(Value As String)
        Row(1) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(10)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATFORSJ As String
      Get
        ' ATFORSJ is third, so index 2; the fields before it take 10 + 4 = 14 characters.
        Return CType(Row(2), String)
      End Get
      Set
        Row(2) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(31)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATNAFNF As String
      Get
        ' ATNAFNF is the fourth field, index 3, 31 characters wide; it comes after 14 + 10 = 24
        ' characters of earlier fields.
        Return CType(Row(3), String)
      End Get
      Set
        Row(3) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(8)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATFDFOR As String
      Get
        ' Index 4; with ATNAFNF counted, the running width before ATFDFOR is 24 + 31 = 55.
        Return CType(Row(4), String)
      End Get
      Set
        Row(4) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(2)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATTEGF As String
      Get
        ' Index 5, a two-character field; the eight characters of ATFDFOR bring the running width
        ' to 63.
        Return CType(Row(5), String)
      End Get
      Set
        Row(5) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(60)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATFHEIT As String
      Get
        ' Index 6, the widest field at 60 characters; its schema default is sixty spaces.
        Return CType(Row(6), String)
      End Get
      Set
        Row(6) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(10)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATF1 As String
      Get
        ' Index 7; the running width reaches 65 + 60 = 125 before ATF1.
        Return CType(Row(7), String)
      End Get
      Set
        Row(7) = Value
      End Set
    End Property
    <ASNA.DataGate.Client.VectorLength(20)> _
    <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
    <ASNA.DataGate.Client.Direction(6)> _
    Public Property ATF2 As String
      Get
        ' Index 8, the last field; 125 + 10 + 20 gives 155 characters over all nine fields.
        Return CType(Row(8), String)
      End Get
      Set
        Row(8) = Value
      End Set
    End Property
    ''' <summary>
    ''' Key for this data set: a single field, ATBARN, the same first column as the record. Its
    ''' table layout comes from keyFormat, built once by the shared constructor below.
    ''' </summary>
    <System.Serializable> _
    Public Class Key
      Inherits ASNA.DataGate.Client.AdgKeyTable
      Public Sub New()
        ' The shared constructor has already set keyFormat before this runs, so every Key receives
        ' the same table object; if reading the key schema threw, using the type fails with
        ' TypeInitializationException instead.
        MyBase.New(keyFormat)
      End Sub
      ''' <summary>
      ''' One table per type, shared by all Key instances and written only by the shared
      ''' constructor.
      ''' </summary>
      Private Shared keyFormat As System.Data.DataTable
      Shared Sub New()
        ' The data set serves only to parse the schema; just its first table is kept.
        Dim ds As New System.Data.DataSet("AM0560P1_key")
        ' This schema text is the unescaped form of the msprop:key attribute in xmlStr and must
        ' stay in step with it.
        ds.ReadXmlSchema(New IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0560P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0560P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0560P1_key"" msprop:formatID=""mrMCqUypNsoGOPdidTIVgFrsXJ8="" msprop:iFormat=""0"" msprop:format=""AM0560P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATBARN"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""10"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
        ' Tables(0) is AM0560P1_key, the only table the schema declares; the data set itself is
        ' not kept.
        keyFormat = ds.Tables(0)
      End Sub
      <ASNA.DataGate.Client.VectorLength(10)> _
      <ASNA.DataGate.Client.FieldType(ASNA.DataGate.Common.DataTypes.Char)> _
      <ASNA.DataGate.Client.Direction(6)> _
      Public Property ATBARN As String
        Get
          ' Index 0 here is a position in the key table, which holds ATBARN alone; it coincides
          ' with the record's index 0 for the same field.
          Return CType(Row(0), String)
        End Get
        Set(value As String)
          Row(0) = value
        End Set
      End Property
    End Class
  End Class
End Class
End Namespace
