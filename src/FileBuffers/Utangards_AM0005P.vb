' Gives typed access to records of the host file AMFIL/AM0005P through an AdgDataSet. Initialize
' parses the shared xmlStr schema into the DataSet's tables, then InitializeFormats wraps the
' AM0005P1 table in the nested AM0005P1 class, so AM0005P1Table can be used only after that
' sequence. The nested class exposes the three record fields as properties that read and write
' MyBase.Row by column position. Its nested Key class carries the single key field APPONR in a row
' shaped by a key schema that is parsed once per type. The key schema appears twice, inline in
' Key's shared constructor and XML-escaped inside the msprop:key attribute of xmlStr, so the two
' copies must be changed together.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace FileBuffers
    '================================================================================
    '  Class Utangards_AM0005P : A DataSet that maps to the host file AMFIL/AM0005P
    '================================================================================
    <Serializable> <ToolboxItem(False)>
    Public Class Utangards_AM0005P
        Inherits AdgDataSet

        ' Static (Shared) XML schema string
        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
     "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0005P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf &
     "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
     "    <xs:complexType>" & vbCrLf &
     "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
     "        <xs:element name=""AM0005P1"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0005P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0005P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0005P1_key&quot; msprop:formatID=&quot;m9kXPbtJDN5zxgJvyLM7Hnclgcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0005P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;APPONR&quot; msprop:dgtype=&quot;Zoned&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Zoned&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;3&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0005P1"">" & vbCrLf &
     "          <xs:complexType>" & vbCrLf &
     "            <xs:sequence>" & vbCrLf &
     "              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
     "              <xs:element name=""APPOST"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf &
     "                <xs:simpleType>" & vbCrLf &
     "                  <xs:restriction base=""xs:string"">" & vbCrLf &
     "                    <xs:maxLength value=""21"" />" & vbCrLf &
     "                  </xs:restriction>" & vbCrLf &
     "                </xs:simpleType>" & vbCrLf &
     "              </xs:element>" & vbCrLf &
     "              <xs:element name=""APUMBO"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
     "            </xs:sequence>" & vbCrLf &
     "          </xs:complexType>" & vbCrLf &
     "        </xs:element>" & vbCrLf &
     "      </xs:choice>" & vbCrLf &
     "    </xs:complexType>" & vbCrLf &
     "  </xs:element>" & vbCrLf &
     "</xs:schema>"

        ''' <summary>
        ''' Typed wrapper over the "AM0005P1" table. It stays Nothing until InitializeFormats runs,
        ''' so callers must run Initialize first or they will dereference Nothing.
        ''' </summary>
        Public AM0005P1Table As AM0005P1

        ' =================================================
        '  Utangards_AM0005P Constructors (1 public, 1 protected)
        ' =================================================
        Public Sub New()
            ' Passes only the DataSet name to the base. This constructor itself neither reads
            ' xmlStr nor sets AM0005P1Table; Initialize does both.
            MyBase.New("Utangards_AM0005P")
        End Sub

        ''' <summary>
        ''' Follows the serialization constructor signature, so a serialized instance can be rebuilt
        ''' from SerializationInfo. The whole restore is left to the base.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ' ================================================================================
        '  Utangards_AM0005P.InitializeFormats - Wraps this DataSet's table in its typed class
        ' ================================================================================
        Public Overrides Sub InitializeFormats()
            ' Looks the table up by the element name declared in xmlStr. If the name changes in
            ' the schema but not here, the DataTableCollection lookup returns Nothing and the
            ' wrapper is built around no table.
            AM0005P1Table = New AM0005P1(Me.Tables("AM0005P1"), Me)
        End Sub

        ' ================================================================================
        '  Utangards_AM0005P.Initialize - Builds this DataSet's tables from the XSD schema.
        ' ================================================================================
        Public Overrides Sub Initialize()
            ' The schema must be loaded before InitializeFormats, because the "AM0005P1" table
            ' exists only after ReadXmlSchema creates it. Calling Initialize twice reads the same
            ' schema into a DataSet that already holds these tables.
            ReadXmlSchema(New StringReader(xmlStr))
            InitializeFormats()
        End Sub

        ' ================================================================================
        '  Class AM0005P1 : A table (in the DataSet) that maps to the host file AMFIL/AM0005P
        ' ================================================================================
        <Serializable>
        Public Class AM0005P1
            Inherits AdgTable

            ' =================================================
            '  AM0005P1 Constructor
            ' =================================================
            Public Sub New(table As DataTable, dataSet As AdgDataSet)
                ' Keeps the DataTable and its owning DataSet in the base, which supplies the Row
                ' that the properties below index into.
                MyBase.New(table, dataSet)
            End Sub

            ' =================================================
            '  AM0005P1 Fields
            ' =================================================
            <FieldType(CType(3, DataTypes)), Direction(6), FixedDecimal(3, 0)>
            Public Property APPONR As Decimal
                Get
                    ' Index 0 is APPONR because it is the first element of the schema's
                    ' xs:sequence. DirectCast requires the stored value to be a Decimal already;
                    ' any other runtime type throws InvalidCastException. The schema declares
                    ' precision 3 and scale 0, as the FixedDecimal(3, 0) attribute does, so values
                    ' run from -999 to 999 with no fraction.
                    Return DirectCast(MyBase.Row(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    ' The value is stored as given, with no check here against the three-digit
                    ' precision.
                    MyBase.Row(0) = value
                End Set
            End Property
            ''' <summary>
            ''' Index 1 follows the schema order: APPONR, APPOST, APUMBO. Reordering the schema
            ''' elements without renumbering these indexes would read the wrong column. The schema's
            ''' default for this column is 21 spaces, and its maxLength matches VectorLength(21).
            ''' </summary>
            <FieldType(CType(1, DataTypes)), Direction(6), VectorLength(21)>
            Public Property APPOST As String
                Get
                    Return DirectCast(MyBase.Row(1), String)
                End Get
                Set(ByVal value As String)
                    ' The string is stored unchanged; neither padding to 21 characters nor
                    ' truncation happens in this setter.
                    MyBase.Row(1) = value
                End Set
            End Property
            ''' <summary>
            ''' Third and last column. Like APPONR it is declared with precision 3 and scale 0 and
            ''' defaults to 0.
            ''' </summary>
            <Direction(6), FieldType(CType(3, DataTypes)), FixedDecimal(3, 0)>
            Public Property APUMBO As Decimal
                Get
                    Return DirectCast(MyBase.Row(2), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    MyBase.Row(2) = value
                End Set
            End Property

            ' =================================================
            '  AM0005P1 New Key Class
            ' =================================================
            <Serializable>
            Public Class Key
                Inherits AdgKeyTable

                ' =================================================
                '  AM0005P1.Key Constructor
                ' =================================================
                Public Sub New()
                    ' Every Key instance is shaped by the same shared keyFormat table. The shared
                    ' constructor has filled it before this first instance constructor runs.
                    MyBase.New(keyFormat)
                End Sub

                ' =================================================
                '  AM0005P1.Key Fields
                ' =================================================
                <FieldType(CType(3, DataTypes)), Direction(6), FixedDecimal(3, 0)>
                Public Property APPONR As Decimal
                    Get
                        Return DirectCast(MyBase.Row(0), Decimal)
                    End Get
                    Set(ByVal value As Decimal)
                        MyBase.Row(0) = value
                    End Set
                End Property
                ''' <summary>
                ''' Holds the parsed key layout, with one column, APPONR, in the same position as in
                ''' the record.
                ''' </summary>
                Private Shared keyFormat As System.Data.DataTable
                Shared Sub New()
                    ' Runs once per type, before the first Key is created. Parsing happens into a
                    ' throwaway DataSet whose only purpose is to produce the table layout.
                    Dim dsTemp As System.Data.DataSet = New System.Data.DataSet("AM0005P1_key")
                    ' This inline schema must stay identical to the escaped copy in xmlStr's
                    ' msprop:key attribute. Both carry the same formatID and format name AM0005P1.
                    dsTemp.ReadXmlSchema(New StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                                 "<xs:schema id=""AM0005P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                                 "  <xs:element name=""AM0005P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf &
                                 "    <xs:complexType>" & vbCrLf &
                                 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                                 "        <xs:element name=""AM0005P1_key"" msprop:formatID=""m9kXPbtJDN5zxgJvyLM7Hnclgcw="" msprop:iFormat=""0"" msprop:format=""AM0005P1"">" & vbCrLf &
                                 "          <xs:complexType>" & vbCrLf &
                                 "            <xs:sequence>" & vbCrLf &
                                 "              <xs:element name=""APPONR"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" default=""0"" />" & vbCrLf &
                                 "            </xs:sequence>" & vbCrLf &
                                 "          </xs:complexType>" & vbCrLf &
                                 "        </xs:element>" & vbCrLf &
                                 "      </xs:choice>" & vbCrLf &
                                 "    </xs:complexType>" & vbCrLf &
                                 "  </xs:element>" & vbCrLf &
                                 "</xs:schema>"))
                    ' The key schema declares exactly one element type, so Tables(0) is the
                    ' AM0005P1_key table.
                    keyFormat = dsTemp.Tables(0)
                End Sub
            End Class
        End Class
    End Class
End Namespace
