' Gives typed access to records of the host file AMFIL/AM0006P through an AdgDataSet, following
' the same sequence as the other buffer classes. Initialize reads the shared xmlStr schema,
' creating the "AM0006P1" table, and then InitializeFormats wraps that table in the nested
' AM0006P1 class held by AM0006P1Table. The record has two character fields, ARIFKO of length 2
' and ARFANG of length 21, which the properties reach by column position. The nested Key class
' holds ARIFKO alone, in a row built from a key schema parsed once by its shared constructor. That
' key schema is also embedded, escaped, in xmlStr's msprop:key attribute, and both copies must
' match.
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace FileBuffers
    '================================================================================
    '  Class Utangards_AM0006P : A DataSet that maps to the host file AMFIL/AM0006P
    '================================================================================
    <Serializable> <ToolboxItem(False)>
    Public Class Utangards_AM0006P
        Inherits AdgDataSet

        ' Static (Shared) XML schema string
        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
     "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0006P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf &
     "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
     "    <xs:complexType>" & vbCrLf &
     "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
     "        <xs:element name=""AM0006P1"" msprop:formatID=""KOFEfN6vBO6s4Xmh8nyMhpXpj74="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0006P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0006P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0006P1_key&quot; msprop:formatID=&quot;KOFEfN6vBO6s4Xmh8nyMhpXpj74=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0006P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ARIFKO&quot; msprop:length=&quot;2&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;  &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;2&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0006P1"">" & vbCrLf &
     "          <xs:complexType>" & vbCrLf &
     "            <xs:sequence>" & vbCrLf &
     "              <xs:element name=""ARIFKO"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf &
     "                <xs:simpleType>" & vbCrLf &
     "                  <xs:restriction base=""xs:string"">" & vbCrLf &
     "                    <xs:maxLength value=""2"" />" & vbCrLf &
     "                  </xs:restriction>" & vbCrLf &
     "                </xs:simpleType>" & vbCrLf &
     "              </xs:element>" & vbCrLf &
     "              <xs:element name=""ARFANG"" msprop:length=""21"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                     "">" & vbCrLf &
     "                <xs:simpleType>" & vbCrLf &
     "                  <xs:restriction base=""xs:string"">" & vbCrLf &
     "                    <xs:maxLength value=""21"" />" & vbCrLf &
     "                  </xs:restriction>" & vbCrLf &
     "                </xs:simpleType>" & vbCrLf &
     "              </xs:element>" & vbCrLf &
     "            </xs:sequence>" & vbCrLf &
     "          </xs:complexType>" & vbCrLf &
     "        </xs:element>" & vbCrLf &
     "      </xs:choice>" & vbCrLf &
     "    </xs:complexType>" & vbCrLf &
     "  </xs:element>" & vbCrLf &
     "</xs:schema>"

        ''' <summary>
        ''' Stays Nothing until InitializeFormats runs, so any access before Initialize finds no
        ''' wrapper.
        ''' </summary>
        Public AM0006P1Table As AM0006P1

        ' =================================================
        '  Utangards_AM0006P Constructors (1 public, 1 protected)
        ' =================================================
        Public Sub New()
            ' Supplies only the DataSet name. Neither the schema load nor the table wrapping
            ' happens in this constructor.
            MyBase.New("Utangards_AM0006P")
        End Sub

        ''' <summary>
        ''' Serialization constructor signature. Restoring state is delegated entirely to the base.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ' ================================================================================
        '  Utangards_AM0006P.InitializeFormats - Wraps this DataSet's table in its typed class
        ' ================================================================================
        Public Overrides Sub InitializeFormats()
            ' The name "AM0006P1" must match the element name in xmlStr. If it does not, the
            ' lookup returns Nothing and the wrapper gets no table.
            AM0006P1Table = New AM0006P1(Me.Tables("AM0006P1"), Me)
        End Sub

        ' ================================================================================
        '  Utangards_AM0006P.Initialize - Builds this DataSet's tables from the XSD schema.
        ' ================================================================================
        Public Overrides Sub Initialize()
            ' Order matters: the table that InitializeFormats looks up exists only after this
            ' ReadXmlSchema call has built it from xmlStr.
            ReadXmlSchema(New StringReader(xmlStr))
            InitializeFormats()
        End Sub

        ' ================================================================================
        '  Class AM0006P1 : A table (in the DataSet) that maps to the host file AMFIL/AM0006P
        ' ================================================================================
        <Serializable>
        Public Class AM0006P1
            Inherits AdgTable

            ' =================================================
            '  AM0006P1 Constructor
            ' =================================================
            Public Sub New(table As DataTable, dataSet As AdgDataSet)
                ' The base keeps the table and owning DataSet and provides the Row the properties
                ' use.
                MyBase.New(table, dataSet)
            End Sub

            ' =================================================
            '  AM0006P1 Fields
            ' =================================================
            <FieldType(CType(1, DataTypes)), Direction(6), VectorLength(2)>
            Public Property ARIFKO As String
                Get
                    ' Column 0 is ARIFKO because it is first in the schema's xs:sequence.
                    ' DirectCast throws InvalidCastException unless the stored value is a String.
                    ' The schema default is two spaces, and maxLength 2 matches VectorLength(2).
                    ' Example: a code such as "AB" fills the field exactly, while "A" is one
                    ' character short of the declared length.
                    Return DirectCast(MyBase.Row(0), String)
                End Get
                Set(ByVal value As String)
                    ' The value is stored as given; no padding or length check happens here.
                    MyBase.Row(0) = value
                End Set
            End Property
            ''' <summary>
            ''' Column 1, the second and last element in the schema. It defaults to 21 spaces, and
            ''' its maxLength of 21 matches VectorLength(21). Swapping the schema order of ARIFKO
            ''' and ARFANG without swapping these indexes would exchange the two values.
            ''' </summary>
            <FieldType(CType(1, DataTypes)), Direction(6), VectorLength(21)>
            Public Property ARFANG As String
                Get
                    Return DirectCast(MyBase.Row(1), String)
                End Get
                Set(ByVal value As String)
                    ' Stored unchanged; this setter does not enforce the 21-character limit.
                    MyBase.Row(1) = value
                End Set
            End Property

            ' =================================================
            '  AM0006P1 New Key Class
            ' =================================================
            <Serializable>
            Public Class Key
                Inherits AdgKeyTable

                ' =================================================
                '  AM0006P1.Key Constructor
                ' =================================================
                Public Sub New()
                    ' All Key instances share one keyFormat table, which the shared constructor
                    ' fills before the first instance is built.
                    MyBase.New(keyFormat)
                End Sub

                ' =================================================
                '  AM0006P1.Key Fields
                ' =================================================
                <FieldType(CType(1, DataTypes)), Direction(6), VectorLength(2)>
                Public Property ARIFKO As String
                    Get
                        Return DirectCast(MyBase.Row(0), String)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Row(0) = value
                    End Set
                End Property
                ''' <summary>
                ''' Parsed key layout with the single column ARIFKO, which is also the record's
                ''' first field.
                ''' </summary>
                Private Shared keyFormat As System.Data.DataTable
                Shared Sub New()
                    ' Runs once per type. The temporary DataSet exists only so that ReadXmlSchema
                    ' can produce the key table.
                    Dim dsTemp As System.Data.DataSet = New System.Data.DataSet("AM0006P1_key")
                    ' Must stay in step with the escaped key schema inside xmlStr's msprop:key,
                    ' including the formatID, the format name AM0006P1 and ARIFKO's length of 2.
                    dsTemp.ReadXmlSchema(New StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
                                 "<xs:schema id=""AM0006P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
                                 "  <xs:element name=""AM0006P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf &
                                 "    <xs:complexType>" & vbCrLf &
                                 "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
                                 "        <xs:element name=""AM0006P1_key"" msprop:formatID=""KOFEfN6vBO6s4Xmh8nyMhpXpj74="" msprop:iFormat=""0"" msprop:format=""AM0006P1"">" & vbCrLf &
                                 "          <xs:complexType>" & vbCrLf &
                                 "            <xs:sequence>" & vbCrLf &
                                 "              <xs:element name=""ARIFKO"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf &
                                 "                <xs:simpleType>" & vbCrLf &
                                 "                  <xs:restriction base=""xs:string"">" & vbCrLf &
                                 "                    <xs:maxLength value=""2"" />" & vbCrLf &
                                 "                  </xs:restriction>" & vbCrLf &
                                 "                </xs:simpleType>" & vbCrLf &
                                 "              </xs:element>" & vbCrLf &
                                 "            </xs:sequence>" & vbCrLf &
                                 "          </xs:complexType>" & vbCrLf &
                                 "        </xs:element>" & vbCrLf &
                                 "      </xs:choice>" & vbCrLf &
                                 "    </xs:complexType>" & vbCrLf &
                                 "  </xs:element>" & vbCrLf &
                                 "</xs:schema>"))
                    ' Only one table is declared in the key schema, so index 0 is the AM0006P1_key
                    ' table.
                    keyFormat = dsTemp.Tables(0)
                End Sub
            End Class

        End Class

    End Class
End Namespace
