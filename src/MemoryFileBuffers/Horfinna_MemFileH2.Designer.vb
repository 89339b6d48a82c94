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
Public Class Horfinna_MemFileH2
    Inherits AdgDataSet

Public Shared ReadOnly xmlStr As String
Public H2Format As MemFile2Fmt

Shared Sub New()
xmlStr = "" & _
"<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
"<xs:schema id=""MemFileH2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" x" & _
"mlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-mic" & _
"rosoft-com:xml-msprop"">" & vbcrlf & _
"  <xs:element name=""MemFileH2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""tr" & _
"ue"" msprop:cFormats=""1"">" & vbcrlf & _
"    <xs:complexType>" & vbcrlf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
"        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""" & _
"0"">" & vbcrlf & _
"          <xs:complexType>" & vbcrlf & _
"            <xs:attribute name=""yATSIMI"" msprop:direction=""6"" msprop:length=""15"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""15"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""yTEGUND"" msprop:direction=""6"" msprop:length=""8"" msp" & _
"rop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""8"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""yATSILY"" msprop:direction=""6"" msprop:length=""40"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""40"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""yATSIBR"" msprop:direction=""6"" msprop:length=""8"" msp" & _
"rop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""8"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""yATSIST"" msprop:direction=""6"" msprop:length=""1"" msp" & _
"rop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""1"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""yRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" ms" & _
"prop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""5"" type=""xs:decimal"" " & _
"use=""required"" />" & vbcrlf & _
"          </xs:complexType>" & vbcrlf & _
"        </xs:element>" & vbcrlf & _
"      </xs:choice>" & vbcrlf & _
"    </xs:complexType>" & vbcrlf & _
"  </xs:element>" & vbcrlf & _
"</xs:schema>"
End Sub

Public Sub New()
    MyBase.New("Horfinna_MemFileH2")
End Sub

Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
End Sub

Public Overrides Sub InitializeFormats()
H2Format = New MemFile2Fmt(Me.Tables("MemFile2Fmt"), Me)
End Sub

Public Overrides Sub Initialize()
    ReadXmlSchema(New StringReader(xmlStr))
    InitializeFormats()
End Sub

<Serializable()> _
Public Class MemFile2Fmt
    Inherits AdgTable

    Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
        MyBase.New(table, ds)
    End Sub

     <FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(15), Direction(6)> _
    Public Property yATSIMI As String
        Get
            Return CStr(Me.Row(0))
        End Get
        Set (value As String)
            Me.Row(0) = value
        End Set
    End Property

    <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(8)> _
    Public Property yTEGUND As String
        Get
            Return CStr(Me.Row(1))
        End Get
        Set (value As String)
            Me.Row(1) = value
        End Set
    End Property

    <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(40)> _
    Public Property yATSILY As String
        Get
            Return CStr(Me.Row(2))
        End Get
        Set (value As String)
            Me.Row(2) = value
        End Set
    End Property

     <FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(8), Direction(6)> _
    Public Property yATSIBR As String
        Get
            Return CStr(Me.Row(3))
        End Get
        Set (value As String)
            Me.Row(3) = value
        End Set
    End Property

     <FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(1), Direction(6)> _
    Public Property yATSIST As String
        Get
            Return CStr(Me.Row(4))
        End Get
        Set (value As String)
            Me.Row(4) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.ZONED),  FixedDecimal(5, 0)> _
    Public Property yRRN1 As Decimal
        Get
            Return CDec(Me.Row(5))
        End Get
        Set (value As Decimal)
            Me.Row(5) = value
        End Set
    End Property

End Class

End Class
End Namespace
