Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace MemoryFileBuffers

<Serializable(), ToolboxItem(False)> Public Class Horfinna_MemFileLoggH
   Inherits AdgDataSet

   Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                            "<xs:schema id=""MemFileLoggH"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                            "  <xs:element name=""MemFileLoggH"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
                            "    <xs:complexType>" & vbCrLf &
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                            "        <xs:element name=""MemFileLoggFmtH"" msprop:format=""MemFileLoggFmtH"" msprop:iFormat=""0"">" & vbCrLf &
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
#Region "Constructor"
Public Sub New()
   MyBase.New("Horfinna_MemFileLoggH")
End Sub
#End Region
Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
   MyBase.New(info, context)
End Sub
#Region "Table Types"
<Serializable()> Public Class MemFileLoggFmtH
   Inherits AdgTable

   Public Sub New(dt As DataTable, ds As AdgDataSet)
      MyBase.New(dt, ds)
   End Sub


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(30)> _
   Public Property xALTEXT() As String
      Get
         Return DirectCast(Row(0), String)
      End Get
      Set(ByVal value As String)
         Row(0) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(8)> _
   Public Property xALDAGS() As String
      Get
         Return DirectCast(Row(1), String)
      End Get
      Set(ByVal value As String)
         Row(1) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(8)> _
   Public Property xALSTTT() As String
      Get
         Return DirectCast(Row(2), String)
      End Get
      Set(ByVal value As String)
         Row(2) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(20)> _
   Public Property xALSTUS() As String
      Get
         Return DirectCast(Row(3), String)
      End Get
      Set(ByVal value As String)
         Row(3) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Zoned)> _
   <FixedDecimal(5, 0)> _
   Public Property xALRRN1() As Decimal
      Get
         Return DirectCast(Row(4), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(4) = value
      End Set
   End Property


End Class

#End Region
#Region "Formats"
Public xALFmtH As MemFileLoggFmtH
#End Region
#Region "Initialization methods"
Public Overrides Sub InitializeFormats()
  xALFmtH  = New MemFileLoggFmtH(MyBase.Tables( "MemFileLoggFmtH"), Me)
End Sub
Public Overrides Sub Initialize()
   Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
   Me.InitializeFormats()
End Sub
#End Region
End Class

End Namespace

Namespace MemoryFileBuffers

<Serializable(), ToolboxItem(False)> Public Class Postnumer_MemPonr
   Inherits AdgDataSet

   Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                            "<xs:schema id=""MemPonr"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                            "  <xs:element name=""MemPonr"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
                            "    <xs:complexType>" & vbCrLf &
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                            "        <xs:element name=""MemFileFmt"" msprop:format=""MemFileFmt"" msprop:iFormat=""0"">" & vbCrLf &
                            "          <xs:complexType>" & vbCrLf &
                            "            <xs:attribute name=""mPonr"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
                            "            <xs:attribute name=""mPostfang"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""21"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""mRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
                            "          </xs:complexType>" & vbCrLf &
                            "        </xs:element>" & vbCrLf &
                            "      </xs:choice>" & vbCrLf &
                            "    </xs:complexType>" & vbCrLf &
                            "  </xs:element>" & vbCrLf &
                            "</xs:schema>"
#Region "Constructor"
Public Sub New()
   MyBase.New("Postnumer_MemPonr")
End Sub
#End Region
Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
   MyBase.New(info, context)
End Sub
#Region "Table Types"
<Serializable()> Public Class MemFileFmt
   Inherits AdgTable

   Public Sub New(dt As DataTable, ds As AdgDataSet)
      MyBase.New(dt, ds)
   End Sub


   <FieldType(DataTypes.Packed)> _
   <FixedDecimal(3, 0)> _
   <Direction(6)> _
   Public Property mPonr() As Decimal
      Get
         Return DirectCast(Row(0), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(0) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <VectorLength(21)> _
   <Direction(6)> _
   Public Property mPostfang() As String
      Get
         Return DirectCast(Row(1), String)
      End Get
      Set(ByVal value As String)
         Row(1) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Zoned)> _
   <FixedDecimal(5, 0)> _
   Public Property mRRN1() As Decimal
      Get
         Return DirectCast(Row(2), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(2) = value
      End Set
   End Property


End Class

#End Region
#Region "Formats"
Public mFmt As MemFileFmt
#End Region
#Region "Initialization methods"
Public Overrides Sub InitializeFormats()
  mFmt  = New MemFileFmt(MyBase.Tables( "MemFileFmt"), Me)
End Sub
Public Overrides Sub Initialize()
   Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
   Me.InitializeFormats()
End Sub
#End Region
End Class

End Namespace

Namespace MemoryFileBuffers

<Serializable(), ToolboxItem(False)> Public Class Sveitarfelag_MemSvfe
   Inherits AdgDataSet

   Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                            "<xs:schema id=""MemSvfe"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                            "  <xs:element name=""MemSvfe"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
                            "    <xs:complexType>" & vbCrLf &
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                            "        <xs:element name=""MemFileFmt"" msprop:format=""MemFileFmt"" msprop:iFormat=""0"">" & vbCrLf &
                            "          <xs:complexType>" & vbCrLf &
                            "            <xs:attribute name=""mSvfe"" msprop:direction=""6"" msprop:length=""4"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""4"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""mSveitarf"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""30"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""mSveittgf"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""30"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""mRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
                            "          </xs:complexType>" & vbCrLf &
                            "        </xs:element>" & vbCrLf &
                            "      </xs:choice>" & vbCrLf &
                            "    </xs:complexType>" & vbCrLf &
                            "  </xs:element>" & vbCrLf &
                            "</xs:schema>"
#Region "Constructor"
Public Sub New()
   MyBase.New("Sveitarfelag_MemSvfe")
End Sub
#End Region
Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
   MyBase.New(info, context)
End Sub
#Region "Table Types"
<Serializable()> Public Class MemFileFmt
   Inherits AdgTable

   Public Sub New(dt As DataTable, ds As AdgDataSet)
      MyBase.New(dt, ds)
   End Sub


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(4)> _
   Public Property mSvfe() As String
      Get
         Return DirectCast(Row(0), String)
      End Get
      Set(ByVal value As String)
         Row(0) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(30)> _
   Public Property mSveitarf() As String
      Get
         Return DirectCast(Row(1), String)
      End Get
      Set(ByVal value As String)
         Row(1) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(30)> _
   Public Property mSveittgf() As String
      Get
         Return DirectCast(Row(2), String)
      End Get
      Set(ByVal value As String)
         Row(2) = value
      End Set
   End Property


   <FieldType(DataTypes.Zoned)> _
   <FixedDecimal(5, 0)> _
   <Direction(6)> _
   Public Property mRRN1() As Decimal
      Get
         Return DirectCast(Row(3), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(3) = value
      End Set
   End Property


End Class

#End Region
#Region "Formats"
Public mFmt As MemFileFmt
#End Region
#Region "Initialization methods"
Public Overrides Sub InitializeFormats()
  mFmt  = New MemFileFmt(MyBase.Tables( "MemFileFmt"), Me)
End Sub
Public Overrides Sub Initialize()
   Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
   Me.InitializeFormats()
End Sub
#End Region
End Class

End Namespace

Namespace MemoryFileBuffers

<Serializable(), ToolboxItem(False)> Public Class Talnefen_MemFile1
   Inherits AdgDataSet

   Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                            "<xs:schema id=""MemFile1"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                            "  <xs:element name=""MemFile1"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
                            "    <xs:complexType>" & vbCrLf &
                            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                            "        <xs:element name=""MemFile1Fmt"" msprop:format=""MemFile1Fmt"" msprop:iFormat=""0"">" & vbCrLf &
                            "          <xs:complexType>" & vbCrLf &
                            "            <xs:attribute name=""xATKENNstrik"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""11"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATKENN"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""10"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATNAFN"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""31"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATHEIM"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""21"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATPONR"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""3"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATAldur"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
                            "            <xs:attribute name=""xSimi"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & vbCrLf &
                            "            <xs:attribute name=""xAnnall"" msprop:direction=""6"" type=""xs:boolean"" use=""required"" />" & vbCrLf &
                            "            <xs:attribute name=""xATEINK"" msprop:direction=""6"" msprop:length=""1"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""1"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xATFJSK"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
                            "              <xs:simpleType>" & vbCrLf &
                            "                <xs:restriction base=""xs:string"">" & vbCrLf &
                            "                  <xs:maxLength value=""10"" />" & vbCrLf &
                            "                </xs:restriction>" & vbCrLf &
                            "              </xs:simpleType>" & vbCrLf &
                            "            </xs:attribute>" & vbCrLf &
                            "            <xs:attribute name=""xRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
                            "          </xs:complexType>" & vbCrLf &
                            "        </xs:element>" & vbCrLf &
                            "      </xs:choice>" & vbCrLf &
                            "    </xs:complexType>" & vbCrLf &
                            "  </xs:element>" & vbCrLf &
                            "</xs:schema>"
#Region "Constructor"
Public Sub New()
   MyBase.New("Talnefen_MemFile1")
End Sub
#End Region
Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
   MyBase.New(info, context)
End Sub
#Region "Table Types"
<Serializable()> Public Class MemFile1Fmt
   Inherits AdgTable

   Public Sub New(dt As DataTable, ds As AdgDataSet)
      MyBase.New(dt, ds)
   End Sub


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(11)> _
   Public Property xATKENNstrik() As String
      Get
         Return DirectCast(Row(0), String)
      End Get
      Set(ByVal value As String)
         Row(0) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(10)> _
   Public Property xATKENN() As String
      Get
         Return DirectCast(Row(1), String)
      End Get
      Set(ByVal value As String)
         Row(1) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(31)> _
   Public Property xATNAFN() As String
      Get
         Return DirectCast(Row(2), String)
      End Get
      Set(ByVal value As String)
         Row(2) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(21)> _
   Public Property xATHEIM() As String
      Get
         Return DirectCast(Row(3), String)
      End Get
      Set(ByVal value As String)
         Row(3) = value
      End Set
   End Property


   <FieldType(DataTypes.Char)> _
   <Direction(6)> _
   <VectorLength(3)> _
   Public Property xATPONR() As String
      Get
         Return DirectCast(Row(4), String)
      End Get
      Set(ByVal value As String)
         Row(4) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Zoned)> _
   <FixedDecimal(3, 0)> _
   Public Property xATAldur() As Decimal
      Get
         Return DirectCast(Row(5), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(5) = value
      End Set
   End Property


   <Direction(6)> _
   Public Property xSimi() As Boolean
      Get
         Return DirectCast(Row(6), Boolean)
      End Get
      Set(ByVal value As Boolean)
         Row(6) = value
      End Set
   End Property


   <Direction(6)> _
   Public Property xAnnall() As Boolean
      Get
         Return DirectCast(Row(7), Boolean)
      End Get
      Set(ByVal value As Boolean)
         Row(7) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(1)> _
   Public Property xATEINK() As String
      Get
         Return DirectCast(Row(8), String)
      End Get
      Set(ByVal value As String)
         Row(8) = value
      End Set
   End Property


   <Direction(6)> _
   <FieldType(DataTypes.Char)> _
   <VectorLength(10)> _
   Public Property xATFJSK() As String
      Get
         Return DirectCast(Row(9), String)
      End Get
      Set(ByVal value As String)
         Row(9) = value
      End Set
   End Property


   <FieldType(DataTypes.Zoned)> _
   <FixedDecimal(5, 0)> _
   <Direction(6)> _
   Public Property xRRN1() As Decimal
      Get
         Return DirectCast(Row(10), Decimal)
      End Get
      Set(ByVal value As Decimal)
         Row(10) = value
      End Set
   End Property


End Class

#End Region
#Region "Formats"
Public xATFmt As MemFile1Fmt
#End Region
#Region "Initialization methods"
Public Overrides Sub InitializeFormats()
  xATFmt  = New MemFile1Fmt(MyBase.Tables( "MemFile1Fmt"), Me)
End Sub
Public Overrides Sub Initialize()
   Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
   Me.InitializeFormats()
End Sub
#End Region
End Class

End Namespace
