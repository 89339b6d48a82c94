' Defines a second in-memory DataGate data set with a single six-column record format of five
' character fields and one zoned decimal. As in Kerfiskennitolur_MemFileU1, the schema string is
' built once. Initialize then loads it and wraps the MemFile2Fmt table in a typed accessor class.
' Property getters and setters address columns by ordinal, so they rely on the attribute order in
' the schema.
Imports System
Imports System.Data

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Imports System.Runtime.Serialization

Namespace BrinoRen

  ''' <summary>
  ''' Serializable and hidden from the toolbox. All table structure comes from xmlStr.
  ''' </summary>
  <System.Serializable, System.ComponentModel.ToolboxItem(false)> _
  Public Class Kerfiskennitolur_MemFileU2
    Inherits AdgDataSet

    ''' <summary>
    ''' The lengths in this schema (15, 8, 40, 8, 1) and the precision 5 must match the attributes
    ''' on the MemFile2Fmt properties.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String

    Public MemFile2FmtTable As MemFile2Fmt

    ''' <summary>
    ''' Runs once per process before first use of the type, so the schema text is shared by all
    ''' instances.
    ''' </summary>
    Shared Sub New()
      ' Attribute order fixes the column ordinals: yATSIMI is 0 and yRRN1 is 5. The table is named
      ' MemFile2Fmt, the name InitializeFormats looks up. Each maxLength becomes the column's
      ' MaxLength limit.
      xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & ChrW(13) & ChrW(10) & _
        "<xs:schema id=""MemFileU2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ChrW(13) & ChrW(10) & _
        "  <xs:element name=""MemFileU2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ChrW(13) & ChrW(10) & _
        "    <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ChrW(13) & ChrW(10) & _
        "        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""0"">" & ChrW(13) & ChrW(10) & _
        "          <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yATSIMI"" msprop:direction=""6"" msprop:length=""15"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""15"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yTEGUND"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""8"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yATSILY"" msprop:direction=""6"" msprop:length=""40"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""40"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yATSIBR"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""8"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yATSIST"" msprop:direction=""6"" msprop:length=""1"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""1"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""yRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "          </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "        </xs:element>" & ChrW(13) & ChrW(10) & _
        "      </xs:choice>" & ChrW(13) & ChrW(10) & _
        "    </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "  </xs:element>" & ChrW(13) & ChrW(10) & _
        "</xs:schema>"
    End Sub

    Public Sub New()
      MyBase.New("Kerfiskennitolur_MemFileU2")
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' This needs the schema loaded first. If the name MemFile2Fmt differs from the schema element,
    ''' Tables returns Nothing and the wrapper is built around Nothing.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
      MemFile2FmtTable = New MemFile2Fmt(MyBase.Tables("MemFile2Fmt"), Me)
    End Sub

    ''' <summary>
    ''' Reads the schema before building the typed wrapper, because the wrapper needs the table the
    ''' schema creates.
    ''' </summary>
    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Typed accessors over the one table. Each property reads or writes a fixed ordinal of the
    ''' base class Row member.
    ''' </summary>
    <System.Serializable()> _
    Public Class MemFile2Fmt
      Inherits AdgTable

      Public Sub New(ByVal table As DataTable, ByVal parent As AdgDataSet)
        MyBase.New(table, parent)
      End Sub

      ''' <summary>
      ''' Column 0 is limited to 15 characters by both this attribute and the schema. A longer
      ''' assignment is rejected by the column, not truncated.
      ''' </summary>
      <FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(15), DirectionAttribute(6)> _
      Public Property yATSIMI() As String
        Get
          Return DirectCast(Row(0), String)
        End Get
        Set
          Row(0) = value
        End Set
      End Property

      <FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(8), DirectionAttribute(6)> _
      Public Property yTEGUND() As String
        Get
          Return DirectCast(Row(1), String)
        End Get
        Set
          Row(1) = value
        End Set
      End Property

      ''' <summary>
      ''' At 40 characters this is the widest field of the format. Its getter throws
      ''' InvalidCastException if the cell holds DBNull, since DirectCast does not convert.
      ''' </summary>
      <DirectionAttribute(6), FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(40)> _
      Public Property yATSILY() As String
        Get
          Return DirectCast(Row(2), String)
        End Get
        Set
          Row(2) = value
        End Set
      End Property

      <DirectionAttribute(6), VectorLengthAttribute(8), FieldTypeAttribute(DataTypes.Char)> _
      Public Property yATSIBR() As String
        Get
          Return DirectCast(Row(3), String)
        End Get
        Set
          Row(3) = value
        End Set
      End Property

      ''' <summary>
      ''' A single-character field, still typed as String. Assigning "AB" exceeds MaxLength 1 and is
      ''' refused.
      ''' </summary>
      <VectorLengthAttribute(1), FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6)> _
      Public Property yATSIST() As String
        Get
          Return DirectCast(Row(4), String)
        End Get
        Set
          Row(4) = value
        End Set
      End Property

      ''' <summary>
      ''' Zoned decimal with precision 5 and scale 0, so whole numbers up to 99999 fit. It is the
      ''' last column, ordinal 5.
      ''' </summary>
      <DirectionAttribute(6), FixedDecimalAttribute(5, 0), FieldTypeAttribute(DataTypes.Zoned)> _
      Public Property yRRN1() As Decimal
        Get
          Return DirectCast(Row(5), Decimal)
        End Get
        Set
          Row(5) = value
        End Set
      End Property

    End Class

  End Class


End Namespace
