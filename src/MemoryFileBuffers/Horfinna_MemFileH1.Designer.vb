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
Public Class Horfinna_MemFileH1
    Inherits AdgDataSet

Public Shared ReadOnly xmlStr As String
Public H1Format As MemFile1Fmt

Shared Sub New()
xmlStr = "" & _
"<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
"<xs:schema id=""MemFileH1"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" x" & _
"mlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-mic" & _
"rosoft-com:xml-msprop"">" & vbcrlf & _
"  <xs:element name=""MemFileH1"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""tr" & _
"ue"" msprop:cFormats=""1"">" & vbcrlf & _
"    <xs:complexType>" & vbcrlf & _
"      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
"        <xs:element name=""MemFile1Fmt"" msprop:format=""MemFile1Fmt"" msprop:iFormat=""" & _
"0"">" & vbcrlf & _
"          <xs:complexType>" & vbcrlf & _
"            <xs:attribute name=""xATKENNStrik"" msprop:direction=""6"" msprop:length=""1" & _
"1"" msprop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""11"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xATKENN"" msprop:direction=""6"" msprop:length=""10"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""10"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xATNAFN"" msprop:direction=""6"" msprop:length=""31"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""31"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xATHEIM"" msprop:direction=""6"" msprop:length=""21"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""21"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xATAldur"" msprop:dgtype=""Zoned"" msprop:direction=""6"" " & _
"msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" " & _
"use=""required"" />" & vbcrlf & _
"            <xs:attribute name=""xSimi"" msprop:direction=""6"" type=""xs:boolean"" use=""" & _
"required"" />" & vbcrlf & _
"            <xs:attribute name=""xAnnall"" msprop:direction=""6"" type=""xs:boolean"" use=""" & _
"required"" />" & vbcrlf & _
"            <xs:attribute name=""xATEINK"" msprop:direction=""6"" msprop:length=""1"" msprop" & _
":fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""1"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xATFJSK"" msprop:direction=""6"" msprop:length=""10"" ms" & _
"prop:fieldType=""Char"" use=""required"">" & vbcrlf & _
"              <xs:simpleType>" & vbcrlf & _
"                <xs:restriction base=""xs:string"">" & vbcrlf & _
"                  <xs:maxLength value=""10"" />" & vbcrlf & _
"                </xs:restriction>" & vbcrlf & _
"              </xs:simpleType>" & vbcrlf & _
"            </xs:attribute>" & vbcrlf & _
"            <xs:attribute name=""xRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" ms" & _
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
    MyBase.New("Horfinna_MemFileH1")
End Sub

Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
End Sub

Public Overrides Sub InitializeFormats()
H1Format = New MemFile1Fmt(Me.Tables("MemFile1Fmt"), Me)
End Sub

Public Overrides Sub Initialize()
    ReadXmlSchema(New StringReader(xmlStr))
    InitializeFormats()
End Sub

<Serializable()> _
Public Class MemFile1Fmt
    Inherits AdgTable

    Public Sub New(ByVal table As DataTable, ByVal ds As AdgDataSet)
        MyBase.New(table, ds)
    End Sub

     <VectorLength(11), Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR)> _
    Public Property xATKENNStrik As String
        Get
            Return CStr(Me.Row(0))
        End Get
        Set (value As String)
            Me.Row(0) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(10)> _
    Public Property xATKENN As String
        Get
            Return CStr(Me.Row(1))
        End Get
        Set (value As String)
            Me.Row(1) = value
        End Set
    End Property

    <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(31)> _
    Public Property xATNAFN As String
        Get
            Return CStr(Me.Row(2))
        End Get
        Set (value As String)
            Me.Row(2) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(21)> _
    Public Property xATHEIM As String
        Get
            Return CStr(Me.Row(3))
        End Get
        Set (value As String)
            Me.Row(3) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.ZONED),  FixedDecimal(3, 0)> _
    Public Property xATAldur As Decimal
        Get
            Return CDec(Me.Row(4))
        End Get
        Set (value As Decimal)
            Me.Row(4) = value
        End Set
    End Property

     <Direction(6)> _
    Public Property xSimi As Boolean
        Get
            Return CBool(Me.Row(5))
        End Get
        Set (value As Boolean)
            Me.Row(5) = value
        End Set
    End Property

     <Direction(6)> _
    Public Property xAnnall As Boolean
        Get
            Return CBool(Me.Row(6))
        End Get
        Set (value As Boolean)
            Me.Row(6) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(1)> _
    Public Property xATEINK As String
        Get
            Return CStr(Me.Row(7))
        End Get
        Set (value As String)
            Me.Row(7) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.CHAR),  VectorLength(10)> _
    Public Property xATFJSK As String
        Get
            Return CStr(Me.Row(8))
        End Get
        Set (value As String)
            Me.Row(8) = value
        End Set
    End Property

     <Direction(6),  FieldType(ASNA.DataGate.Common.DataTypes.ZONED),  FixedDecimal(5, 0)> _
    Public Property xRRN1 As Decimal
        Get
            Return CDec(Me.Row(9))
        End Get
        Set (value As Decimal)
            Me.Row(9) = value
        End Set
    End Property

End Class

End Class
End Namespace
