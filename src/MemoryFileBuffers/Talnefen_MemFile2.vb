' Gives typed, in-memory record storage for a six-field format: a DataGate dataset whose single
' table is built from an embedded XML schema, plus a nested table wrapper whose properties read
' and write row values by column position. Initialize must run first: it loads the schema into the
' dataset and only then creates the wrapper and stores it in FMT, so FMT stays Nothing until that
' call. Each property's column index must match the position of its attribute in the schema,
' because the table's columns are created in that order.
Namespace MemoryFileBuffers

#Region "Talnefen_MemFile2.MemFile2Fmt (DataRow)"
''' <summary>
''' Marked serializable and hidden from the designer toolbox; deserialization goes through the
''' protected constructor below.
''' </summary>
<Serializable>
<ComponentModel.ToolboxItem(False)>
Public Class Talnefen_MemFile2
  Inherits ASNA.DataGate.Client.AdgDataSet

#Region "Constructors"
  Public Sub New()
    MyBase.New("Talnefen_MemFile2")

  End Sub

  ''' <summary>
  ''' Deserialization constructor that the serialization runtime calls for a Serializable DataSet
  ''' subclass; it only hands the stored info and context to the base class.
  ''' </summary>
  Protected Sub New(e As Runtime.Serialization.SerializationInfo, i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)

  End Sub
#End Region

#Region "DataSet IO"

  ''' <summary>
  ''' Looks up the table by name and wraps it in the typed accessor. Looking up a name that is not
  ''' in the collection returns Nothing, so this has to run after ReadXmlSchema has created the
  ''' table.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    FMT = New MemFile2Fmt(Me.Tables("MemFile2Fmt"), Me)

  End Sub

  Public Overrides Sub Initialize()
    ' Reading the schema first creates the MemFile2Fmt table and its six columns in declared
    ' order; InitializeFormats depends on that table already existing.
    ReadXmlSchema(New IO.StringReader(xmlStr))
    InitializeFormats()

  End Sub

  ''' <summary>
  ''' Schema for one table with five required strings and one zoned decimal. ReadXmlSchema turns
  ''' each maxLength into the column's MaxLength, so writing a 16-character string to the
  ''' 15-character first column is rejected by the DataTable. Attribute order fixes the column
  ''' positions 0 to 5 that the properties use, so reordering attributes here without renumbering
  ''' the Row indexes would mix up fields. The msprop values become extended properties that the
  ''' library reads.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
 "<xs:schema id=""MemFile2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
 "  <xs:element name=""MemFile2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
 "    <xs:complexType>" & vbCrLf &
 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
 "        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""0"">" & vbCrLf &
 "          <xs:complexType>" & vbCrLf &
 "            <xs:attribute name=""yATSIMI"" msprop:direction=""6"" msprop:length=""15"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""15"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""yTEGUND"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""8"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""yATSILY"" msprop:direction=""6"" msprop:length=""40"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""40"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""yATSIBR"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""8"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""yATSIST"" msprop:direction=""6"" msprop:length=""1"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""1"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""yRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
 "          </xs:complexType>" & vbCrLf &
 "        </xs:element>" & vbCrLf &
 "      </xs:choice>" & vbCrLf &
 "    </xs:complexType>" & vbCrLf &
 "  </xs:element>" & vbCrLf &
 "</xs:schema>"

#End Region


  ''' <summary>
  ''' Typed view of the dataset's one table; only InitializeFormats assigns it, so it is Nothing
  ''' before Initialize runs.
  ''' </summary>
  Public FMT As Talnefen_MemFile2.MemFile2Fmt

#Region "DataRow"


  ''' <summary>
  ''' Typed wrapper over the table: each property maps one column by index through the base class's
  ''' Row, and its attributes repeat the schema's field type and length.
  ''' </summary>
  <Serializable>
  Public Class MemFile2Fmt
    Inherits ASNA.DataGate.Client.AdgTable

    Public Sub New(table As DataTable, ds As ASNA.DataGate.Client.AdgDataSet)
      MyBase.New(table, ds)

    End Sub

#Region "FieldAccessProperties"

    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.VectorLengthAttribute(15)>
    Public Property yATSIMI As String
      Get
        ' DirectCast needs the stored object to already be a String; if the column holds DBNull,
        ' this throws InvalidCastException rather than returning Nothing.
        Return DirectCast(Row(0), String)
      End Get
      Set(value As String)
        ' The write goes through the DataRow, so the column's MaxLength of 15 applies to the
        ' value.
        Row(0) = value
      End Set
    End Property

    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.VectorLengthAttribute(8)>
    Public Property yTEGUND As String
      Get
        Return DirectCast(Row(1), String)
      End Get
      Set(value As String)
        Row(1) = value
      End Set
    End Property

    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.VectorLengthAttribute(40)>
    Public Property yATSILY As String
      Get
        Return DirectCast(Row(2), String)
      End Get
      Set(value As String)
        Row(2) = value
      End Set
    End Property

    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.VectorLengthAttribute(8)>
    Public Property yATSIBR As String
      Get
        Return DirectCast(Row(3), String)
      End Get
      Set(value As String)
        Row(3) = value
      End Set
    End Property

    <ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.VectorLengthAttribute(1)>
    Public Property yATSIST As String
      Get
        Return DirectCast(Row(4), String)
      End Get
      Set(value As String)
        Row(4) = value
      End Set
    End Property

    <ASNA.DataGate.Client.FixedDecimalAttribute(5, 0),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned)>
    Public Property yRRN1 As [Decimal]
      Get
        ' Precision 5 and scale 0, in both the attribute and the schema, mean whole numbers of up
        ' to five digits, such as 12345. The DirectCast throws if the column holds DBNull.
        Return DirectCast(Row(5), [Decimal])
      End Get
      Set(value As [Decimal])
        Row(5) = value
      End Set
    End Property

#End Region
  End Class

#End Region
End Class
#End Region

End Namespace
