Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.ComponentModel
Imports System.IO

Namespace MemoryFileBuffers

''' <summary>
''' Typed data set with one record format, MemFile2Fmt, defined by xmlStr.
''' </summary>
<Serializable(),ToolboxItem(False)>
Public Class [Utangards_MemFileU2]
    Inherits AdgDataSet

    ''' <summary>
    ''' Attribute order sets the column index used by each property below, and a reorder misaligns
    ''' every later Row(n). Each xs:maxLength becomes the column's MaxLength, so over-long strings
    ''' throw on assignment. Each maxLength must match the VectorLengthAttribute of its property.
    ''' </summary>
    Public Shared ReadOnly xmlStr AS String _
        = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf _
        & "<xs:schema id=""MemFileU2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf _
        & "  <xs:element name=""MemFileU2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf _
        & "    <xs:complexType>" & vbCrLf _
        & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf _
        & "        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""0"">" & vbCrLf _
        & "          <xs:complexType>" & vbCrLf _
        & "            <xs:attribute name=""yATSIMI"" msprop:direction=""6"" msprop:length=""15"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""15"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""yTEGUND"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""8"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""yATSILY"" msprop:direction=""6"" msprop:length=""40"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""40"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""yATSIBR"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""8"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""yATSIST"" msprop:direction=""6"" msprop:length=""1"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""1"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""yRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf _
        & "          </xs:complexType>" & vbCrLf _
        & "        </xs:element>" & vbCrLf _
        & "      </xs:choice>" & vbCrLf _
        & "    </xs:complexType>" & vbCrLf _
        & "  </xs:element>" & vbCrLf _
        & "</xs:schema>"

    ''' <summary>
    ''' Only names the data set for the AdgDataSet base; no table exists and MemFile2Rec stays
    ''' Nothing until Initialize has read xmlStr.
    ''' </summary>
    Public Sub New()
        MyBase.New("Utangards_MemFileU2")
    End Sub

    ''' <summary>
    ''' Restores an instance from serialized state; like the public constructor, it does not itself
    ''' assign MemFile2Rec.
    ''' </summary>
    Protected Sub New(
        info As System.Runtime.Serialization.SerializationInfo,
        context As System.Runtime.Serialization.StreamingContext)
        ' The SerializationInfo and StreamingContext go to the base unchanged, and any restoring
        ' of columns and rows is done there.
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Each call assigns a new MemFile2Fmt around the table, so a reference taken from an earlier
    ''' call keeps pointing at the old wrapper.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
        ' The table name must match the element name in xmlStr; otherwise Tables(...) returns
        ' Nothing.
        MemFile2Rec = New MemFile2Fmt(Tables("MemFile2Fmt"), Me)
    End Sub

    ''' <summary>
    ''' Reading the schema first creates the MemFile2Fmt table that InitializeFormats looks up, so
    ''' the two calls cannot be swapped.
    ''' </summary>
    Public Overrides Sub Initialize()
        ' The StringReader hands the schema over as text, so no byte decoding takes place; the six
        ' attributes become columns 0 to 5 of table MemFile2Fmt, in the order they are written.
        ReadXmlSchema(New IO.StringReader(xmlStr))
        ' Runs last so the lookup by name finds the table just created; only after this line is
        ' MemFile2Rec no longer Nothing.
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Wraps the DataTable named MemFile2Fmt and hands both it and the owning data set to the
    ''' AdgTable base; each property below maps to one fixed column index.
    ''' </summary>
    <Serializable>
    Public Class MemFile2Fmt
        Inherits AdgTable

        ''' <summary>
        ''' The table passed in is not checked here, so a Nothing from a missed name lookup in
        ''' InitializeFormats is accepted without error.
        ''' </summary>
        Public Sub New(
            dataTable As System.Data.DataTable,
            dataset As AdgDataSet)
            ' Nothing else is stored; every property works through the base class's Row.
            MyBase.New(dataTable, dataset)
        End Sub

        ''' <summary>
        ''' Length 15 matches the first attribute in xmlStr. A DBNull cell makes the cast throw
        ''' InvalidCastException.
        ''' </summary>
        <DirectionAttribute(6),
        VectorLengthAttribute(15),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property yATSIMI() AS [String]
            Get
                ' DirectCast performs no conversion, so it succeeds only when the cell already
                ' holds a String, as the xs:string column stores for any non-null value.
                Return DirectCast(Row(0), String)
            End Get
            Set(eValue As [String])
                ' A 16-character string exceeds the column's MaxLength of 15 and throws here, so
                ' longer values must be shortened before assignment.
                Row(0) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(8),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property yTEGUND() AS [String]
            Get
                ' Index 1 is yTEGUND, the second attribute, limited to 8 characters.
                Return DirectCast(Row(1), String)
            End Get
            Set(eValue As [String])
                ' Same 8-character limit as yATSIBR at index 3; both limits live in xmlStr.
                Row(1) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(40),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property yATSILY() AS [String]
            Get
                ' Index 2 is the widest column of this format, at 40 characters.
                Return DirectCast(Row(2), String)
            End Get
            Set(eValue As [String])
                ' A 41-character value throws instead of being cut to 40.
                Row(2) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(8),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property yATSIBR() AS [String]
            Get
                ' Index 3, the fourth attribute in xmlStr.
                Return DirectCast(Row(3), String)
            End Get
            Set(eValue As [String])
                ' Eight characters, as with yTEGUND; a ninth character throws.
                Row(3) = eValue
            End Set
        End Property

        ''' <summary>
        ''' A single character; the column's MaxLength of 1 rejects anything longer.
        ''' </summary>
        <DirectionAttribute(6),
        VectorLengthAttribute(1),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property yATSIST() AS [String]
            Get
                Return DirectCast(Row(4), String)
            End Get
            Set(eValue As [String])
                ' For example "AB" has length 2, over the limit of 1, and throws.
                Row(4) = eValue
            End Set
        End Property

        ''' <summary>
        ''' Five-digit whole number, -99999 to 99999; the column type does not enforce that limit.
        ''' </summary>
        <DirectionAttribute(6),
        FixedDecimalAttribute(5, 0),
        FieldTypeAttribute(DataTypes.Zoned)>
        Public Property yRRN1() As [Decimal]
            Get
                ' The xs:decimal column holds boxed Decimal values, so the cast unboxes directly;
                ' a DBNull cell still throws.
                Return DirectCast(Row(5), Decimal)
            End Get
            Set(ByVal eValue As Decimal)
                ' Assigning 123456 is stored unchanged, since neither this setter nor the column's
                ' decimal type checks the five-digit precision.
                Row(5) = eValue
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing until InitializeFormats runs.
    ''' </summary>
    Public MemFile2Rec As MemFile2Fmt
End Class

End Namespace
