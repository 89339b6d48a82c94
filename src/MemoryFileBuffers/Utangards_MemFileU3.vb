Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.ComponentModel
Imports System.IO

Namespace MemoryFileBuffers

''' <summary>
''' Typed data set with one record format, MemFile3Fmt, built from xmlStr.
''' </summary>
<Serializable(),ToolboxItem(False)>
Public Class [Utangards_MemFileU3]
    Inherits AdgDataSet

    ''' <summary>
    ''' Properties read columns by position, so this attribute order is the index map for Row(0) to
    ''' Row(3). Each xs:maxLength becomes the column's MaxLength, and a longer string throws on
    ''' assignment.
    ''' </summary>
    Public Shared ReadOnly xmlStr AS String _
        = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf _
        & "<xs:schema id=""MemFileU3"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf _
        & "  <xs:element name=""MemFileU3"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf _
        & "    <xs:complexType>" & vbCrLf _
        & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf _
        & "        <xs:element name=""MemFile3Fmt"" msprop:format=""MemFile3Fmt"" msprop:iFormat=""0"">" & vbCrLf _
        & "          <xs:complexType>" & vbCrLf _
        & "            <xs:attribute name=""xAMTEXT"" msprop:direction=""6"" msprop:length=""50"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""50"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xAMDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""8"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xAMSTUS"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""10"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xAMRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf _
        & "          </xs:complexType>" & vbCrLf _
        & "        </xs:element>" & vbCrLf _
        & "      </xs:choice>" & vbCrLf _
        & "    </xs:complexType>" & vbCrLf _
        & "  </xs:element>" & vbCrLf _
        & "</xs:schema>"

    ''' <summary>
    ''' Only names the data set for the base class; MemFile3Rec stays Nothing and no table exists
    ''' until Initialize runs.
    ''' </summary>
    Public Sub New()
        MyBase.New("Utangards_MemFileU3")
    End Sub

    ''' <summary>
    ''' Deserialization path: state is passed to the AdgDataSet base, and this constructor does not
    ''' assign MemFile3Rec itself.
    ''' </summary>
    Protected Sub New(
        info As System.Runtime.Serialization.SerializationInfo,
        context As System.Runtime.Serialization.StreamingContext)
        ' SerializationInfo and StreamingContext go to the base unchanged.
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Calling this again builds a fresh MemFile3Fmt over the table and replaces MemFile3Rec; older
    ''' references still hold the previous wrapper.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
        ' The table name must match the element name in xmlStr, or the wrapper is built on
        ' Nothing.
        MemFile3Rec = New MemFile3Fmt(Tables("MemFile3Fmt"), Me)
    End Sub

    ''' <summary>
    ''' ReadXmlSchema must run first, since it creates the table InitializeFormats looks up.
    ''' </summary>
    Public Overrides Sub Initialize()
        ' The four attributes of xmlStr become columns 0 to 3 of table MemFile3Fmt; the text goes
        ' in through a StringReader, so no byte decoding takes place.
        ReadXmlSchema(New IO.StringReader(xmlStr))
        ' Only after this line is MemFile3Rec usable.
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Binds one DataTable and its owning data set through the AdgTable base; the properties below
    ''' reach their columns only by index.
    ''' </summary>
    <Serializable>
    Public Class MemFile3Fmt
        Inherits AdgTable

        ''' <summary>
        ''' A Nothing table passes through unchecked, which is what happens if the name in
        ''' InitializeFormats does not match.
        ''' </summary>
        Public Sub New(
            dataTable As System.Data.DataTable,
            dataset As AdgDataSet)
            ' No extra state; every property reads and writes through the base class's Row.
            MyBase.New(dataTable, dataset)
        End Sub

        ''' <summary>
        ''' Fifty characters, the widest column here. A DBNull cell makes DirectCast throw.
        ''' </summary>
        <DirectionAttribute(6),
        VectorLengthAttribute(50),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xAMTEXT() AS [String]
            Get
                ' Index 0 is xAMTEXT, the first attribute; the cast only unboxes a String and
                ' performs no conversion.
                Return DirectCast(Row(0), String)
            End Get
            Set(eValue As [String])
                ' A 51-character string exceeds MaxLength 50 and throws rather than being
                ' truncated.
                Row(0) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(8),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xAMDAGS() AS [String]
            Get
                ' Index 1, limited to 8 characters by xmlStr.
                Return DirectCast(Row(1), String)
            End Get
            Set(eValue As [String])
                ' Nine characters or more throw on assignment.
                Row(1) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(10),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xAMSTUS() AS [String]
            Get
                ' Index 2, the third attribute, with a 10-character limit.
                Return DirectCast(Row(2), String)
            End Get
            Set(eValue As [String])
                ' For example an 11-character value is rejected by the column.
                Row(2) = eValue
            End Set
        End Property

        ''' <summary>
        ''' Whole number of up to five digits, -99999 to 99999, at index 3 as the last attribute.
        ''' </summary>
        <DirectionAttribute(6),
        FixedDecimalAttribute(5, 0),
        FieldTypeAttribute(DataTypes.Zoned)>
        Public Property xAMRRN1() As [Decimal]
            Get
                ' The xs:decimal column stores Decimal, so the cast unboxes directly; a DBNull
                ' cell throws InvalidCastException.
                Return DirectCast(Row(3), Decimal)
            End Get
            Set(ByVal eValue As Decimal)
                ' Nothing in this setter or the column's decimal type limits the value to five
                ' digits, so 100000 is stored as is.
                Row(3) = eValue
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing until InitializeFormats runs.
    ''' </summary>
    Public MemFile3Rec As MemFile3Fmt
End Class

End Namespace
