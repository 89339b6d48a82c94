' Defines typed buffers for two record formats, AM0018P1 and AM0050P1, on top of AdgDataSet,
' AdgTable and AdgKeyTable. Each dataset class loads its table layout from a shared XSD string in
' Initialize. It then wraps the resulting DataTable in a typed format object whose properties read
' and write the current Row by column position. Each format has a nested Key class. Its shared
' constructor parses a smaller schema holding only the key fields, and every Key instance is built
' on that one shared DataTable. The XSD element order fixes the index each property uses, and the
' escaped msprop:key copy inside xmlStr must match the Key schema.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Data
Imports System.ComponentModel

Imports ASNA.DataGate
Imports ASNA.DataGate.Client
Imports dg = ASNA.DataGate.Common
Imports ac = ASNA.DataGate.Client

Namespace FileBuffers

''' <summary>
''' Dataset holding the one format AM0018P1. AM0018P1Format stays Nothing until InitializeFormats
''' runs, and that method needs the schema from xmlStr loaded first, so Initialize is the intended
''' entry point.
''' </summary>
<Serializable(), _
 ToolboxItem(False) > _
Public Class Talnefen_AM0018P
    Inherits AdgDataSet

    ''' <summary>
    ''' Set only by InitializeFormats. It is the typed view callers use to read and write the six
    ''' AM0018P1 fields.
    ''' </summary>
    Public AM0018P1Format As AM0018P1

    ''' <summary>
    ''' Deserializing a DataSet subclass calls this constructor. Without it, a serialized
    ''' Talnefen_AM0018P cannot be read back.
    ''' </summary>
    Protected Sub New(sI As System.Runtime.Serialization.SerializationInfo, sc As System.Runtime.Serialization.StreamingContext)
        MyBase.New(sI, sc)
    End Sub

    Public Sub New()
        ' Only names the dataset. No tables exist yet, because the schema is read later in
        ' Initialize.
        MyBase.New("Talnefen_AM0018P")
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Looks the table up by the element name used in xmlStr. DataTableCollection returns
        ' Nothing for an unknown name, so renaming the element in the schema without changing this
        ' string would hand AM0018P1 a Nothing table.
        AM0018P1Format = New AM0018P1(Me.Tables("AM0018P1"), Me)
        Return
    End Sub

    Public Overrides Sub Initialize()
        ' ReadXmlSchema creates the AM0018P1 table with its six columns in schema order. It must
        ' run before InitializeFormats, or the table lookup there finds nothing.
        Me.ReadXmlSchema(New System.IO.StringReader(Talnefen_AM0018P.xmlStr))
        Me.InitializeFormats()
        Return
    End Sub

    ''' <summary>
    ''' One table, AM0018P1, with six columns. The msprop attributes become extended properties on
    ''' the table and its columns. The msprop:key attribute carries an XML-escaped copy of the
    ''' three-field key schema. Numeric columns default to 0. Each Char column defaults to the
    ''' literal ten-space string, matching its maxLength of 10, so a new row starts with a
    ''' full-width blank value.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" " & _
            "xmlns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" " & _
            "xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
            "    <xs:complexType>" & vbCrLf & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
            "        <xs:element name=""AM0018P1"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:key=""" & _
            "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
            "&lt;xs:schema id=&quot;AM0018P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; " & _
            "xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
            "  &lt;xs:element name=&quot;AM0018P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
            "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
            "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
            "        &lt;xs:element name=&quot;AM0018P1_key&quot; msprop:formatID=&quot;twzClu2rwCO82yAfqO61AukEZcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0018P1&quot;&gt;&#xD;&#xA;" & _
            "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
            "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;AMARTAL&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & _
            "msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;AMDAGS&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & _
            "msprop:scale=&quot;0&quot; msprop:precision=&quot;8&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;AMTIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & _
            "msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
            "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
            "        &lt;/xs:element&gt;&#xD;&#xA;" & _
            "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
            "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
            "  &lt;/xs:element&gt;&#xD;&#xA;" & _
            "&lt;/xs:schema&gt;"" msprop:format=""AM0018P1"">" & vbCrLf & _
            "          <xs:complexType>" & vbCrLf & _
            "            <xs:sequence>" & vbCrLf & _
            "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""AMDAGSC"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & """>" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""10"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""AMFJOLDI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""7"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""AMSKRA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & """>" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""10"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "            </xs:sequence>" & vbCrLf & _
            "          </xs:complexType>" & vbCrLf & _
            "        </xs:element>" & vbCrLf & _
            "      </xs:choice>" & vbCrLf & _
            "    </xs:complexType>" & vbCrLf & _
            "  </xs:element>" & vbCrLf & _
            "</xs:schema>"

    ''' <summary>
    ''' Typed view over one AM0018P1 row. Each property indexes Row by column position: AMARTAL 0,
    ''' AMDAGS 1, AMTIMI 2, AMDAGSC 3, AMFJOLDI 4, AMSKRA 5. Inserting or reordering an element in
    ''' xmlStr shifts these indices, and every later accessor must then change with it.
    ''' </summary>
    <Serializable()> _
    Public Class AM0018P1
        Inherits AdgTable

        ''' <summary>
        ''' Receives the table found by InitializeFormats and the owning dataset, both passed
        ''' straight to AdgTable.
        ''' </summary>
        Public Sub New(t As System.Data.DataTable, s As AdgDataSet)
            MyBase.New(t, s)
        End Sub

        ''' <summary>
        ''' FixedDecimalAttribute(4, 0) mirrors precision 4 and scale 0 in xmlStr: whole numbers of
        ''' up to four digits. For example, 9999 fits and 10000 does not. The attribute and the
        ''' schema repeat the same facts and must be changed together.
        ''' </summary>
        <FixedDecimalAttribute(4, 0), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Packed)> _
        Public Property AMARTAL As Decimal
        Get
            ' CType unboxes the stored column value. A DBNull there would throw
            ' InvalidCastException. The schema default of 0 gives newly created DataTable rows a
            ' number instead.
            Return CType(Me.Row.Item(0), Decimal)
        End Get
        Set(Value As Decimal)
            ' Stores the value without any digit or scale check in this code. The
            ' FixedDecimalAttribute bounds are not enforced here.
            Me.Row.Item(0) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Precision 8, scale 0, so values run up to 99999999. Second of the three key fields, at
        ''' the same index 1 as in Key.
        ''' </summary>
        <FixedDecimalAttribute(8, 0), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Packed)> _
        Public Property AMDAGS As Decimal
        Get
            ' Same unboxing rule as AMARTAL: reads column 1 and relies on the default 0 for new
            ' rows.
            Return CType(Me.Row.Item(1), Decimal)
        End Get
        Set(Value As Decimal)
            Me.Row.Item(1) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Precision 6, scale 0, so values run up to 999999. Last of the three key fields, at index
        ''' 2.
        ''' </summary>
        <FixedDecimalAttribute(6, 0), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Packed)> _
        Public Property AMTIMI As Decimal
        Get
            Return CType(Me.Row.Item(2), Decimal)
        End Get
        Set(Value As Decimal)
            Me.Row.Item(2) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Char field of length 10. ReadXmlSchema turns xs:maxLength 10 into DataColumn.MaxLength,
        ''' so assigning an 11-character string throws ArgumentException. Shorter strings are stored
        ''' as given, with no padding added by this code.
        ''' </summary>
        <VectorLengthAttribute(10), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Char)> _
        Public Property AMDAGSC As String
        Get
            ' Returns the stored string as is, the ten-space default for a new row. A DBNull here
            ' would fail the cast.
            Return CType(Me.Row.Item(3), String)
        End Get
        Set(Value As String)
            Me.Row.Item(3) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Precision 7, scale 0, so values run up to 9999999. Not part of the key, so Key has no
        ''' counterpart.
        ''' </summary>
        <FixedDecimalAttribute(7, 0), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Packed)> _
        Public Property AMFJOLDI As Decimal
        Get
            Return CType(Me.Row.Item(4), Decimal)
        End Get
        Set(Value As Decimal)
            Me.Row.Item(4) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Last column, index 5, with the same length-10 limit as AMDAGSC. Attribute order differs
        ''' from the other properties but carries the same kinds of values.
        ''' </summary>
        <DirectionAttribute(6), _
         VectorLengthAttribute(10), _
         FieldTypeAttribute(dg.DataTypes.Char)> _
        Public Property AMSKRA As String
        Get
            Return CType(Me.Row.Item(5), String)
        End Get
        Set(Value As String)
            Me.Row.Item(5) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Key buffer for AM0018P1, holding only AMARTAL, AMDAGS and AMTIMI. These are the record's
        ''' first three columns, so their indices 0 to 2 coincide with the record accessors.
        ''' </summary>
        <Serializable()> _
        Public Class Key
            Inherits AdgKeyTable

            ''' <summary>
            ''' One DataTable describing the key layout, built once by the shared constructor and
            ''' passed to every Key instance.
            ''' </summary>
            Private Shared keyFormat As DataTable

            Shared Sub New()
                ' The DataSet name matches the schema's id and element name, AM0018P1_key.
                Dim dSet As New DataSet("AM0018P1_key")
                ' Only the three key fields of AM0018P1 are listed, in record order. The field
                ' list and formatID must match the msprop:key copy in Talnefen_AM0018P.xmlStr.
                dSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                             "<xs:schema id=""AM0018P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" " & _
                             "xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                             "  <xs:element name=""AM0018P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                             "    <xs:complexType>" & vbCrLf & _
                             "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                             "        <xs:element name=""AM0018P1_key"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:format=""AM0018P1"">" & vbCrLf & _
                             "          <xs:complexType>" & vbCrLf & _
                             "            <xs:sequence>" & vbCrLf & _
                             "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                             "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                             "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                             "            </xs:sequence>" & vbCrLf & _
                             "          </xs:complexType>" & vbCrLf & _
                             "        </xs:element>" & vbCrLf & _
                             "      </xs:choice>" & vbCrLf & _
                             "    </xs:complexType>" & vbCrLf & _
                             "  </xs:element>" & vbCrLf & _
                             "</xs:schema>"))
                ' The key schema defines a single table, so index 0 is that table.
                keyFormat = dSet.Tables(0)
            End Sub

            Public Sub New()
                ' Relies on the shared constructor having filled keyFormat. Visual Basic runs it
                ' before the first instance is created.
                MyBase.New(keyFormat)
            End Sub

            ''' <summary>
            ''' Same precision 4, scale 0 metadata as the record's AMARTAL. Changing one without the
            ''' other would give the key and the record different layouts.
            ''' </summary>
            <FixedDecimalAttribute(4, 0), _
             DirectionAttribute(6), _
             FieldTypeAttribute(dg.DataTypes.Packed)> _
            Public Property AMARTAL As Decimal
            Get
                ' Key column 0. Same DBNull rule as the record accessor, with the key schema
                ' defaulting to 0.
                Return CType(Me.Row.Item(0), Decimal)
            End Get
            Set(Value As Decimal)
                Me.Row.Item(0) = Value
                Return
            End Set
            End Property

            ''' <summary>
            ''' Precision 8, scale 0, matching the record's AMDAGS, stored at key column 1.
            ''' </summary>
            <FixedDecimalAttribute(8, 0), _
             DirectionAttribute(6), _
             FieldTypeAttribute(dg.DataTypes.Packed)> _
            Public Property AMDAGS As Decimal
            Get
                Return CType(Me.Row.Item(1), Decimal)
            End Get
            Set(Value As Decimal)
                Me.Row.Item(1) = Value
                Return
            End Set
            End Property

            ''' <summary>
            ''' Precision 6, scale 0, matching the record's AMTIMI, stored at key column 2.
            ''' </summary>
            <FixedDecimalAttribute(6, 0), _
             DirectionAttribute(6), _
             FieldTypeAttribute(dg.DataTypes.Packed)> _
            Public Property AMTIMI As Decimal
            Get
                Return CType(Me.Row.Item(2), Decimal)
            End Get
            Set(Value As Decimal)
                Me.Row.Item(2) = Value
                Return
            End Set
            End Property

        End Class

    End Class

