' Defines an in-memory dataset for a four-field record, three fixed-length strings and one zoned
' number, with a nested typed table that exposes each field as a property. Initialize reads the
' embedded schema to build the table and then calls InitializeFormats, which wraps that table and
' stores the wrapper in FMT. Property getters and setters address columns by position, so they
' rely on the schema's attribute order staying as written.
Namespace MemoryFileBuffers

#Region "Talnefen_MemFile3.MemFile3Fmt (DataRow)"
<Serializable>
<ComponentModel.ToolboxItem(False)>
Public Class Talnefen_MemFile3
  Inherits ASNA.DataGate.Client.AdgDataSet

#Region "Constructors"
  Public Sub New()
    MyBase.New("Talnefen_MemFile3")

  End Sub

  ''' <summary>
  ''' Forwards serialized state to the base DataSet; the serialization runtime needs this
  ''' constructor to rebuild a Serializable subclass.
  ''' </summary>
  Protected Sub New(e As Runtime.Serialization.SerializationInfo, i As Runtime.Serialization.StreamingContext)
    MyBase.New(e, i)

  End Sub
#End Region

#Region "DataSet IO"

  ''' <summary>
  ''' Fetches the MemFile3Fmt table by name. The lookup yields Nothing until ReadXmlSchema has run,
  ''' which is why Initialize calls this second.
  ''' </summary>
  Public Overrides Sub InitializeFormats()
    FMT = New MemFile3Fmt(Me.Tables("MemFile3Fmt"), Me)

  End Sub

  Public Overrides Sub Initialize()
    ' Builds the table and its columns from xmlStr before any typed wrapper is created.
    ReadXmlSchema(New IO.StringReader(xmlStr))
    InitializeFormats()

  End Sub

  ''' <summary>
  ''' Declares columns at positions 0 to 3: strings capped at 50, 8 and 10 characters, and a
  ''' five-digit whole-number decimal. The maxLength values become DataColumn.MaxLength limits
  ''' during ReadXmlSchema.
  ''' </summary>
  Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
 "<xs:schema id=""MemFile3"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
 "  <xs:element name=""MemFile3"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
 "    <xs:complexType>" & vbCrLf &
 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
 "        <xs:element name=""MemFile3Fmt"" msprop:format=""MemFile3Fmt"" msprop:iFormat=""0"">" & vbCrLf &
 "          <xs:complexType>" & vbCrLf &
 "            <xs:attribute name=""xAMTEXT"" msprop:direction=""6"" msprop:length=""50"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""50"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xAMDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""8"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xAMSTUS"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
 "              <xs:simpleType>" & vbCrLf &
 "                <xs:restriction base=""xs:string"">" & vbCrLf &
 "                  <xs:maxLength value=""10"" />" & vbCrLf &
 "                </xs:restriction>" & vbCrLf &
 "              </xs:simpleType>" & vbCrLf &
 "            </xs:attribute>" & vbCrLf &
 "            <xs:attribute name=""xAMRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
 "          </xs:complexType>" & vbCrLf &
 "        </xs:element>" & vbCrLf &
 "      </xs:choice>" & vbCrLf &
 "    </xs:complexType>" & vbCrLf &
 "  </xs:element>" & vbCrLf &
 "</xs:schema>"

#End Region


  ''' <summary>
  ''' Holds the typed table once InitializeFormats has run; it is Nothing before that.
  ''' </summary>
  Public FMT As Talnefen_MemFile3.MemFile3Fmt

#Region "DataRow"


  ''' <summary>
  ''' Each property below reads or writes one column of the base class's Row by its fixed index.
  ''' </summary>
  <Serializable>
  Public Class MemFile3Fmt
    Inherits ASNA.DataGate.Client.AdgTable

    Public Sub New(table As DataTable, ds As ASNA.DataGate.Client.AdgDataSet)
      MyBase.New(table, ds)

    End Sub

#Region "FieldAccessProperties"

    <ASNA.DataGate.Client.VectorLengthAttribute(50),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
    Public Property xAMTEXT As String
      Get
        ' Throws InvalidCastException if the column holds DBNull, because DirectCast does not
        ' convert DBNull to a String.
        Return DirectCast(Row(0), String)
      End Get
      Set(value As String)
        Row(0) = value
      End Set
    End Property

    <ASNA.DataGate.Client.VectorLengthAttribute(8),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
    Public Property xAMDAGS As String
      Get
        Return DirectCast(Row(1), String)
      End Get
      Set(value As String)
        Row(1) = value
      End Set
    End Property

    <ASNA.DataGate.Client.VectorLengthAttribute(10),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
    Public Property xAMSTUS As String
      Get
        Return DirectCast(Row(2), String)
      End Get
      Set(value As String)
        Row(2) = value
      End Set
    End Property

    ''' <summary>
    ''' FixedDecimal(5, 0) matches the schema's precision 5 and scale 0, so the expected range is
    ''' whole values such as 0 to 99999.
    ''' </summary>
    <ASNA.DataGate.Client.FixedDecimalAttribute(5, 0),
    ASNA.DataGate.Client.DirectionAttribute(6),
    ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned)>
    Public Property xAMRRN1 As [Decimal]
      Get
        Return DirectCast(Row(3), [Decimal])
      End Get
      Set(value As [Decimal])
        Row(3) = value
      End Set
    End Property

#End Region
  End Class

#End Region
End Class
#End Region

End Namespace
