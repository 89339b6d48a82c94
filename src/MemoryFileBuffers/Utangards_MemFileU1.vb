' Defines an in-memory, schema-typed record buffer on the DataGate AdgDataSet. Its single table
' has eleven fields: seven fixed-length character fields, two zoned numbers and two booleans.
' Initialize parses the embedded XML schema into the dataset, which creates the table
' "MemFile1Fmt". It then calls InitializeFormats, which wraps that table in the nested MemFile1Fmt
' class and publishes it through MemFile1Rec. Every field is reached through a typed property that
' reads or writes a fixed column index of the wrapper's current Row, so the property indexes and
' the schema's attribute order must stay aligned.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.ComponentModel
Imports System.IO

Namespace MemoryFileBuffers

<Serializable(),ToolboxItem(False)>
Public Class [Utangards_MemFileU1]
    Inherits AdgDataSet

    ''' <summary>
    ''' Schema consumed by Initialize. Attribute order here gives column indexes 0 through 10: six
    ''' character fields, the zoned xATAldur, the character xATPOFA, two booleans and the zoned
    ''' xRRN1. Inserting or moving an attribute would misalign every later Row(n) property.
    ''' Character lengths become DataColumn.MaxLength values, and msprop attributes become extended
    ''' properties read by the DataGate layer.
    ''' </summary>
    Public Shared ReadOnly xmlStr AS String _
        = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf _
        & "<xs:schema id=""MemFileU1"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf _
        & "  <xs:element name=""MemFileU1"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf _
        & "    <xs:complexType>" & vbCrLf _
        & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf _
        & "        <xs:element name=""MemFile1Fmt"" msprop:format=""MemFile1Fmt"" msprop:iFormat=""0"">" & vbCrLf _
        & "          <xs:complexType>" & vbCrLf _
        & "            <xs:attribute name=""xATKENNstrik"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""11"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATKENN"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""10"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATNAFN"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""31"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATSKSV"" msprop:direction=""6"" msprop:length=""4"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""4"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATHEIM"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""21"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATPONR"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""3"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xATAldur"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & vbCrLf _
        & "            <xs:attribute name=""xATPOFA"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""21"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xSimi"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & vbCrLf _
        & "            <xs:attribute name=""xAnnall"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & vbCrLf _
        & "            <xs:attribute name=""xRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf _
        & "          </xs:complexType>" & vbCrLf _
        & "        </xs:element>" & vbCrLf _
        & "      </xs:choice>" & vbCrLf _
        & "    </xs:complexType>" & vbCrLf _
        & "  </xs:element>" & vbCrLf _
        & "</xs:schema>"

    Public Sub New()
        ' The name passed here is given to the base dataset; it differs from the schema id
        ' "MemFileU1".
        MyBase.New("Utangards_MemFileU1")
    End Sub

    Protected Sub New(
        info As System.Runtime.Serialization.SerializationInfo,
        context As System.Runtime.Serialization.StreamingContext)
        ' Deserialization constructor used when a serialized instance is rebuilt; the base
        ' restores its contents from info and context.
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Depends on ReadXmlSchema having created the "MemFile1Fmt" table. Called on its own
        ' before that, the lookup finds no table to wrap.
        MemFile1Rec = New MemFile1Fmt(Tables("MemFile1Fmt"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' Schema first, then formats; reversing these two calls leaves MemFile1Rec without a table
        ' to wrap.
        ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Typed accessor class. The attributes on each property repeat the schema's direction, length
    ''' and numeric precision so that field metadata can be read by reflection as well as from the
    ''' dataset.
    ''' </summary>
    <Serializable>
    Public Class MemFile1Fmt
        Inherits AdgTable

        Public Sub New(
            dataTable As System.Data.DataTable,
            dataset As AdgDataSet)
            MyBase.New(dataTable, dataset)
        End Sub

        <DirectionAttribute(6),
        VectorLengthAttribute(11),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATKENNstrik() AS [String]
            Get
                ' Index 0 is the first attribute in the schema, xATKENNstrik. DirectCast throws
                ' InvalidCastException if the column still holds DBNull.
                Return DirectCast(Row(0), String)
            End Get
            Set(eValue As [String])
                ' With MaxLength 11 taken from the schema, assigning a 12-character string is
                ' rejected by the DataColumn with an ArgumentException rather than being cut to
                ' fit.
                Row(0) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(10),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATKENN() AS [String]
            Get
                Return DirectCast(Row(1), String)
            End Get
            Set(eValue As [String])
                Row(1) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(31),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATNAFN() AS [String]
            Get
                Return DirectCast(Row(2), String)
            End Get
            Set(eValue As [String])
                Row(2) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(4),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATSKSV() AS [String]
            Get
                Return DirectCast(Row(3), String)
            End Get
            Set(eValue As [String])
                Row(3) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(21),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATHEIM() AS [String]
            Get
                Return DirectCast(Row(4), String)
            End Get
            Set(eValue As [String])
                Row(4) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(3),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATPONR() AS [String]
            Get
                Return DirectCast(Row(5), String)
            End Get
            Set(eValue As [String])
                Row(5) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        FixedDecimalAttribute(3, 0),
        FieldTypeAttribute(DataTypes.Zoned)>
        Public Property xATAldur() As [Decimal]
            Get
                ' Zoned precision 3, scale 0: whole numbers of up to three digits, for example 120
                ' fits and 1200 does not.
                Return DirectCast(Row(6), Decimal)
            End Get
            Set(ByVal eValue As Decimal)
                ' The value is stored as given; the three-digit limit is recorded in the
                ' attributes and the schema, but this setter does not check it.
                Row(6) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(21),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xATPOFA() AS [String]
            Get
                Return DirectCast(Row(7), String)
            End Get
            Set(eValue As [String])
                Row(7) = eValue
            End Set
        End Property

        ''' <summary>
        ''' Boolean fields carry only the direction attribute, since the schema gives them no length
        ''' or precision.
        ''' </summary>
        <DirectionAttribute(6)>
        Public Property xSimi() As [Boolean]
            Get
                ' Requires a Boolean already stored in column 8; DBNull, which a column holds
                ' before it is first set, makes the cast throw.
                Return DirectCast(Row(8), Boolean)
            End Get
            Set
                ' Uses the implicit Value parameter of the property setter, unlike the eValue form
                ' used by the other properties.
                Row(8) = Value
            End Set
        End Property

        <DirectionAttribute(6)>
        Public Property xAnnall() As [Boolean]
            Get
                Return DirectCast(Row(9), Boolean)
            End Get
            Set
                Row(9) = Value
            End Set
        End Property

        <DirectionAttribute(6),
        FixedDecimalAttribute(5, 0),
        FieldTypeAttribute(DataTypes.Zoned)>
        Public Property xRRN1() As [Decimal]
            Get
                ' Last column, index 10, a five-digit zoned whole number like xATAldur but with
                ' precision 5 instead of 3.
                Return DirectCast(Row(10), Decimal)
            End Get
            Set(ByVal eValue As Decimal)
                Row(10) = eValue
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Assigned by InitializeFormats; remains Nothing until Initialize or InitializeFormats has run
    ''' on this instance.
    ''' </summary>
    Public MemFile1Rec As MemFile1Fmt
End Class

End Namespace
