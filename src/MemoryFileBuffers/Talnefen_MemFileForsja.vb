' Holds an eight-field record in memory as a DataGate dataset: seven fixed-length character fields
' and one zoned numeric field. The single table is not defined in code. Initialize builds it by
' reading the XML schema kept in xmlStr, then InitializeFormats wraps it in the nested typed table
' class and keeps the wrapper in FMT. Every typed property reaches its value through a hard-coded
' column index, so the order of attributes in the schema and the Row indexes in the properties
' must change together.
Namespace MemoryFileBuffers

#Region "Talnefen_MemFileForsja.MemFileForsjaFmt (DataRow)"
''' <summary>
''' Serializable, and kept out of the designer toolbox.
''' </summary>
<Serializable>
<ComponentModel.ToolboxItem(False)>
Public Class Talnefen_MemFileForsja
  Inherits ASNA.DataGate.Client.AdgDataSet

#Region "Constructors"
  Public Sub New()
    MyBase.New("Talnefen_MemFileForsja")

  End Sub

  ''' <summary>
  ''' Rebuilds the dataset during deserialization by passing the serialization info and context
  ''' straight to the base class.
  ''' </summary>
  Protected Sub New(e As Runtime.Serialization.SerializationInfo, i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)

  End Sub
#End Region

#Region "DataSet IO"

  ''' <summary>
  ''' Uses the table name "MemFileForsjaFmt", which must match the element name in xmlStr. If the
  ''' names differ, or the schema has not been read, the lookup returns Nothing and the wrapper is
  ''' built without a table.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    FMT = New MemFileForsjaFmt(Me.Tables("MemFileForsjaFmt"), Me)

  End Sub

  Public Overrides Sub Initialize()
    ' The schema has to be loaded first, because it is what creates the table that the next call
    ' looks up.
    ReadXmlSchema(New IO.StringReader(xmlStr))
    InitializeFormats()

  End Sub

  ''' <summary>
  ''' Defines eight required attributes, which become columns 0 to 7 in this order. String lengths
  ''' are 10, 31, 10, 31, 10, 2 and 60, and ReadXmlSchema applies each one as the column's
  ''' MaxLength. The last attribute is a decimal with precision 5 and scale 0. The msprop entries
  ''' are kept as extended properties that the library reads.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
 "<xs:schema id=""MemFileForsja"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
 "  <xs:element name=""MemFileForsja"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
 "    <xs:complexType>" & vbCrLf &
 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
 "        <xs:element name=""MemFileForsjaFmt"" msprop:format=""MemFileForsjaFmt"" msprop:iFormat=""0"">" & vbCrLf &
 "          <xs:complexType>" & vbCrLf &
 "            <xs:attribute name=""xBARN"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""10"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xBARNN"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""31"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xFORSJ"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""10"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xNAFNF"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""31"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xFDFOR"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""10"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xTEGF"" msprop:direction=""6"" msprop:length=""2"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""2"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xFHEIT"" msprop:direction=""6"" msprop:length=""60"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""60"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xRRNF"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
 "          </xs:complexType>" & vbCrLf &
 "        </xs:element>" & vbCrLf &
 "      </xs:choice>" & vbCrLf &
 "    </xs:complexType>" & vbCrLf &
 "  </xs:element>" & vbCrLf &
 "</xs:schema>"

#End Region


  ''' <summary>
  ''' Set only by InitializeFormats; callers should not use it before Initialize.
  ''' </summary>
  Public FMT As Talnefen_MemFileForsja.MemFileForsjaFmt

#Region "DataRow"


  ''' <summary>
  ''' Typed table whose properties map one column each, in schema order, through the base class's
  ''' Row.
  ''' </summary>
  <Serializable>
  Public Class MemFileForsjaFmt
    Inherits ASNA.DataGate.Client.AdgTable

    ''' <summary>
    ''' Takes the DataTable built from the schema and the owning dataset, and passes both to the
    ''' base class.
    ''' </summary>
    Public Sub New(table As DataTable, ds As ASNA.DataGate.Client.AdgDataSet)
      MyBase.New(table, ds)

    End Sub

#Region "FieldAccessProperties"

    ''' <summary>
    ''' The VectorLength of 10 repeats the schema's maxLength for column 0; if one changes, the
    ''' other has to change with it.
    ''' </summary>
    <ASNA.DataGate.Client.VectorLengthAttribute(10),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6)>
    Public Property xBARN As String
      Get
        ' The cast fails with InvalidCastException when the column holds DBNull instead of a
        ' string.
        Return DirectCast(Row(0), String)
      End Get
      Set(value As String)
        ' Written through the DataRow, so a string longer than 10 characters breaks the column's
        ' MaxLength and the write is refused.
        Row(0) = value
      End Set
    End Property

    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(31)>
    Public Property xBARNN As String
      Get
        Return DirectCast(Row(1), String)
      End Get
      Set(value As String)
        Row(1) = value
      End Set
    End Property

    <ASNA.DataGate.Client.VectorLengthAttribute(10),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6)>
    Public Property xFORSJ As String
      Get
        Return DirectCast(Row(2), String)
      End Get
      Set(value As String)
        Row(2) = value
      End Set
    End Property

    <ASNA.DataGate.Client.VectorLengthAttribute(31),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6)>
    Public Property xNAFNF As String
      Get
        Return DirectCast(Row(3), String)
      End Get
      Set(value As String)
        Row(3) = value
      End Set
    End Property

    ''' <summary>
    ''' Column 4, a 10-character string.
    ''' </summary>
    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(10),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
    Public Property xFDFOR As String
      Get
        Return DirectCast(Row(4), String)
      End Get
      Set(value As String)
        Row(4) = value
      End Set
    End Property

    ''' <summary>
    ''' Column 5, limited to 2 characters, so a value such as "ABC" is rejected by the column's
    ''' MaxLength.
    ''' </summary>
    <ASNA.DataGate.Client.VectorLengthAttribute(2),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
    Public Property xTEGF As String
      Get
        Return DirectCast(Row(5), String)
      End Get
      Set(value As String)
        Row(5) = value
      End Set
    End Property

    ''' <summary>
    ''' Column 6 is the widest field, at up to 60 characters.
    ''' </summary>
    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(60)>
    Public Property xFHEIT As String
      Get
        Return DirectCast(Row(6), String)
      End Get
      Set(value As String)
        Row(6) = value
      End Set
    End Property

    ''' <summary>
    ''' Column 7 is the only numeric field: zoned, five digits, no decimals, as in both
    ''' FixedDecimal(5, 0) and the schema.
    ''' </summary>
    <ASNA.DataGate.Client.FixedDecimalAttribute(5, 0),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned)>
    Public Property xRRNF As [Decimal]
      Get
        ' The column holds a boxed Decimal, so DirectCast unboxes it directly; DBNull makes it
        ' throw.
        Return DirectCast(Row(7), [Decimal])
      End Get
      Set(value As [Decimal])
        ' Stores the Decimal as given; the five-digit, zero-scale limits come from the schema and
        ' the attribute.
        Row(7) = value
      End Set
    End Property

#End Region
  End Class

#End Region
End Class
#End Region

End Namespace
