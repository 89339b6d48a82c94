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
Public Class Horfinna_MemFileH3
    Inherits AdgDataSet

Public Shared ReadOnly xmlStr As String
Public H3Format As MemFile3Fmt

Shared Sub New()
xmlStr = "" & _
"<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
"<xs:schema id=""MemFileH3"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" x" & _
"mlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-mic" & _
"rosoft-com:xml-msprop"">" & vbcrlf & _
"  <xs:element name=""MemFileH3"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""tr" & _
"ue"" msprop:cFormats=""1"">" & vbcrlf & _
"    <xs:complexType>" & vbcrlf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
"        <xs:element name=""MemFile3Fmt"" msprop:format=""MemFile3Fmt"" msprop:iFormat=""" & _
"0"">" & vbcrlf & _
"          <xs:complexType>" & vbcrlf & _
"            <xs:attribute name=""xAMTEXT"" msprop:direction=""6"" msprop:length=""50"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""50"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xAMDAGS"" msprop:direction=""6"" msprop:length=""8"" msp" & _
"rop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""8"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xAMSTUS"" msprop:direction=""6"" msprop:length=""10"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""10"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xAMRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" " & _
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
    MyBase.New("Horfinna_MemFileH3")
End Sub

Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
End Sub

Public Overrides Sub InitializeFormats()
H3Format = New MemFile3Fmt(Me.Tables("MemFile3Fmt"), Me)
End Sub

Public Overrides Sub Initialize()
    ReadXmlSchema(New StringReader(xmlStr))
    InitializeFormats()
End Sub

<Serializable()> _
Public Class MemFile3Fmt
    Inherits AdgTable

    Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
        MyBase.New(table, ds)
    End Sub

    <VectorLength(50), FieldType(ASNA.DataGate.Common.DataTypes.CHAR), Direction(6)> _
    Public Property xAMTEXT As String
        Get
            Return CStr(Me.Row(0))
        End Get
        Set (value As String)
            Me.Row(0) = value
        End Set
    End Property

    <FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(8), Direction(6)> _
    Public Property xAMDAGS As String
        Get
            Return CStr(Me.Row(1))
        End Get
        Set (value As String)
            Me.Row(1) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(10)> _
    Public Property xAMSTUS As String
        Get
            Return CStr(Me.Row(2))
        End Get
        Set (value As String)
            Me.Row(2) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.ZONED),  FixedDecimal(5, 0)> _
    Public Property xAMRRN1 As Decimal
        Get
            Return CDec(Me.Row(3))
        End Get
        Set (value As Decimal)
            Me.Row(3) = value
        End Set
    End Property

End Class

End Class
End Namespace
