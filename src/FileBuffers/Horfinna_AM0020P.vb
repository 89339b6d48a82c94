' Defines a typed DataGate dataset for one record format, AM0020P1, whose fourteen fields are
' described by an XML schema held in a shared string. Calling Initialize loads that schema, which
' creates the AM0020P1 table and its columns. It then calls InitializeFormats, which wraps that
' table in an AM0020P1 object exposed through AM0020P1Format. Each typed property reads or writes
' one column by ordinal, so property order must match the order of elements in the schema's
' sequence. The nested Key class builds its own one-column table from a separate schema and
' exposes ATKENN.
Option Strict Off

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
''' <summary>
''' ToolBoxItem(False) keeps the class out of the designer toolbox. Serializable together with the
''' protected constructor below lets the dataset be rebuilt from serialized state.
''' </summary>
<Serializable(), System.ComponentModel.ToolBoxItem(False)> _
Public Class Horfinna_AM0020P
  Inherits AdgDataSet
  ''' <summary>
  ''' Typed wrapper over the AM0020P1 table. It stays Nothing until InitializeFormats runs, so using
  ''' it before Initialize fails with a null reference.
  ''' </summary>
  Public AM0020P1Format As AM0020P1

  ''' <summary>
  ''' Passes the dataset name to the base class. No table exists yet; the table is created later,
  ''' when Initialize reads xmlStr.
  ''' </summary>
  Public Sub New()
    MyBase.New("Horfinna_AM0020P")
  End Sub

  ''' <summary>
  ''' Deserialization constructor, called by the serialization runtime with the saved state. It only
  ''' forwards that state to the base class.
  ''' </summary>
  Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' Looks up the table by the element name declared in the schema. If the schema has not been
  ''' read, Tables finds no table of that name and there is nothing to wrap.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    AM0020P1Format = New AM0020P1(Tables("AM0020P1"), Me)
  End Sub

  Public Overrides Sub Initialize()
    ' Reading the schema must come first. It creates the AM0020P1 table and its fourteen columns,
    ' with their types, maximum lengths and defaults, which InitializeFormats then looks up by
    ' name.
    ReadXmlSchema(New System.IO.StringReader(xmlStr))
    InitializeFormats()
  End Sub

  ''' <summary>
  ''' Schema text for the whole dataset, built once by the shared constructor and read by every
  ''' instance.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String

  ''' <summary>
  ''' Runs once, before the first use of any shared member, so xmlStr is filled before Initialize
  ''' can read it.
  ''' </summary>
  Shared Sub New()
    ' The msprop key attribute carries an escaped copy of the one-field key schema that Key parses
    ' below, naming ATKENN. Character fields default to blanks of their full length; for example,
    ' Space(31) gives 31 spaces for ATNAFN, matching its maxLength of 31. Packed fields are
    ' decimals defaulting to 0, with precision and scale carried as msprop attributes.
    xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
    "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFI" & _
    "L%2FAM0020P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0020P.xsd"" xmlns=" & _
    """http://www.tempuri.org/AMFIL%2FAM0020P.xsd"" xmlns:xs=""http://www.w3.org/2001/X" & _
    "MLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:" & _
    "schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDe" & _
    "fault=""qualified"">" & ControlChars.CrLf & _
    "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurr" & _
    "entLocale=""true"" msprop:cFormats=""1"">" & ControlChars.CrLf & _
    "    <xs:complexType>" & ControlChars.CrLf & _
    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
    "        <xs:element name=""AM0020P1"" msprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" msp" & _
    "rop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#" & _
    "xA;&lt;xs:schema id=&quot;AM0020P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/20" & _
    "01/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;" & _
    "urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0020P1_ke" & _
    "y&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;x" & _
    "s:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
    "        &lt;xs:element name=&quot;AM0020P1_key&quot; msprop:formatID=&quot;o8xNj/egaCrhv5oNW1UuF153534" & _
    "=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0020P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexTy" & _
    "pe&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATKENN&quot; msprop:dg" & _
    "type=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot;" & _
    " msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:se" & _
    "quence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice" & _
    "&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0020P1"">" & ControlChars.CrLf & _
    "          <xs:complexType>" & ControlChars.CrLf & _
    "            <xs:sequence>" & ControlChars.CrLf & _
    "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:" & _
    "fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & _
    "lt=""0"" />" & ControlChars.CrLf & _
    "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:d" & _
    "irection=""6"" default=""" & Space(31) & """>" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:d" & _
    "irection=""6"" default=""" & Space(31) & """>" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:d" & _
    "irection=""6"" default=""" & Space(21) & """>" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""21"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:dir" & _
    "ection=""6"" default=""    "">" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:dire" & _
    "ction=""6"" default="" "">" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:f" & _
    "ieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & _
    "lt=""0"" />" & ControlChars.CrLf & _
    "              <xs:element name=""ATHJU"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:dire" & _
    "ction=""6"" default="" "">" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""1"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:f" & _
    "ieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & _
    "lt=""0"" />" & ControlChars.CrLf & _
    "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:dir" & _
    "ection=""6"" default=""    "">" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""4"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATDAGSA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:" & _
    "fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" defaul" & _
    "t=""0"" />" & ControlChars.CrLf & _
    "              <xs:element name=""ATNYNA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:d" & _
    "irection=""6"" default=""" & Space(31) & """>" & ControlChars.CrLf & _
    "                <xs:simpleType>" & ControlChars.CrLf & _
    "                  <xs:restriction base=""xs:string"">" & ControlChars.CrLf & _
    "                    <xs:maxLength value=""31"" />" & ControlChars.CrLf & _
    "                  </xs:restriction>" & ControlChars.CrLf & _
    "                </xs:simpleType>" & ControlChars.CrLf & _
    "              </xs:element>" & ControlChars.CrLf & _
    "              <xs:element name=""ATNYKT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:f" & _
    "ieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & _
    "lt=""0"" />" & ControlChars.CrLf & _
    "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:" & _
    "fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" defaul" & _
    "t=""0"" />" & ControlChars.CrLf & _
    "            </xs:sequence>" & ControlChars.CrLf & _
    "          </xs:complexType>" & ControlChars.CrLf & _
    "        </xs:element>" & ControlChars.CrLf & _
    "      </xs:choice>" & ControlChars.CrLf & _
    "    </xs:complexType>" & ControlChars.CrLf & _
    "  </xs:element>" & ControlChars.CrLf & _
    "</xs:schema>"
  End Sub

  ''' <summary>
  ''' Typed view of one record. Each property casts one column of the current row, and its
  ''' attributes restate the field's type, length or precision from the schema.
  ''' </summary>
  <Serializable()> Public Class AM0020P1
    Inherits ASNA.DataGate.Client.AdgTable

    ''' <summary>
    ''' Takes the table created from the schema and the owning dataset; InitializeFormats passes
    ''' Tables("AM0020P1") and Me.
    ''' </summary>
    Public Sub New(ByVal t As System.Data.DataTable, ByVal ds As AdgDataSet)
      MyBase.New(t, ds)
    End Sub

    ''' <summary>
    ''' Precision 10, scale 0 means whole numbers of up to ten digits, so the largest magnitude is
    ''' 9,999,999,999.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(10, 0)> _
    Public Property ATKENN As Decimal
      Get
        ' CType throws on a DBNull column. The schema default of 0 gives new rows a value, so the
        ' cast succeeds unless the column was explicitly set to DBNull.
        Return CType(Row(0), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        ' Ordinal 0 is the first element in the schema sequence. Reordering properties or schema
        ' elements without the other would map fields to the wrong columns.
        Row(0) = Value
      End Set
    End Property

    ''' <summary>
    ''' VectorLength(31) matches the schema's maxLength of 31 and its default of 31 blanks.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Char), VectorLength(31)> _
    Public Property ATNAFN As String
      Get
        Return CType(Row(1), String)
      End Get
      Set(ByVal Value As String)
        ' The column's maximum length of 31 comes from the schema, so the table rejects a longer
        ' string rather than truncating it.
        Row(1) = Value
      End Set
    End Property

    <Direction(6), FieldType(DataTypes.Char), VectorLength(31)> _
    Public Property ATRANA As String
      Get
        Return CType(Row(2), String)
      End Get
      Set(ByVal Value As String)
        Row(2) = Value
      End Set
    End Property

    ''' <summary>
    ''' Twenty-one characters, the only field of that length; its schema default is Space(21).
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Char), VectorLength(21)> _
    Public Property ATHEIM As String
      Get
        Return CType(Row(3), String)
      End Get
      Set(ByVal Value As String)
        Row(3) = Value
      End Set
    End Property

    ''' <summary>
    ''' Four-character field. The schema writes its default as four literal spaces rather than
    ''' Space(4); ATAFDR has the same shape.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Char), VectorLength(4)> _
    Public Property ATSVFE As String
      Get
        Return CType(Row(4), String)
      End Get
      Set(ByVal Value As String)
        Row(4) = Value
      End Set
    End Property

    ''' <summary>
    ''' Single-character field defaulting to one blank; ATHJU at ordinal 7 has the same shape.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Char), VectorLength(1)> _
    Public Property ATKYN As String
      Get
        Return CType(Row(5), String)
      End Get
      Set(ByVal Value As String)
        Row(5) = Value
      End Set
    End Property

    ''' <summary>
    ''' Same ten-digit packed layout as ATKENN, read from ordinal 6.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(10, 0)> _
    Public Property ATFJSK As Decimal
      Get
        Return CType(Row(6), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Row(6) = Value
      End Set
    End Property

    <Direction(6), FieldType(DataTypes.Char), VectorLength(1)> _
    Public Property ATHJU As String
      Get
        Return CType(Row(7), String)
      End Get
      Set(ByVal Value As String)
        Row(7) = Value
      End Set
    End Property

    ''' <summary>
    ''' Another ten-digit whole-number field, at ordinal 8.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(10, 0)> _
    Public Property ATMAKI As Decimal
      Get
        Return CType(Row(8), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Row(8) = Value
      End Set
    End Property

    <Direction(6), FieldType(DataTypes.Char), VectorLength(4)> _
    Public Property ATAFDR As String
      Get
        Return CType(Row(9), String)
      End Get
      Set(ByVal Value As String)
        Row(9) = Value
      End Set
    End Property

    ''' <summary>
    ''' Precision 8, scale 0 allows values up to 99,999,999. It is the only eight-digit packed
    ''' field.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(8, 0)> _
    Public Property ATDAGSA As Decimal
      Get
        Return CType(Row(10), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Row(10) = Value
      End Set
    End Property

    ''' <summary>
    ''' Third 31-character field, alongside ATNAFN and ATRANA, with the same blank default and
    ''' length limit.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Char), VectorLength(31)> _
    Public Property ATNYNA As String
      Get
        Return CType(Row(11), String)
      End Get
      Set(ByVal Value As String)
        Row(11) = Value
      End Set
    End Property

    ''' <summary>
    ''' Ten-digit packed field at ordinal 12, defaulting to 0.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(10, 0)> _
    Public Property ATNYKT As Decimal
      Get
        Return CType(Row(12), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Row(12) = Value
      End Set
    End Property

    ''' <summary>
    ''' Precision 6 is the smallest packed field, allowing values up to 999,999.
    ''' </summary>
    <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(6, 0)> _
    Public Property ATDABR As Decimal
      Get
        ' Ordinal 13 is the last column. A field added at the end of the schema sequence would
        ' take ordinal 14.
        Return CType(Row(13), Decimal)
      End Get
      Set(ByVal Value As Decimal)
        Row(13) = Value
      End Set
    End Property

    ''' <summary>
    ''' Key record for AM0020P1 holding only ATKENN. It is built on its own table rather than the
    ''' dataset's, and matches the key schema embedded in xmlStr.
    ''' </summary>
    <Serializable()> Public Class Key
      Inherits ASNA.DataGate.Client.AdgKeyTable

      ''' <summary>
      ''' A single table shared by every Key instance, parsed once from the schema below.
      ''' </summary>
      Shared keyFormat As System.Data.DataTable
      Shared Sub New()
        ' Temporary dataset used only to parse the key schema; only its table is kept afterwards.
        Dim s As New System.Data.DataSet("AM0020P1_key")
        s.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & ControlChars.CrLf & _
        "<xs:schema id=""AM0020P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xm" & _
        "lns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-micr" & _
        "osoft-com:xml-msprop"">" & ControlChars.CrLf & _
        "  <xs:element name=""AM0020P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""tr" & _
        "ue"">" & ControlChars.CrLf & _
        "    <xs:complexType>" & ControlChars.CrLf & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ControlChars.CrLf & _
        "        <xs:element name=""AM0020P1_key"" msprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" msp" & _
        "rop:iFormat=""0"" msprop:format=""AM0020P1"">" & ControlChars.CrLf & _
        "          <xs:complexType>" & ControlChars.CrLf & _
        "            <xs:sequence>" & ControlChars.CrLf & _
        "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:" & _
        "fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" defau" & _
        "lt=""0"" />" & ControlChars.CrLf & _
        "            </xs:sequence>" & ControlChars.CrLf & _
        "          </xs:complexType>" & ControlChars.CrLf & _
        "        </xs:element>" & ControlChars.CrLf & _
        "      </xs:choice>" & ControlChars.CrLf & _
        "    </xs:complexType>" & ControlChars.CrLf & _
        "  </xs:element>" & ControlChars.CrLf & _
        "</xs:schema>"))
        ' Tables(0) is the single AM0020P1_key table that the schema defines.
        keyFormat = s.Tables(0)
      End Sub

      Public Sub New()
        ' Hands the shared keyFormat to the base class. The shared constructor has already run
        ' here, because VB runs it before the first instance is created.
        MyBase.New(keyFormat)
      End Sub

      ''' <summary>
      ''' Same type and precision as ATKENN in the record format, so a value read from a record fits
      ''' here unchanged.
      ''' </summary>
      <Direction(6), FieldType(DataTypes.Packed), FixedDecimal(10, 0)> _
      Public Property ATKENN As Decimal
        Get
          ' Me.Row belongs to the key table, not a record; ordinal 0 is its only column.
          Return CType(Me.Row(0), Decimal)
        End Get
        Set(ByVal value As Decimal)
          Me.Row(0) = value
        End Set
      End Property

    End Class

  End Class

End Class
End Namespace
