' Defines a typed DataGate dataset for the record format AM0020P1. The XML schema in xmlStr
' describes the format's fourteen columns and a one-column key; Initialize loads that schema into
' the dataset and then wraps the resulting table in the nested AM0020P1 class. That class exposes
' each column as a typed property that reads and writes the inherited Row member by ordinal, so
' ordinals 0 to 13 must follow the xs:sequence order in xmlStr. The nested Key class builds its
' own one-column table once, in its shared constructor, and every Key instance is created over
' that one table definition. AM0020P1Format stays Nothing until Initialize, or InitializeFormats
' after the schema is read, has run.
Option Strict Off
Option Explicit On

Namespace FileBuffers
''' <summary>
''' Serializable lets instances pass through .NET serialization, and ToolboxItem(false) keeps the
''' class out of the designer toolbox.
''' </summary>
<Serializable(),System.ComponentModel.ToolboxItem(false)> _
Public Class Horfinna_AM0024L
    Inherits ASNA.DataGate.Client.AdgDataSet

    ''' <summary>
    ''' Schema text read by Initialize; Chr(13) &amp; Chr(10) inserts CRLF line breaks. It declares
    ''' a single table, AM0020P1, whose columns in order are ATKENN, ATNAFN, ATRANA, ATHEIM, ATSVFE,
    ''' ATKYN, ATFJSK, ATHJU, ATMAKI, ATAFDR, ATDAGSA, ATNYNA, ATNYKT and ATDABR. The property
    ''' ordinals below depend on that order, so inserting a column shifts every later index. The
    ''' escaped msprop:key attribute embeds the same one-column key schema that Key builds in its
    ''' shared constructor, so the two must be changed together.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = _
        "<?xml version=""1.0"" encoding=""utf-16""?>" & Chr(13) & Chr(10) & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0024L.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0024L.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0024L.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml" & _
        "-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Chr(13) & Chr(10) & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Chr(13) & Chr(10) & "    <xs:complexType>" & Chr(13) & Chr(10) & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Chr(13) & Chr(10) & "        <xs:element name=""AM0020P1"" m" & _
        "sprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0020P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:" & _
        "element name=&quot;AM0020P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0020P1_key&quot; msprop:formatID=&quot;o8xNj/egaCrhv5oNW1UuF153534=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0020P1&quot;" & _
        "&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATRANA&quot; msprop:length=&quot;31&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;                               &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:str" & _
        "ing&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;31&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;" & _
        "/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0020P1"">" & Chr(13) & Chr(10) & "          <xs:complexType>" & Chr(13) & Chr(10) & "            <xs:sequence>" & Chr(13) & Chr(10) & "              <xs:element name=""ATKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:pre" & _
        "cision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & "              <xs:element name=""ATNAFN"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction" & _
        " base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATRANA" & _
        """ msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""31"" />" & Chr(13) & _
        Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATHEIM"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & Chr(13) & Chr(10) & "  " & _
        "              <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""21"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              " & _
        "</xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATSVFE"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLen" & _
        "gth value=""4"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATKYN"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" """ & _
        ">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </" & _
        "xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATFJSK"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & "              <xs:element name=""ATHJU"" msprop:length=""" & _
        "1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" """ & ">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""1"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & _
        "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATMAKI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & _
        Chr(10) & "              <xs:element name=""ATAFDR"" msprop:length=""4"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""    "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength valu" & _
        "e=""4"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATDAGSA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" " & _
        "msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & "              <xs:element name=""ATNYNA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction" & _
        " base=""xs:string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "              <xs:element name=""ATNYKT" & _
        """ msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Chr(13) & Chr(10) & "              <xs:element name=""ATDABR"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decima" & _
        "l"" default=""0"" />" & Chr(13) & Chr(10) & "            </xs:sequence>" & Chr(13) & Chr(10) & "          </xs:complexType>" & Chr(13) & Chr(10) & "        </xs:element>" & Chr(13) & Chr(10) & "      </xs:choice>" & Chr(13) & Chr(10) & "    </xs:complexType>" & Chr(13) & Chr(10) & "  </xs:element>" & Chr(13) & Chr(10) & "</xs:schema>"


    ''' <summary>
    ''' Passes the fixed name "Horfinna_AM0024L" to the base dataset. No schema is loaded here; that
    ''' is left to Initialize.
    ''' </summary>
    Public Sub New()
        MyBase.New("Horfinna_AM0024L")
    End Sub

    ''' <summary>
    ''' The (SerializationInfo, StreamingContext) signature is the one .NET serialization uses to
    ''' rebuild an object. It hands both arguments straight to the base without further work.
    ''' </summary>
    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, ByVal i As System.Runtime.Serialization.StreamingContext)
        MyBase.New(e, i)
    End Sub

    ''' <summary>
    ''' Public field that InitializeFormats replaces with a new wrapper on every call. Any reference
    ''' a caller took earlier keeps pointing at the old wrapper.
    ''' </summary>
    Public AM0020P1Format As AM0020P1

    Public Overrides Sub InitializeFormats()
        ' Wraps the table built from the schema in the typed AM0020P1 class. AM0020P1Format is assigned only
        ' here, so it is Nothing until this method has run.
        AM0020P1Format = New AM0020P1(Me.Tables("AM0020P1"), Me)
        Return 
    End Sub 

    ''' <summary>
    ''' The order matters. ReadXmlSchema creates the AM0020P1 table, and only then can
    ''' InitializeFormats find it by name. If the calls were swapped, Me.Tables("AM0020P1") would
    ''' find no table and the wrapper would be built over Nothing.
    ''' </summary>
    Public Overrides Sub Initialize()
        ' Each column gets the default from the schema: 0 for the packed fields and a blank string
        ' of the full field length for the character fields.
        Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
        InitializeFormats()
        Return 
    End Sub 

    ''' <summary>
    ''' Typed view over the AM0020P1 table. Each property converts between a .NET type and the
    ''' column at a fixed ordinal, and its attributes repeat the schema's field type, size and
    ''' direction value 6.
    ''' </summary>
    <Serializable()> _
    Public Class AM0020P1
        Inherits ASNA.DataGate.Client.AdgTable

        ''' <summary>
        ''' Receives the DataTable created from xmlStr together with the dataset that owns it, and
        ''' hands both to AdgTable.
        ''' </summary>
        Public Sub New(ByVal e As System.Data.DataTable, ByVal i As ASNA.DataGate.Client.AdgDataSet)
            MyBase.New(e, i)
        End Sub

        ''' <summary>
        ''' Packed with precision 10 and scale 0, so the field holds whole numbers of at most ten
        ''' digits, up to 9,999,999,999 in magnitude, with no digits after the point.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(10,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATKENN() As Decimal
            Get
                ' Ordinal 0 is the first element of the schema sequence. CType converts the stored
                ' object to Decimal to match the property type.
                Return CType(Row(0), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(0) = v
            End Set
        End Property

        ''' <summary>
        ''' Character field capped at 31 by the schema's maxLength. Its schema default is a run of
        ''' 31 spaces.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATNAFN() As String
            Get
                Return CType(Row(1), String)
            End Get
            Set(ByVal v As String)
                Row(1) = v
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 2 in this format. The same field name is the only column of the Key table, where
        ''' it sits at ordinal 0 instead.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATRANA() As String
            Get
                Return CType(Row(2), String)
            End Get
            Set(ByVal v As String)
                Row(2) = v
            End Set
        End Property

        ''' <summary>
        ''' Character field of 21 positions at ordinal 3. Its schema default is 21 spaces.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(21), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATHEIM() As String
            Get
                Return CType(Row(3), String)
            End Get
            Set(ByVal v As String)
                Row(3) = v
            End Set
        End Property

        ''' <summary>
        ''' Four-character field at ordinal 4, with four spaces as its schema default.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATSVFE() As String
            Get
                Return CType(Row(4), String)
            End Get
            Set(ByVal v As String)
                Row(4) = v
            End Set
        End Property

        ''' <summary>
        ''' Single-character field at ordinal 5. Its schema default is one space.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATKYN() As String
            Get
                Return CType(Row(5), String)
            End Get
            Set(ByVal v As String)
                Row(5) = v
            End Set
        End Property

        ''' <summary>
        ''' Packed 10,0 at ordinal 6, the same shape as ATKENN: whole numbers of up to ten digits,
        ''' defaulting to 0.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(10,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATFJSK() As Decimal
            Get
                Return CType(Row(6), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(6) = v
            End Set
        End Property

        ''' <summary>
        ''' Single-character field at ordinal 7, with one space as its schema default.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(1), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATHJU() As String
            Get
                Return CType(Row(7), String)
            End Get
            Set(ByVal v As String)
                Row(7) = v
            End Set
        End Property

        ''' <summary>
        ''' Packed 10,0 at ordinal 8, holding whole numbers of up to ten digits.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(10,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATMAKI() As Decimal
            Get
                Return CType(Row(8), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(8) = v
            End Set
        End Property

        ''' <summary>
        ''' Four-character field at ordinal 9, the same shape as ATSVFE.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(4), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATAFDR() As String
            Get
                Return CType(Row(9), String)
            End Get
            Set(ByVal v As String)
                Row(9) = v
            End Set
        End Property

        ''' <summary>
        ''' Packed with precision 8 and scale 0, so the largest magnitude is 99,999,999. It is
        ''' narrower than the ten-digit fields beside it.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(8,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATDAGSA() As Decimal
            Get
                Return CType(Row(10), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(10) = v
            End Set
        End Property

        ''' <summary>
        ''' Character field of 31 positions at ordinal 11, the same shape as ATNAFN and ATRANA.
        ''' </summary>
        <ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATNYNA() As String
            Get
                Return CType(Row(11), String)
            End Get
            Set(ByVal v As String)
                Row(11) = v
            End Set
        End Property

        ''' <summary>
        ''' Packed 10,0 at ordinal 12, holding whole numbers of up to ten digits.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(10,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATNYKT() As Decimal
            Get
                Return CType(Row(12), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(12) = v
            End Set
        End Property

        ''' <summary>
        ''' Packed with precision 6 and scale 0, giving a maximum magnitude of 999,999. At ordinal
        ''' 13 it is the last column in the sequence.
        ''' </summary>
        <ASNA.DataGate.Client.FixedDecimalAttribute(6,0), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Packed), ASNA.DataGate.Client.DirectionAttribute(6)> _
        Public Property ATDABR() As Decimal
            Get
                Return CType(Row(13), Decimal)
            End Get
            Set(ByVal v As Decimal)
                Row(13) = v
            End Set
        End Property

        ''' <summary>
        ''' Key table for AM0020P1 with the single column ATRANA. All instances start from the same
        ''' shared table definition.
        ''' </summary>
        <Serializable()> _
        Public Class Key
            Inherits ASNA.DataGate.Client.AdgKeyTable

            ''' <summary>
            ''' Set once by the shared constructor and passed to the base by every instance
            ''' constructor.
            ''' </summary>
            Private Shared keyFormat As System.Data.DataTable

            ''' <summary>
            ''' Runs once, before the first Key is created or keyFormat is first used. It parses the
            ''' key schema into a throwaway dataset named AM0020P1_key and keeps only that dataset's
            ''' table.
            ''' </summary>
            Shared Sub New()
                Dim ds As New System.Data.DataSet("AM0020P1_key")
                ' The same schema appears XML-escaped in xmlStr's msprop:key attribute. It
                ' describes one element, AM0020P1_key, with one 31-character ATRANA column that
                ' defaults to blanks.
                Dim sr As New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Chr(13) & Chr(10) & "<xs:schema id=""AM0020P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Chr(13) & Chr(10) & "  <xs:element name=""AM0020P1_key"" msdata:IsDataSet=""true"" msdata:UseCur" & _
                    "rentLocale=""true"">" & Chr(13) & Chr(10) & "    <xs:complexType>" & Chr(13) & Chr(10) & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Chr(13) & Chr(10) & "        <xs:element name=""AM0020P1_key"" msprop:formatID=""o8xNj/egaCrhv5oNW1UuF153534="" msprop:iFormat=""0"" msprop:format=""AM0020P1"">" & Chr(13) & Chr(10) & "          <xs:complexType>" & Chr(13) & Chr(10) & _
                    "            <xs:sequence>" & Chr(13) & Chr(10) & "              <xs:element name=""ATRANA"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">" & Chr(13) & Chr(10) & "                <xs:simpleType>" & Chr(13) & Chr(10) & "                  <xs:restriction base=""xs" & _
                    ":string"">" & Chr(13) & Chr(10) & "                    <xs:maxLength value=""31"" />" & Chr(13) & Chr(10) & "                  </xs:restriction>" & Chr(13) & Chr(10) & "                </xs:simpleType>" & Chr(13) & Chr(10) & "              </xs:element>" & Chr(13) & Chr(10) & "            </xs:sequence>" & Chr(13) & Chr(10) & "          </xs:complexType>" & Chr(13) & Chr(10) & "        </xs:element>" & _
                    Chr(13) & Chr(10) & "      </xs:choice>" & Chr(13) & Chr(10) & "    </xs:complexType>" & Chr(13) & Chr(10) & "  </xs:element>" & Chr(13) & Chr(10) & "</xs:schema>")
                ds.ReadXmlSchema(sr)
                ' The schema declares exactly one table, so index 0 is the key table.
                keyFormat = ds.Tables(0)
                Return 
            End Sub 

            ''' <summary>
            ''' The shared constructor has already run by this point, so keyFormat is never Nothing
            ''' when it is passed to the base.
            ''' </summary>
            Public Sub New()
                MyBase.New(keyFormat)
                Return 
            End Sub 

            ''' <summary>
            ''' Same size, type and direction as AM0020P1.ATRANA, so a key value can be copied
            ''' between the two.
            ''' </summary>
            <ASNA.DataGate.Client.VectorLengthAttribute(31), ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.[Char]), ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property ATRANA() As String
                Get
                    ' Ordinal 0 because the key table has only this column, whereas the record
                    ' format holds the field at ordinal 2.
                    Return CType(Row(0), String)
                End Get
                Set(ByVal v As String)
                    Row(0) = v
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
