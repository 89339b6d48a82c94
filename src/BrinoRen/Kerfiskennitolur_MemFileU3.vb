' Defines a third in-memory DataGate data set with one four-column record format: three character
' fields and a zoned decimal. The flow matches the other Kerfiskennitolur data sets. A shared
' constructor builds the schema string, Initialize reads it and then wraps the MemFile3Fmt table.
' Typed properties map to fixed column ordinals.
Imports System
Imports System.Data

Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Imports System.Runtime.Serialization

Namespace BrinoRen

  ''' <summary>
  ''' Serializable and hidden from the toolbox. The only table layout is the one in xmlStr.
  ''' </summary>
  <System.Serializable, System.ComponentModel.ToolboxItem(false)> _
  Public Class Kerfiskennitolur_MemFileU3
    Inherits AdgDataSet

    Public Shared ReadOnly xmlStr As String

    Public MemFile3FmtTable As MemFile3Fmt

    Shared Sub New()
      ' Attribute order sets the ordinals from xAMTEXT at 0 to xAMRRN1 at 3. Changing the order
      ' here without changing the Row indexes in MemFile3Fmt would make properties read the wrong
      ' columns.
      xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & ChrW(13) & ChrW(10) & _
        "<xs:schema id=""MemFileU3"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & ChrW(13) & ChrW(10) & _
        "  <xs:element name=""MemFileU3"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & ChrW(13) & ChrW(10) & _
        "    <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & ChrW(13) & ChrW(10) & _
        "        <xs:element name=""MemFile3Fmt"" msprop:format=""MemFile3Fmt"" msprop:iFormat=""0"">" & ChrW(13) & ChrW(10) & _
        "          <xs:complexType>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xAMTEXT"" msprop:direction=""6"" msprop:length=""50"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""50"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xAMDAGS"" msprop:direction=""6"" msprop:length=""8"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""8"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xAMSTUS"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & ChrW(13) & ChrW(10) & _
        "              <xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "                <xs:restriction base=""xs:string"">" & ChrW(13) & ChrW(10) & _
        "                  <xs:maxLength value=""10"" />" & ChrW(13) & ChrW(10) & _
        "                </xs:restriction>" & ChrW(13) & ChrW(10) & _
        "              </xs:simpleType>" & ChrW(13) & ChrW(10) & _
        "            </xs:attribute>" & ChrW(13) & ChrW(10) & _
        "            <xs:attribute name=""xAMRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & ChrW(13) & ChrW(10) & _
        "          </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "        </xs:element>" & ChrW(13) & ChrW(10) & _
        "      </xs:choice>" & ChrW(13) & ChrW(10) & _
        "    </xs:complexType>" & ChrW(13) & ChrW(10) & _
        "  </xs:element>" & ChrW(13) & ChrW(10) & _
        "</xs:schema>"
    End Sub

    Public Sub New()
      MyBase.New("Kerfiskennitolur_MemFileU3")
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The lookup by name yields Nothing unless the schema, with its element named MemFile3Fmt, has
    ''' already been read.
    ''' </summary>
    Public Overrides Sub InitializeFormats()
      MemFile3FmtTable = New MemFile3Fmt(MyBase.Tables("MemFile3Fmt"), Me)
    End Sub

    ''' <summary>
    ''' The schema must be read before the wrapper is created, because InitializeFormats depends on
    ''' the table the schema produces.
    ''' </summary>
    Public Overrides Sub Initialize()
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <System.Serializable()> _
    Public Class MemFile3Fmt
      Inherits AdgTable

      Public Sub New(ByVal table As DataTable, ByVal parent As AdgDataSet)
       MyBase.New(table, parent)
      End Sub

      ''' <summary>
      ''' Column 0 is the widest field at 50 characters. The schema MaxLength rejects a 51-character
      ''' value, and the getter throws InvalidCastException if the cell holds DBNull.
      ''' </summary>
      <VectorLengthAttribute(50), FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6)> _
      Public Property xAMTEXT() As String
        Get
          Return DirectCast(Row(0), String)
        End Get
        Set
          Row(0) = value
        End Set
      End Property

      <FieldTypeAttribute(DataTypes.Char), DirectionAttribute(6), VectorLengthAttribute(8)> _
      Public Property xAMDAGS() As String
        Get
          Return DirectCast(Row(1), String)
        End Get
        Set
          Row(1) = value
        End Set
      End Property

      <FieldTypeAttribute(DataTypes.Char), VectorLengthAttribute(10), DirectionAttribute(6)> _
      Public Property xAMSTUS() As String
        Get
          Return DirectCast(Row(2), String)
        End Get
        Set
          Row(2) = value
        End Set
      End Property

      ''' <summary>
      ''' Zoned decimal with precision 5 and scale 0, so whole numbers up to 99999 fit. It sits at
      ''' ordinal 3, the final column.
      ''' </summary>
      <FixedDecimalAttribute(5, 0), FieldTypeAttribute(DataTypes.Zoned), DirectionAttribute(6)> _
      Public Property xAMRRN1() As Decimal
        Get
          Return DirectCast(Row(3), Decimal)
        End Get
        Set
          Row(3) = value
        End Set
      End Property

    End Class

  End Class


End Namespace
