' Defines an in-memory DataGate data set holding one record format of fifteen fields: eleven
' fixed-length character fields, two zoned decimals and two booleans. The layout lives only in an
' XML schema string built once per process. Initialize loads that schema into the data set, then
' InitializeFormats wraps the resulting DataTable in the nested typed class so callers can use
' named properties. Each property reads or writes one column by its fixed position, so the
' properties depend on the column order the schema creates. Kerfiskennitolur_MemFileU2 and
' Kerfiskennitolur_MemFileU3 follow the same pattern with other layouts.
Imports System
Imports System.Data

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Imports System.Runtime.Serialization

Namespace BrinoRen

  ''' <summary>
  ''' The data set is marked Serializable so it can be copied by .NET serialization, and it is kept
  ''' out of the designer toolbox. Its tables come only from the schema in xmlStr, not from a
  ''' database file.
  ''' </summary>
  <System.Serializable, System.ComponentModel.ToolboxItem(false)> _
  Public Class Kerfiskennitolur_MemFileU1
    Inherits AdgDataSet

    ''' <summary>
    ''' This is the single source of the table layout. The typed property indexes in MemFile1Fmt and
    ''' the attributes on each property repeat its lengths and precisions, so all three must be
    ''' changed together.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String

    ''' <summary>
    ''' This stays Nothing until InitializeFormats runs. Code that reads the fields through it
    ''' before Initialize has completed gets a NullReferenceException.
    ''' </summary>
    Public MemFile1FmtTable As MemFile1Fmt

    ''' <summary>
    ''' The shared constructor runs once, before the type is first used, so every instance reuses
    ''' the same schema text instead of rebuilding the long concatenation.
    ''' </summary>
    Shared Sub New()
      ' ReadXmlSchema turns each xs:attribute into a DataColumn in declaration order. That gives
      ' xATKERFIStrik ordinal 0 through xRRN1 ordinal 14, which matches the Row(n) indexes below.
      ' The xs:maxLength restrictions become column MaxLength limits. The element name MemFile1Fmt
      ' becomes the table name that InitializeFormats looks up. Lines are joined with CR LF only
      ' for readability; XML parsing ignores that whitespace.
      xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & ChrW(13) & ChrW(10) & _
        "<xs:schema id=""MemFileU1"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ChrW(13) & ChrW(10) & _
        "  <xs:element name=""MemFileU1"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ChrW(13) & ChrW(10) & _
        "    <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ChrW(13) & ChrW(10) & _
        "        <xs:element name=""MemFile1Fmt"" msprop:format=""MemFile1Fmt"" msprop:iFormat=""0"">" & ChrW(13) & ChrW(10) & _
        "          <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATKERFIStrik"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""11"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATKERFI"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""10"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATKTALAstrik"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""11"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATKTALA"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""10"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATNAFN"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""31"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATFYRRK"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""10"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATFDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""8"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATSKSV"" msprop:direction=""6"" msprop:length=""4"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""4"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATHEIM"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""21"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATPONR"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""3"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATAldur"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xATPOFA"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""21"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xSimi"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xAnnall"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "          </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "        </xs:element>" & ChrW(13) & ChrW(10) & _
        "      </xs:choice>" & ChrW(13) & ChrW(10) & _
        "    </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "  </xs:element>" & ChrW(13) & ChrW(10) & _
        "</xs:schema>"
    End Sub

    ''' <summary>
    ''' The name passed here is given to the base AdgDataSet. It differs from the schema id
    ''' MemFileU1, which names only the XML root.
    ''' </summary>
    Public Sub New()
      MyBase.New("Kerfiskennitolur_MemFileU1")
    End Sub

    ''' <summary>
    ''' The .NET formatter calls this constructor when it deserializes an instance. It only hands
    ''' the stream to AdgDataSet, so any rebuilding of the tables or of MemFile1FmtTable is left to
    ''' the base class.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The lookup is by name, and DataTableCollection returns Nothing for an unknown name. It
    ''' therefore needs the schema already loaded and the table name kept identical to the element
    ''' name in xmlStr. Otherwise the wrapper is built around Nothing.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
      MemFile1FmtTable = New MemFile1Fmt(MyBase.Tables("MemFile1Fmt"), Me)
    End Sub

    ''' <summary>
    ''' The order matters: loading the schema first creates the MemFile1Fmt table that
    ''' InitializeFormats then wraps. Calling Initialize twice reads the same schema into a data set
    ''' that already has the table, and then replaces MemFile1FmtTable with a new wrapper.
    ''' </summary>
    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' This typed view over the single DataTable exposes one property per column. Every accessor
    ''' works on the base class Row member, so values apply to whichever row that member currently
    ''' refers to.
    ''' </summary>
    <System.Serializable()> _
    Public Class MemFile1Fmt
      Inherits AdgTable

      ''' <summary>
      ''' The table and its owning data set are passed straight to AdgTable. This class keeps no
      ''' state of its own.
      ''' </summary>
      Public Sub New(ByVal table As DataTable, ByVal parent As AdgDataSet)
       MyBase.New(table, parent)
      End Sub

      ''' <summary>
      ''' The attributes repeat the schema's length of 11 and its Char type for DataGate. The
      ''' property reads column 0, the first attribute in xmlStr.
      ''' </summary>
      <VectorLengthAttribute(11), FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6)> _
      Public Property xATKERFIStrik() As String
        Get
          ' DirectCast does not convert. If the cell holds DBNull or any non-String value, the
          ' getter throws InvalidCastException instead of returning an empty string.
          Return DirectCast(Row(0), String)
        End Get
        Set
          ' Because the schema gives this column MaxLength 11, assigning a 12-character string is
          ' rejected by the DataColumn rather than truncated.
          Row(0) = value
        End Set
      End Property

      <DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(10)> _
      Public Property xATKERFI() As String
        Get
          Return DirectCast(Row(1), String)
        End Get
        Set
          Row(1) = value
        End Set
      End Property

      <DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(11)> _
      Public Property xATKTALAstrik() As String
        Get
          Return DirectCast(Row(2), String)
        End Get
        Set
          Row(2) = value
        End Set
      End Property

      <DirectionAttribute(6), VectorLengthAttribute(10), FieldTypeAttribute(DataTypes.Char)> _
      Public Property xATKTALA() As String
        Get
          Return DirectCast(Row(3), String)
        End Get
        Set
          Row(3) = value
        End Set
      End Property

      ''' <summary>
      ''' At 31 characters this is the widest character field in the format. The
      ''' VectorLengthAttribute, the schema maxLength and the msprop length must all stay at 31.
      ''' </summary>
      <VectorLengthAttribute(31), DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char)> _
      Public Property xATNAFN() As String
        Get
          Return DirectCast(Row(4), String)
        End Get
        Set
          Row(4) = value
        End Set
      End Property

      <VectorLengthAttribute(10), DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char)> _
      Public Property xATFYRRK() As String
        Get
          Return DirectCast(Row(5), String)
        End Get
        Set
          Row(5) = value
        End Set
      End Property

      <DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(8)> _
      Public Property xATFDAGS() As String
        Get
          Return DirectCast(Row(6), String)
        End Get
        Set
          Row(6) = value
        End Set
      End Property

      <FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6), VectorLengthAttribute(4)> _
      Public Property xATSKSV() As String
        Get
          Return DirectCast(Row(7), String)
        End Get
        Set
          Row(7) = value
        End Set
      End Property

      <VectorLengthAttribute(21), FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6)> _
      Public Property xATHEIM() As String
        Get
          Return DirectCast(Row(8), String)
        End Get
        Set
          Row(8) = value
        End Set
      End Property

      <FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6), VectorLengthAttribute(3)> _
      Public Property xATPONR() As String
        Get
          Return DirectCast(Row(9), String)
        End Get
        Set
          Row(9) = value
        End Set
      End Property

      ''' <summary>
      ''' Zoned decimal with precision 3 and scale 0, so whole numbers from -999 to 999 fit. For
      ''' example, 42 is stored as is, while 1000 exceeds the declared precision.
      ''' </summary>
      <FixedDecimalAttribute(3, 0), DirectionAttribute(6), FieldTypeAttribute(DataTypes.Zoned)> _
      Public Property xATAldur() As Decimal
        Get
          ' The column type is xs:decimal, so the cell holds a Decimal. DirectCast to Decimal
          ' fails if the cell is DBNull.
          Return DirectCast(Row(10), Decimal)
        End Get
        Set
          Row(10) = value
        End Set
      End Property

      <DirectionAttribute(6), VectorLengthAttribute(21), FieldTypeAttribute(DataTypes.Char)> _
      Public Property xATPOFA() As String
        Get
          Return DirectCast(Row(11), String)
        End Get
        Set
          Row(11) = value
        End Set
      End Property

      ''' <summary>
      ''' This boolean column has no length or field-type attribute; only the direction value is
      ''' declared, matching the schema's xs:boolean attribute.
      ''' </summary>
      <DirectionAttribute(6)> _
      Public Property xSimi() As Boolean
        Get
          Return DirectCast(Row(12), Boolean)
        End Get
        Set
          Row(12) = value
        End Set
      End Property

      <DirectionAttribute(6)> _
      Public Property xAnnall() As Boolean
        Get
          Return DirectCast(Row(13), Boolean)
        End Get
        Set
          Row(13) = value
        End Set
      End Property

      ''' <summary>
      ''' Zoned decimal with precision 5 and scale 0, so whole numbers up to 99999 fit. This is the
      ''' last column, ordinal 14; adding a field to the schema before it would shift this index.
      ''' </summary>
      <FieldTypeAttribute(DataTypes.Zoned), DirectionAttribute(6), FixedDecimalAttribute(5, 0)> _
      Public Property xRRN1() As Decimal
        Get
          Return DirectCast(Row(14), Decimal)
        End Get
        Set
          Row(14) = value
        End Set
      End Property

    End Class

  End Class


End Namespace
