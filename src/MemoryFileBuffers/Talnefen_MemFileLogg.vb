' Keeps a five-field record in memory: four fixed-length text fields and one zoned number, held as
' a DataGate dataset with one table. Initialize loads the embedded schema to create that table and
' then runs InitializeFormats, which wraps it in the nested typed class and stores it in FMT. The
' typed properties address columns by index 0 to 4, matching the order of attributes in xmlStr.
Namespace MemoryFileBuffers

#Region "Talnefen_MemFileLogg.MemFileLoggFmt (DataRow)"
<Serializable>
<ComponentModel.ToolboxItem(False)>
Public Class Talnefen_MemFileLogg
  Inherits ASNA.DataGate.Client.AdgDataSet

#Region "Constructors"
  Public Sub New()
    MyBase.New("Talnefen_MemFileLogg")

  End Sub

  ''' <summary>
  ''' The serialization runtime calls this constructor when it restores the dataset; the state is
  ''' passed unchanged to the base class.
  ''' </summary>
  Protected Sub New(e As Runtime.Serialization.SerializationInfo, i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)

  End Sub
#End Region

#Region "DataSet IO"

  ''' <summary>
  ''' The name looked up here must equal the table element in xmlStr, and the schema must already be
  ''' read, or the lookup returns Nothing.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    FMT = New MemFileLoggFmt(Me.Tables("MemFileLoggFmt"), Me)

  End Sub

  Public Overrides Sub Initialize()
    ' Order matters: ReadXmlSchema creates the table before InitializeFormats looks it up.
    ReadXmlSchema(New IO.StringReader(xmlStr))
    InitializeFormats()

  End Sub

  ''' <summary>
  ''' One table with required columns at positions 0 to 4: text of at most 30, 8, 8 and 20
  ''' characters, then a five-digit whole-number decimal. ReadXmlSchema turns each maxLength into a
  ''' DataColumn.MaxLength limit.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
 "<xs:schema id=""MemFileLogg"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
 "  <xs:element name=""MemFileLogg"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
 "    <xs:complexType>" & vbCrLf &
 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
 "        <xs:element name=""MemFileLoggFmt"" msprop:format=""MemFileLoggFmt"" msprop:iFormat=""0"">" & vbCrLf &
 "          <xs:complexType>" & vbCrLf &
 "            <xs:attribute name=""xALTEXT"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""30"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xALDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""8"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xALSTTT"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""8"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xALSTUS"" msprop:direction=""6"" msprop:length=""20"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""20"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xALRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
 "          </xs:complexType>" & vbCrLf &
 "        </xs:element>" & vbCrLf &
 "      </xs:choice>" & vbCrLf &
 "    </xs:complexType>" & vbCrLf &
 "  </xs:element>" & vbCrLf &
 "</xs:schema>"

#End Region


  ''' <summary>
  ''' Nothing until InitializeFormats assigns the wrapper.
  ''' </summary>
  Public FMT As Talnefen_MemFileLogg.MemFileLoggFmt

#Region "DataRow"


  ''' <summary>
  ''' Each property below maps one column of the base class's Row by fixed position.
  ''' </summary>
  <Serializable>
  Public Class MemFileLoggFmt
    Inherits ASNA.DataGate.Client.AdgTable

    Public Sub New(table As DataTable, ds As ASNA.DataGate.Client.AdgDataSet)
      MyBase.New(table, ds)

    End Sub

#Region "FieldAccessProperties"

    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(30)>
    Public Property xALTEXT As String
      Get
        ' Column 0, up to 30 characters. A DBNull value makes DirectCast throw instead of
        ' returning Nothing.
        Return DirectCast(Row(0), String)
      End Get
      Set(value As String)
        Row(0) = value
      End Set
    End Property

    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(8)>
    Public Property xALDAGS As String
      Get
        Return DirectCast(Row(1), String)
      End Get
      Set(value As String)
        Row(1) = value
      End Set
    End Property

    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(8)>
    Public Property xALSTTT As String
      Get
        Return DirectCast(Row(2), String)
      End Get
      Set(value As String)
        Row(2) = value
      End Set
    End Property

    <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.VectorLengthAttribute(20)>
    Public Property xALSTUS As String
      Get
        Return DirectCast(Row(3), String)
      End Get
      Set(value As String)
        Row(3) = value
      End Set
    End Property

    ''' <summary>
    ''' Column 4 uses precision 5 and scale 0, so a value like 250 is valid and has no fractional
    ''' part.
    ''' </summary>
    <ASNA.DataGate.Client.FixedDecimalAttribute(5, 0),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned)>
    Public Property xALRRN1 As [Decimal]
      Get
        ' Unboxes the stored Decimal; this fails with InvalidCastException if the column is
        ' DBNull.
        Return DirectCast(Row(4), [Decimal])
      End Get
      Set(value As [Decimal])
        ' Writes the boxed value into column 4 of the row.
        Row(4) = value
      End Set
    End Property

#End Region
  End Class

#End Region
End Class
#End Region

End Namespace
