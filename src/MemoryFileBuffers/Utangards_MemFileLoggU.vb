' Defines an in-memory, schema-typed record buffer of one table with four fixed-length character
' fields and one five-digit zoned number, built on the DataGate AdgDataSet. Initialize loads the
' embedded XML schema into the dataset, which creates the table "MemFileLoggFmtU" with its
' columns. It then calls InitializeFormats, which wraps that table in the nested MemFileLoggFmtU
' class and stores the wrapper in MemFileLoggRec. Callers then read and write fields through that
' wrapper's typed properties, each mapped to a fixed column position.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.ComponentModel
Imports System.IO

Namespace MemoryFileBuffers

<Serializable(),ToolboxItem(False)>
Public Class [Utangards_MemFileLoggU]
    Inherits AdgDataSet

    ''' <summary>
    ''' Schema read by Initialize. Its attribute order fixes the column positions used by the Row(0)
    ''' to Row(4) indexers below, so reordering attributes here shifts every property. The
    ''' xs:maxLength restrictions become DataColumn.MaxLength, and the msprop attributes become
    ''' column extended properties. All five fields are marked use="required".
    ''' </summary>
    Public Shared ReadOnly xmlStr AS String _
        = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf _
        & "<xs:schema id=""MemFileLoggU"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf _
        & "  <xs:element name=""MemFileLoggU"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf _
        & "    <xs:complexType>" & vbCrLf _
        & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf _
        & "        <xs:element name=""MemFileLoggFmtU"" msprop:format=""MemFileLoggFmtU"" msprop:iFormat=""0"">" & vbCrLf _
        & "          <xs:complexType>" & vbCrLf _
        & "            <xs:attribute name=""xALTEXT"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""30"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xALDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""8"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xALSTTT"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""8"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xALSTUS"" msprop:direction=""6"" msprop:length=""20"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf _
        & "              <xs:simpleType>" & vbCrLf _
        & "                <xs:restriction base=""xs:string"">" & vbCrLf _
        & "                  <xs:maxLength value=""20"" />" & vbCrLf _
        & "                </xs:restriction>" & vbCrLf _
        & "              </xs:simpleType>" & vbCrLf _
        & "            </xs:attribute>" & vbCrLf _
        & "            <xs:attribute name=""xALRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf _
        & "          </xs:complexType>" & vbCrLf _
        & "        </xs:element>" & vbCrLf _
        & "      </xs:choice>" & vbCrLf _
        & "    </xs:complexType>" & vbCrLf _
        & "  </xs:element>" & vbCrLf _
        & "</xs:schema>"

    Public Sub New()
        ' The name passed here is given to the base dataset; it differs from the schema's own id
        ' "MemFileLoggU".
        MyBase.New("Utangards_MemFileLoggU")
    End Sub

    Protected Sub New(
        info As System.Runtime.Serialization.SerializationInfo,
        context As System.Runtime.Serialization.StreamingContext)
        ' Deserialization constructor, required by the DataSet serialization pattern so that the
        ' Serializable attribute above works; the base restores the contents from info.
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Tables("MemFileLoggFmtU") only exists after the schema has been read, so this must run
        ' after ReadXmlSchema; called earlier, the lookup finds no table to wrap.
        MemFileLoggRec = New MemFileLoggFmtU(Tables("MemFileLoggFmtU"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' The schema is parsed from the shared string on every call, so a second Initialize on the
        ' same instance reads the same definitions again before rebuilding the wrapper.
        ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Typed view over the single schema table. Each property maps to one column by index, and its
    ''' attributes repeat the length, type and precision declared in the schema.
    ''' </summary>
    <Serializable>
    Public Class MemFileLoggFmtU
        Inherits AdgTable

        Public Sub New(
            dataTable As System.Data.DataTable,
            dataset As AdgDataSet)
            MyBase.New(dataTable, dataset)
        End Sub

        <DirectionAttribute(6),
        VectorLengthAttribute(30),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xALTEXT() AS [String]
            Get
                ' DirectCast does no conversion, so a column still holding DBNull, such as a row
                ' whose field was never set, throws InvalidCastException here instead of returning
                ' an empty string.
                Return DirectCast(Row(0), String)
            End Get
            Set(eValue As [String])
                Row(0) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(8),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xALDAGS() AS [String]
            Get
                Return DirectCast(Row(1), String)
            End Get
            Set(eValue As [String])
                Row(1) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(8),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xALSTTT() AS [String]
            Get
                Return DirectCast(Row(2), String)
            End Get
            Set(eValue As [String])
                Row(2) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        VectorLengthAttribute(20),
        FieldTypeAttribute(DataTypes.Character)>
        Public Property xALSTUS() AS [String]
            Get
                Return DirectCast(Row(3), String)
            End Get
            Set(eValue As [String])
                Row(3) = eValue
            End Set
        End Property

        <DirectionAttribute(6),
        FixedDecimalAttribute(5, 0),
        FieldTypeAttribute(DataTypes.Zoned)>
        Public Property xALRRN1() As [Decimal]
            Get
                ' Zoned with precision 5 and scale 0 holds whole numbers of at most five digits,
                ' for example 12345 but not 123456. The cast again needs a real Decimal in the
                ' column, not DBNull.
                Return DirectCast(Row(4), Decimal)
            End Get
            Set(ByVal eValue As Decimal)
                Row(4) = eValue
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing until InitializeFormats has run; Initialize sets it, so field access before that
    ''' raises NullReferenceException.
    ''' </summary>
    Public MemFileLoggRec As MemFileLoggFmtU
End Class

End Namespace
