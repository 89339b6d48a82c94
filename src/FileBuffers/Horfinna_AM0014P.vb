' Describes one record format, AM0014P1, as a typed dataset with two fixed-length character
' fields, AREKST and ARSKYR. Initialize loads the schema text in xmlStr into the dataset. It then
' calls InitializeFormats, which wraps the resulting AM0014P1 table in the typed AM0014P1 object
' kept in AM0014P1Format. Each typed property reads or writes one column by ordinal, so the
' property indices must follow the element order of the schema. The nested Key type holds only
' AREKST and builds its own table shape once, from a second schema shared by all keys.
Imports System.ComponentModel
Imports System.IO
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
''' <summary>
''' Serializable lets the dataset go through .NET serialization, with the protected constructor
''' below used to rebuild it; ToolboxItem(False) keeps the class out of the designer toolbox.
''' </summary>
<System.Serializable()> _
<ToolboxItem(False)> _
Public Class Horfinna_AM0014P
    Inherits AdgDataSet

    ''' <summary>
    ''' Schema for the whole dataset: one table, AM0014P1, with AREKST (2 characters) at ordinal 0
    ''' and ARSKYR (50 characters) at ordinal 1, each defaulting to spaces of full width. The
    ''' msprop:key attribute repeats, as escaped text, the same key schema that Key's shared
    ''' constructor parses, so any change to the key has to be made in both strings.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0014P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0014P1"" msprop:formatID=""AqO0q79ypB6/UNm8XyV4btfbmlg="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0014P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0014P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0014P1_key&quot; msprop:formatID=&quot;AqO0q79ypB6/UNm8XyV4btfbmlg=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0014P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AREKST&quot; msprop:length=&quot;2&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;  &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;2&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0014P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AREKST"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""2"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ARSKYR"" msprop:length=""50"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                                                  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""50"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"

    ''' <summary>
    ''' Typed view over the AM0014P1 table; it stays Nothing until InitializeFormats assigns it.
    ''' </summary>
    Public AM0014P1Format As Horfinna_AM0014P.AM0014P1

    Public Sub New()
        ' Only names the dataset for AdgDataSet; this constructor itself reads no schema and
        ' leaves AM0014P1Format unset.
        MyBase.New("Horfinna_AM0014P")
    End Sub

    ''' <summary>
    ''' Protected constructor of the ISerializable pattern, used when a serialized dataset is
    ''' rebuilt; it only forwards info and context to AdgDataSet.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Each call builds a new wrapper over the same named table and replaces whatever
        ' AM0014P1Format held before.
        AM0014P1Format = New Horfinna_AM0014P.AM0014P1(MyBase.Tables("AM0014P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' Order matters: the AM0014P1 table exists only after this schema is read, so
        ' InitializeFormats must come second or its lookup by name has no table to find.
        ReadXmlSchema(New StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Row accessor for format AM0014P1, where ordinal 0 is AREKST and ordinal 1 is ARSKYR,
    ''' matching the xs:sequence in xmlStr.
    ''' </summary>
    <System.Serializable()> _
    Public Class AM0014P1
        Inherits AdgTable

        Public Sub New(ByVal dataTable As DataTable, ByVal dataSet As AdgDataSet)
            MyBase.New(dataTable, dataSet)
        End Sub

        ''' <summary>
        ''' Length 2 and direction 6 mirror msprop:length and msprop:direction for AREKST in xmlStr
        ''' and must be changed together with them.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(2), Direction(6)> _
        Public Property AREKST As String
            Get
                ' DirectCast accepts only a String; if the cell holds anything else, such as
                ' DBNull, the getter throws InvalidCastException instead of returning Nothing.
                Return DirectCast(Row(0), String)
            End Get
            Set(ByVal value As String)
                ' Stored as given, with no padding or trimming; the schema caps this column at 2
                ' characters.
                Row(0) = value
            End Set
        End Property

        ''' <summary>
        ''' ARSKYR sits at ordinal 1 and is 50 characters long; its schema default is 50 spaces.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(50), Direction(6)> _
        Public Property ARSKYR As String
            Get
                ' The same String-only cast applies as for AREKST.
                Return DirectCast(Row(1), String)
            End Get
            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property

        ''' <summary>
        ''' Key buffer for AM0014P1; its single field, AREKST, has ordinal 0 here just as in the
        ''' record.
        ''' </summary>
        <System.Serializable()> _
        Public Class Key : Inherits AdgKeyTable
            ''' <summary>
            ''' One table shape shared by every Key instance, filled once by the shared constructor.
            ''' </summary>
            Private Shared keyFormat As DataTable

            ''' <summary>
            ''' Runs once, before the first Key is created; if the schema fails to parse, every
            ''' later use of Key raises TypeInitializationException.
            ''' </summary>
            Shared Sub New()
                Dim ds As New DataSet("AM0014P1_key")
                ds.ReadXmlSchema(New StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0014P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0014P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0014P1_key"" msprop:formatID=""AqO0q79ypB6/UNm8XyV4btfbmlg="" msprop:iFormat=""0"" msprop:format=""AM0014P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AREKST"" msprop:length=""2"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""  "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""2"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                ' The key schema defines exactly one table, so index 0 is the AM0014P1_key table.
                keyFormat = ds.Tables(0)
            End Sub
            Public Sub New()
                ' Every Key passes the same shared keyFormat table to AdgKeyTable.
                MyBase.New(keyFormat)
            End Sub

            <FieldType(CType(1, DataTypes)), VectorLength(2), Direction(6)> _
            Public Property AREKST As String
                Get
                    ' Ordinal 0 of the key table, read with the same String-only cast as the
                    ' record field.
                    Return DirectCast(Me.Row(0), String)
                End Get
                Set(ByVal value As String)
                    Me.Row(0) = value
                End Set
            End Property
        End Class

    End Class

End Class
End Namespace