End Class

''' <summary>
''' Dataset holding the one format AM0050P1, built the same way as Talnefen_AM0018P: the schema is
''' loaded in Initialize, then the typed view is set in InitializeFormats.
''' </summary>
<Serializable(), _
 ToolboxItem(False) > _
Public Class Talnefen_AM0050P
    Inherits AdgDataSet

    ''' <summary>
    ''' Nothing until InitializeFormats runs. Afterwards it is the typed view over the three
    ''' AM0050P1 fields.
    ''' </summary>
    Public AM0050P1Format As AM0050P1

    ''' <summary>
    ''' Required for deserialization, as in Talnefen_AM0018P.
    ''' </summary>
    Protected Sub New(sI As System.Runtime.Serialization.SerializationInfo, sc As System.Runtime.Serialization.StreamingContext)
        MyBase.New(sI, sc)
    End Sub

    Public Sub New()
        ' Only names the dataset. The table appears when Initialize reads xmlStr.
        MyBase.New("Talnefen_AM0050P")
    End Sub

    Public Overrides Sub InitializeFormats()
        ' The name must match the AM0050P1 element in xmlStr, or the lookup yields Nothing.
        AM0050P1Format = New AM0050P1(Me.Tables("AM0050P1"), Me)
        Return
    End Sub

    Public Overrides Sub Initialize()
        ' Schema before formats, for the same reason as in Talnefen_AM0018P.
        Me.ReadXmlSchema(New System.IO.StringReader(Talnefen_AM0050P.xmlStr))
        Me.InitializeFormats()
        Return
    End Sub

    ''' <summary>
    ''' One table, AM0050P1, with three columns. Its escaped msprop:key copy names only ALKENN. The
    ''' ALSNAF default is three ten-space strings plus one space, 31 characters, matching maxLength
    ''' 31. The ALBNAF default is fifteen ten-space strings, 150 characters, matching maxLength 150.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
            "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" " & _
            "xmlns=""http://www.tempuri.org/AMFIL%2FAM0050P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" " & _
            "xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & _
            "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
            "    <xs:complexType>" & vbCrLf & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
            "        <xs:element name=""AM0050P1"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:key=""" & _
            "&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;" & _
            "&lt;xs:schema id=&quot;AM0050P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; " & _
            "xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;" & _
            "  &lt;xs:element name=&quot;AM0050P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;" & _
            "    &lt;xs:complexType&gt;&#xD;&#xA;" & _
            "      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;" & _
            "        &lt;xs:element name=&quot;AM0050P1_key&quot; msprop:formatID=&quot;vX320avPc2V526w1C4QxEtKT9es=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0050P1&quot;&gt;&#xD;&#xA;" & _
            "          &lt;xs:complexType&gt;&#xD;&#xA;" & _
            "            &lt;xs:sequence&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;ALKENN&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & _
            "msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "            &lt;/xs:sequence&gt;&#xD;&#xA;" & _
            "          &lt;/xs:complexType&gt;&#xD;&#xA;" & _
            "        &lt;/xs:element&gt;&#xD;&#xA;" & _
            "      &lt;/xs:choice&gt;&#xD;&#xA;" & _
            "    &lt;/xs:complexType&gt;&#xD;&#xA;" & _
            "  &lt;/xs:element&gt;&#xD;&#xA;" & _
            "&lt;/xs:schema&gt;"" msprop:format=""AM0050P1"">" & vbCrLf & _
            "          <xs:complexType>" & vbCrLf & _
            "            <xs:sequence>" & vbCrLf & _
            "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
            "              <xs:element name=""ALSNAF"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & _
            "          " & "          " & "          " & " " & """>" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""31"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "              <xs:element name=""ALBNAF"" msprop:length=""150"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & _
            "          " & "          " & "          " & "          " & "          " & _
            "          " & "          " & "          " & "          " & "          " & _
            "          " & "          " & "          " & "          " & "          " & _
            """>" & vbCrLf & _
            "                <xs:simpleType>" & vbCrLf & _
            "                  <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                    <xs:maxLength value=""150"" />" & vbCrLf & _
            "                  </xs:restriction>" & vbCrLf & _
            "                </xs:simpleType>" & vbCrLf & _
            "              </xs:element>" & vbCrLf & _
            "            </xs:sequence>" & vbCrLf & _
            "          </xs:complexType>" & vbCrLf & _
            "        </xs:element>" & vbCrLf & _
            "      </xs:choice>" & vbCrLf & _
            "    </xs:complexType>" & vbCrLf & _
            "  </xs:element>" & vbCrLf & _
            "</xs:schema>"

    ''' <summary>
    ''' Typed view over one AM0050P1 row: ALKENN at index 0, ALSNAF at 1, ALBNAF at 2, following the
    ''' element order in xmlStr.
    ''' </summary>
    <Serializable()> _
    Public Class AM0050P1
        Inherits AdgTable

        Public Sub New(t As System.Data.DataTable, s As AdgDataSet)
            ' Receives the table found by InitializeFormats and the owning dataset.
            MyBase.New(t, s)
        End Sub

        ''' <summary>
        ''' Precision 10, scale 0, so values run up to 9999999999. That exceeds Int32's 2147483647,
        ''' which is why Decimal is the property type. Key field, index 0.
        ''' </summary>
        <FixedDecimalAttribute(10, 0), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Packed)> _
        Public Property ALKENN As Decimal
        Get
            ' Unboxes column 0. A DBNull would throw, and the schema default of 0 covers new rows.
            Return CType(Me.Row.Item(0), Decimal)
        End Get
        Set(Value As Decimal)
            ' No digit check here. Values beyond ten digits are not rejected by this setter.
            Me.Row.Item(0) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Char field of length 31. DataColumn.MaxLength comes from the schema, so a 32-character
        ''' string throws ArgumentException on assignment.
        ''' </summary>
        <VectorLengthAttribute(31), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Char)> _
        Public Property ALSNAF As String
        Get
            ' Returns the stored text as is, 31 spaces for a new row.
            Return CType(Me.Row.Item(1), String)
        End Get
        Set(Value As String)
            Me.Row.Item(1) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Char field of length 150, the widest column here. Assigning 151 characters throws
        ''' ArgumentException through DataColumn.MaxLength.
        ''' </summary>
        <VectorLengthAttribute(150), _
         DirectionAttribute(6), _
         FieldTypeAttribute(dg.DataTypes.Char)> _
        Public Property ALBNAF As String
        Get
            ' Column 2, last in the record. Returns the 150-space default for a new row.
            Return CType(Me.Row.Item(2), String)
        End Get
        Set(Value As String)
            Me.Row.Item(2) = Value
            Return
        End Set
        End Property

        ''' <summary>
        ''' Key buffer for AM0050P1, holding only ALKENN. It sits at index 0 in both the key and the
        ''' record.
        ''' </summary>
        <Serializable()> _
        Public Class Key
            Inherits AdgKeyTable

            ''' <summary>
            ''' Shared key layout, built once and handed to every Key instance.
            ''' </summary>
            Private Shared keyFormat As DataTable

            ''' <summary>
            ''' Runs once before the first Key is created. The schema lists only ALKENN and must
            ''' match the msprop:key copy in Talnefen_AM0050P.xmlStr.
            ''' </summary>
            Shared Sub New()
                Dim dSet As New DataSet("AM0050P1_key")
                dSet.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
                             "<xs:schema id=""AM0050P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" " & _
                             "xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
                             "  <xs:element name=""AM0050P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & _
                             "    <xs:complexType>" & vbCrLf & _
                             "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
                             "        <xs:element name=""AM0050P1_key"" msprop:formatID=""vX320avPc2V526w1C4QxEtKT9es="" msprop:iFormat=""0"" msprop:format=""AM0050P1"">" & vbCrLf & _
                             "          <xs:complexType>" & vbCrLf & _
                             "            <xs:sequence>" & vbCrLf & _
                             "              <xs:element name=""ALKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & vbCrLf & _
                             "            </xs:sequence>" & vbCrLf & _
                             "          </xs:complexType>" & vbCrLf & _
                             "        </xs:element>" & vbCrLf & _
                             "      </xs:choice>" & vbCrLf & _
                             "    </xs:complexType>" & vbCrLf & _
                             "  </xs:element>" & vbCrLf & _
                             "</xs:schema>"))
                ' The key schema defines a single table, so index 0 is it.
                keyFormat = dSet.Tables(0)
            End Sub

            Public Sub New()
                ' Uses the keyFormat built by the shared constructor, which runs before this
                ' instance constructor.
                MyBase.New(keyFormat)
            End Sub

            ''' <summary>
            ''' Attribute order differs from the record's ALKENN, but the values, precision 10 and
            ''' scale 0, must stay equal to it.
            ''' </summary>
            <DirectionAttribute(6), _
             FieldTypeAttribute(dg.DataTypes.Packed), _
             FixedDecimalAttribute(10, 0)> _
            Public Property ALKENN As Decimal
            Get
                ' Key column 0. Same unboxing rule as the record accessor, with the key schema
                ' defaulting to 0.
                Return CType(Me.Row.Item(0), Decimal)
            End Get
            Set(Value As Decimal)
                Me.Row.Item(0) = Value
                Return
            End Set
            End Property

        End Class

    End Class

End Class

End Namespace
