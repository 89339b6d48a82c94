' Describes record format AM0015P1 as a typed dataset with two character fields: ATSIST, 1
' character long, and ATSITE, 8 characters long. Initialize reads the schema text in xmlStr into
' the dataset and then calls InitializeFormats. That step binds the AM0015P1 table it created to
' the typed AM0015P1 object in AM0015P1Format. Properties address columns by ordinal, so their
' indices depend on the element order in the schema. The nested Key type carries only ATSIST, with
' a table shape parsed once from its own schema and reused by every key.
Imports System.ComponentModel
Imports System.IO
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
''' <summary>
''' Serializable allows .NET serialization, with the protected constructor doing the rebuild;
''' ToolboxItem(False) hides the class from the designer toolbox.
''' </summary>
<System.Serializable()> _
<ToolboxItem(False)> _
Public Class Horfinna_AM0015P
    Inherits AdgDataSet

    ''' <summary>
    ''' Dataset schema with one table, AM0015P1: ATSIST at ordinal 0 (max 1 character, default one
    ''' space), then ATSITE at ordinal 1 (max 8 characters, default eight spaces). The escaped
    ''' msprop:key text matches the key schema parsed in Key's shared constructor, so both strings
    ''' have to be kept alike.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0015P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0015P1"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0015P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0015P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0015P1_key&quot; msprop:formatID=&quot;WlUNo2a4QQAlNZFAVeWj2yEdXuk=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0015P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATSIST&quot; msprop:length=&quot;1&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot; &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;1&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0015P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""ATSITE"" msprop:length=""8"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""        "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""8"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"

    ''' <summary>
    ''' Typed view over the AM0015P1 table; Nothing until InitializeFormats has run.
    ''' </summary>
    Public AM0015P1Format As Horfinna_AM0015P.AM0015P1

    Public Sub New()
        ' Gives AdgDataSet the dataset name only; no schema is read by this constructor.
        MyBase.New("Horfinna_AM0015P")
    End Sub

    ''' <summary>
    ''' Protected constructor of the ISerializable pattern, used when the serialized dataset is
    ''' rebuilt; it just forwards info and context to AdgDataSet.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Creates a fresh wrapper on every call, replacing the previous AM0015P1Format while
        ' pointing at the same named table.
        AM0015P1Format = New Horfinna_AM0015P.AM0015P1(MyBase.Tables("AM0015P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' The AM0015P1 table is created here, which is why InitializeFormats must run after this
        ' line and not before.
        ReadXmlSchema(New StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Row accessor for format AM0015P1: ordinal 0 is ATSIST and ordinal 1 is ATSITE, in the order
    ''' of the schema's xs:sequence.
    ''' </summary>
    <System.Serializable()> _
    Public Class AM0015P1
        Inherits AdgTable

        Public Sub New(ByVal dataTable As DataTable, ByVal dataSet As AdgDataSet)
            MyBase.New(dataTable, dataSet)
        End Sub

        ''' <summary>
        ''' VectorLength(1) and Direction(6) repeat the length and direction given for ATSIST in
        ''' xmlStr; a change to one needs the same change in the other.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(1), Direction(6)> _
        Public Property ATSIST As String
            Get
                ' Only a String passes DirectCast; DBNull or any other type in the cell makes the
                ' getter throw InvalidCastException.
                Return DirectCast(Row(0), String)
            End Get
            Set(ByVal value As String)
                ' Written unchanged, with no padding or trimming; the schema allows at most 1
                ' character.
                Row(0) = value
            End Set
        End Property

        ''' <summary>
        ''' ATSITE is ordinal 1, up to 8 characters, with eight spaces as its schema default.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(8), Direction(6)> _
        Public Property ATSITE As String
            Get
                ' The same String-only cast applies as for ATSIST.
                Return DirectCast(Row(1), String)
            End Get
            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property

        ''' <summary>
        ''' Key buffer for AM0015P1 holding just ATSIST, which is at ordinal 0 in both the key and
        ''' the record.
        ''' </summary>
        <System.Serializable()> _
        Public Class Key : Inherits AdgKeyTable
            ''' <summary>
            ''' Shared across all Key instances and set once by the shared constructor.
            ''' </summary>
            Private Shared keyFormat As DataTable

            ''' <summary>
            ''' Runs a single time, before the first Key is constructed; a parse failure here makes
            ''' every later use of Key raise TypeInitializationException.
            ''' </summary>
            Shared Sub New()
                Dim ds As New DataSet("AM0015P1_key")
                ds.ReadXmlSchema(New StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0015P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0015P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0015P1_key"" msprop:formatID=""WlUNo2a4QQAlNZFAVeWj2yEdXuk="" msprop:iFormat=""0"" msprop:format=""AM0015P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""ATSIST"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""1"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                ' The key schema yields one table only, so index 0 selects AM0015P1_key.
                keyFormat = ds.Tables(0)
            End Sub
            Public Sub New()
                ' All Key instances hand the same keyFormat table to AdgKeyTable.
                MyBase.New(keyFormat)
            End Sub

            <FieldType(CType(1, DataTypes)), VectorLength(1), Direction(6)> _
            Public Property ATSIST As String
                Get
                    ' Key ordinal 0, read with the same String-only cast as in the record.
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
