' Describes one record format, AM0540P1, as a typed ASNA DataGate dataset whose layout is carried
' as an XML schema string built once in the shared constructor. Initialize loads that schema into
' the dataset, which creates the AM0540P1 table and its 19 columns. It then calls
' InitializeFormats, which wraps that table in the nested AM0540P1 class and stores the wrapper in
' AM0540P1Format. The nested class exposes each column as a typed property that reads and writes a
' fixed column ordinal of Row, so the property ordinals must follow the column order of the
' schema. Its nested Key class parses a separate one-column ATRANA table once and passes that same
' table to every key it constructs.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms

Namespace FileBuffers

''' <summary>
''' Serializable pairs with the protected SerializationInfo constructor so instances can go through
''' .NET serialization; ToolboxItem(False) keeps the class out of the designer toolbox.
''' </summary>
<System.Serializable(), System.ComponentModel.ToolboxItem(false)> _
Public Class Kerfiskennitolur_AM0541L
    Inherits ASNA.DataGate.Client.AdgDataSet

    ''' <summary>
    ''' Schema text for the whole dataset, read by Initialize on each instance. Being Shared
    ''' ReadOnly, it is assigned only in the shared constructor and cannot be replaced afterwards.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String 
    ''' <summary>
    ''' Typed wrapper over the AM0540P1 table. It stays Nothing until InitializeFormats runs, and
    ''' each later call of InitializeFormats replaces it with a new wrapper.
    ''' </summary>
    Public AM0540P1Format As AM0540P1

    ''' <summary>
    ''' Runs once, before the first instance is built or xmlStr is first read, so every Initialize
    ''' call sees the same complete schema string.
    ''' </summary>
    Shared Sub New()

        ' The schema declares one table, AM0540P1, whose 19 columns sit in the xs:sequence in the
        ' order the nested class uses as ordinals: ATEIN2 at 0 through ATRANA at 18. ReadXmlSchema
        ' turns each xs:maxLength into DataColumn.MaxLength and each default into
        ' DataColumn.DefaultValue. A Char column such as ATEIN2 therefore gets MaxLength 2 and a
        ' default of two blanks, while ATPONR, packed with precision 3 and scale 0, defaults to 0.
        ' The msprop:key attribute carries, escaped, the same one-column ATRANA schema that Key
        ' parses, so the two copies must be kept alike.
        xmlStr = _
            "<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0541L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0541L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0541L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbcrlf & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbcrlf & _
            "    <xs:complexType>" & vbcrlf & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
            "        <xs:element name=""AM0540P1"" msprop:formatID=""Dhw7fJx63eWJQ6yx5YSVDd9Vtxw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0540P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0540P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0540P1_key&quot; msprop:formatID=&quot;Dhw7fJx63eWJQ6yx5YSVDd9Vtxw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0540P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATRANA&quot; msprop:length=&quot;31&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                               &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;31&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0540P1"">" & vbcrlf & _
            "          <xs:complexType>" & vbcrlf & _
            "            <xs:sequence>" & vbcrlf & _
            "              <xs:element name=""ATEIN2"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""2"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATFDAGS"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""8"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATKTALA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""10"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATKERFI"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""10"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATFYRRK"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""10"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATSVSK"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""4"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATSVPO"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""4"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATPONR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbcrlf & _
            "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""21"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""31"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATEINK"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""1"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATPOSTF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""31"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATKBEID"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""10"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATBREY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""8"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATTOMT2"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""5"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATDANY"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""8"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATRFAN"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""2"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""1"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbcrlf & _
            "                <xs:simpleType>" & vbcrlf & _
            "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
            "                    <xs:maxLength value=""31"" />" & vbcrlf & _
            "                  </xs:restriction>" & vbcrlf & _
            "                </xs:simpleType>" & vbcrlf & _
            "              </xs:element>" & vbcrlf & _
            "            </xs:sequence>" & vbcrlf & _
            "          </xs:complexType>" & vbcrlf & _
            "        </xs:element>" & vbcrlf & _
            "      </xs:choice>" & vbcrlf & _
            "    </xs:complexType>" & vbcrlf & _
            "  </xs:element>" & vbcrlf & _
            "</xs:schema>"

    End Sub

    ''' <summary>
    ''' Passes the dataset name to the base constructor. This class adds no table here and leaves
    ''' schema loading to Initialize.
    ''' </summary>
    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0541L")
    End Sub

    ''' <summary>
    ''' Deserialization constructor. It forwards both arguments unchanged to the base class
    ''' constructor, adds no state of its own and does not set AM0540P1Format.
    ''' </summary>
    Protected Sub New(e As SerializationInfo, i As StreamingContext) 
        MyBase.New(e, i)
    End Sub

    ''' <summary>
    ''' Looks the table up by the name the schema declares. Renaming that xs:element in xmlStr
    ''' without changing this string makes the lookup return Nothing, and the wrapper is then built
    ''' on no table.
    ''' </summary>
    Public Overrides Sub InitializeFormats() 
        AM0540P1Format = New AM0540P1(Tables("AM0540P1"), Me)
    End Sub

    ''' <summary>
    ''' Builds this instance's tables from xmlStr, the string the shared constructor filled, and
    ''' then binds AM0540P1Format to the resulting table.
    ''' </summary>
    Public Overrides Sub Initialize() 
        ' The schema must be read before InitializeFormats runs, because the AM0540P1 table only
        ' exists once ReadXmlSchema has created it. In the other order, the DataTableCollection
        ' lookup by name returns Nothing and AM0540P1Format is built on no table.
        ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub


    ''' <summary>
    ''' Typed view over the AM0540P1 table. Each property reads or writes one column of Row by a
    ''' fixed ordinal, and its attributes repeat that field's type, direction and length from the
    ''' schema. The ordinals follow the xs:sequence order in xmlStr, so inserting, removing or
    ''' reordering an element there shifts every later column. The properties would then read and
    ''' write the wrong field with no error unless the types differ.
    ''' </summary>
    <System.Serializable()> _
    Public Class AM0540P1
        Inherits ASNA.DataGate.Client.AdgTable

        ''' <summary>
        ''' Forwards the table and its owning dataset to AdgTable unchanged; InitializeFormats is
        ''' the caller in this file.
        ''' </summary>
        Public Sub New(e As DataTable, i As ASNA.DataGate.Client.AdgDataSet) 
            MyBase.New(e, i)
        End Sub
    
        ''' <summary>
        ''' Ordinal 0, the first element of the sequence. Its length of 2 matches both
        ''' VectorLengthAttribute and the schema's maxLength, so a three-character value does not
        ''' fit the column.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(2)> _
        Public Property ATEIN2() As String
            Get
                ' DirectCast does no conversion: the stored object must already be a String. A
                ' DBNull or any other type makes this getter throw InvalidCastException instead of
                ' returning a value.
                Return DirectCast(Row(0), String)
            End Get
            Set
                ' This setter checks neither length nor type; any limit comes from the column the
                ' schema defined, which has MaxLength 2.
                Row(0) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 1, eight characters, with a default of eight blanks; ATBREY and ATDANY share
        ''' this length.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(8)> _
        Public Property ATFDAGS() As String
            Get
                Return DirectCast(Row(1), String)
            End Get
            Set
                Row(1) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 2, ten characters. ATKTALA, ATKERFI and ATFYRRK share length 10 at the
        ''' consecutive ordinals 2, 3 and 4. A wrong index among them would silently swap like-sized
        ''' fields without any cast error.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(10)> _
        Public Property ATKTALA() As String
            Get
                Return DirectCast(Row(2), String)
            End Get
            Set
                Row(2) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 3, ten characters, between ATKTALA and ATFYRRK.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(10)> _
        Public Property ATKERFI() As String
            Get
                Return DirectCast(Row(3), String)
            End Get
            Set
                Row(3) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 4, ten characters, the last of the three ten-character fields in a row.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(10)> _
        Public Property ATFYRRK() As String
            Get
                Return DirectCast(Row(4), String)
            End Get
            Set
                Row(4) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 5, four characters; the same length as ATSVPO at ordinal 6, so these two indexes
        ''' must not be swapped.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(4)> _
        Public Property ATSVSK() As String
            Get
                Return DirectCast(Row(5), String)
            End Get
            Set
                Row(5) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 6, four characters, defaulting to four blanks.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(4)> _
        Public Property ATSVPO() As String
            Get
                Return DirectCast(Row(6), String)
            End Get
            Set
                Row(6) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 7 and the only numeric column: packed with precision 3 and scale 0, so it holds
        ''' whole numbers of up to three digits, from -999 to 999. It defaults to 0 rather than
        ''' blanks.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed)>
        <DirectionAttribute(6)>
        <FixedDecimalAttribute(3, 0)> _
        Public Property ATPONR() As Decimal
            Get
                ' Unboxing through DirectCast needs a boxed Decimal exactly; an Integer or Double
                ' stored in this column would make the getter throw InvalidCastException.
                Return DirectCast(Row(7), Decimal)
            End Get
            Set
                ' The Decimal is passed through as given; this class does no rounding to scale 0.
                Row(7) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 8, 21 characters, the only field of that length in the record.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(21)> _
        Public Property ATHEIM() As String
            Get
                Return DirectCast(Row(8), String)
            End Get
            Set
                Row(8) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 9, 31 characters, the same length as ATPOSTF and ATRANA.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(31)> _
        Public Property ATNAFN() As String
            Get
                Return DirectCast(Row(9), String)
            End Get
            Set
                Row(9) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 10, a single character defaulting to one blank. Assigning a two-character string
        ''' such as "AB" exceeds the column's MaxLength of 1.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(1)> _
        Public Property ATEINK() As String
            Get
                Return DirectCast(Row(10), String)
            End Get
            Set
                Row(10) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 11, 31 characters.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(31)> _
        Public Property ATPOSTF() As String
            Get
                Return DirectCast(Row(11), String)
            End Get
            Set
                Row(11) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 12, ten characters, separated from the other ten-character fields at ordinals 2
        ''' to 4.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(10)> _
        Public Property ATKBEID() As String
            Get
                Return DirectCast(Row(12), String)
            End Get
            Set
                Row(12) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 13, eight characters.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(8)> _
        Public Property ATBREY() As String
            Get
                Return DirectCast(Row(13), String)
            End Get
            Set
                Row(13) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 14, five characters, the only field of that length.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(5)> _
        Public Property ATTOMT2() As String
            Get
                Return DirectCast(Row(14), String)
            End Get
            Set
                Row(14) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 15, eight characters, defaulting to eight blanks.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(8)> _
        Public Property ATDANY() As String
            Get
                Return DirectCast(Row(15), String)
            End Get
            Set
                Row(15) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 16, two characters, the same length as ATEIN2 at ordinal 0.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(2)> _
        Public Property ATRFAN() As String
            Get
                Return DirectCast(Row(16), String)
            End Get
            Set
                Row(16) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 17, a single character, like ATEINK at ordinal 10.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(1)> _
        Public Property ATKYN() As String
            Get
                Return DirectCast(Row(17), String)
            End Get
            Set
                Row(17) = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 18, the last column and the one field that also forms the key. Key.ATRANA
        ''' declares the same type, direction and 31-character length, so a value read here fits
        ''' into a key without exceeding its length.
        ''' </summary>
        <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
        <DirectionAttribute(6)>
        <VectorLengthAttribute(31)> _
        Public Property ATRANA() As String
            Get
                Return DirectCast(Row(18), String)
            End Get
            Set
                Row(18) = Value
            End Set
        End Property


        ''' <summary>
        ''' One-column key layout for AM0540P1 holding only ATRANA, built on AdgKeyTable. Its schema
        ''' repeats the one embedded in the msprop:key attribute of xmlStr. Changing the key field
        ''' means editing both strings and the ATRANA property below together.
        ''' </summary>
        <System.Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            ''' <summary>
            ''' Parsed once by the shared constructor and handed to the base constructor of each new
            ''' Key; being Private, only this class can reach it.
            ''' </summary>
            Private Shared keyFormat As DataTable

            ''' <summary>
            ''' Runs once before the first Key is created, so keyFormat is already set when the
            ''' instance constructor uses it.
            ''' </summary>
            Shared Sub New()
                ' A local DataSet used to parse the key schema; only the table it creates is kept.
                Dim schema As New DataSet("AM0540P1_key")
                ' The schema defines one table, AM0540P1_key, with a single column, ATRANA, of
                ' maxLength 31 and a default of 31 blanks. It carries the same formatID, iFormat
                ' and format values as the AM0540P1 element in xmlStr.
                schema.ReadXmlSchema(New System.IO.StringReader( _
                    "<?xml version=""1.0"" encoding=""utf-16""?>" & vbcrlf & _
                    "<xs:schema id=""AM0540P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbcrlf & _
                    "  <xs:element name=""AM0540P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbcrlf & _
                    "    <xs:complexType>" & vbcrlf & _
                    "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbcrlf & _
                    "        <xs:element name=""AM0540P1_key"" msprop:formatID=""Dhw7fJx63eWJQ6yx5YSVDd9Vtxw="" msprop:iFormat=""0"" msprop:format=""AM0540P1"">" & vbcrlf & _
                    "          <xs:complexType>" & vbcrlf & _
                    "            <xs:sequence>" & vbcrlf & _
                    "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & vbcrlf & _
                    "                <xs:simpleType>" & vbcrlf & _
                    "                  <xs:restriction base=""xs:string"">" & vbcrlf & _
                    "                    <xs:maxLength value=""31"" />" & vbcrlf & _
                    "                  </xs:restriction>" & vbcrlf & _
                    "                </xs:simpleType>" & vbcrlf & _
                    "              </xs:element>" & vbcrlf & _
                    "            </xs:sequence>" & vbcrlf & _
                    "          </xs:complexType>" & vbcrlf & _
                    "        </xs:element>" & vbcrlf & _
                    "      </xs:choice>" & vbcrlf & _
                    "    </xs:complexType>" & vbcrlf & _
                    "  </xs:element>" & vbcrlf & _
                    "</xs:schema>"))
                ' Index 0 finds AM0540P1_key because the schema declares exactly one table.
                keyFormat = schema.Tables(0)
            End Sub

            ''' <summary>
            ''' Every Key passes the same shared keyFormat DataTable object to AdgKeyTable.
            ''' </summary>
            Public Sub New()
                MyBase.New(keyFormat)
            End Sub

            ''' <summary>
            ''' Ordinal 0 is the key schema's only column; these attributes mirror those of
            ''' AM0540P1.ATRANA.
            ''' </summary>
            <FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char)>
            <DirectionAttribute(6)>
            <VectorLengthAttribute(31)> _
            Public Property ATRANA() As String
                Get
                    ' As in the record properties, the stored value must already be a String, or
                    ' this cast throws InvalidCastException.
                    Return DirectCast(Row(0), String)
                End Get
                Set
                    ' Stores the given value unchanged into the key row's only column; the
                    ' 31-character limit comes from the key schema's maxLength.
                    Row(0) = Value
                End Set
            End Property

        End Class

    End Class

End Class

End Namespace
