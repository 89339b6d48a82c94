Option Explicit On

Imports ASNA.Runtime
Imports System
Imports System.Data
Imports System.Xml
Imports System.IO
Imports System.Runtime.Serialization
Imports ASNA.DataGate.Client

Namespace MemoryFileBuffers
<Serializable(), _
 System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_MemFileLoggU
    Inherits AdgDataSet

Public Shared ReadOnly xmlStr As String
Public LoggFormat As MemFileLoggFmtU

Shared Sub New()
xmlStr = "" & _
"<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
"<xs:schema id=""MemFileLoggU"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:" & _
"msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-" & _
"com:xml-msprop"">" & vbcrlf & _
"  <xs:element name=""MemFileLoggU"" msdata:IsDataSet=""true"" msdata:UseCurrentLoc" & _
"ale=""true"" msprop:cFormats=""1"">" & vbcrlf & _
"    <xs:complexType>" & vbcrlf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
"        <xs:element name=""MemFileLoggFmtU"" msprop:format=""MemFileLoggFmtU"" msprop:" & _
"iFormat=""0"">" & vbcrlf & _
"          <xs:complexType>" & vbcrlf & _
"            <xs:attribute name=""xALTEXT"" msprop:direction=""6"" msprop:length=""30""" & _
" msprop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""30"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xALDAGS"" msprop:direction=""6"" msprop:length=""8"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""8"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xALSTTT"" msprop:direction=""6"" msprop:length=""8"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""8"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xALSTUS"" msprop:direction=""6"" msprop:length=""20"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""20"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xALRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" " & _
"msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decima" & _
"l"" use=""required"" />" & vbcrlf & _
"          </xs:complexType>" & vbcrlf & _
"        </xs:element>" & vbcrlf & _
"      </xs:choice>" & vbcrlf & _
"    </xs:complexType>" & vbcrlf & _
"  </xs:element>" & vbcrlf & _
"</xs:schema>"
End Sub

Public Sub New()
    MyBase.New("Kerfiskennitolur_MemFileLoggU")
End Sub

Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
End Sub

Public Overrides Sub InitializeFormats()
LoggFormat = New MemFileLoggFmtU(Me.Tables("MemFileLoggFmtU"), Me)
End Sub

Public Overrides Sub Initialize()
    ReadXmlSchema(New StringReader(xmlStr))
    InitializeFormats()
End Sub

<Serializable()> _
Public Class MemFileLoggFmtU
    Inherits AdgTable

    Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
        MyBase.New(table, ds)
    End Sub

     <VectorLength(30),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR), Direction(6)> _
    Public Property xALTEXT As String
        Get
            Return CStr(Me.Row(0))
        End Get
        Set (value As String)
            Me.Row(0) = value
        End Set
    End Property

    <Direction(6),  VectorLength(8),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR)> _
    Public Property xALDAGS As String
        Get
            Return CStr(Me.Row(1))
        End Get
        Set (value As String)
            Me.Row(1) = value
        End Set
    End Property

     <FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(8), Direction(6)> _
    Public Property xALSTTT As String
        Get
            Return CStr(Me.Row(2))
        End Get
        Set (value As String)
            Me.Row(2) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(20)> _
    Public Property xALSTUS As String
        Get
            Return CStr(Me.Row(3))
        End Get
        Set (value As String)
            Me.Row(3) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.ZONED),  FixedDecimal(5, 0)> _
    Public Property xALRRN1 As Decimal
        Get
            Return CDec(Me.Row(4))
        End Get
        Set (value As Decimal)
            Me.Row(4) = value
        End Set
    End Property

End Class

End Class
End Namespace
