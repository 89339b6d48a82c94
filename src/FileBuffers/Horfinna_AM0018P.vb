' Describes record format AM0018P1 as a typed dataset with six columns: four packed whole-number
' fields (AMARTAL, AMDAGS, AMTIMI, AMFJOLDI) and two 10-character text fields (AMDAGSC, AMSKRA).
' Initialize loads the schema in xmlStr into the dataset and then calls InitializeFormats. That
' binds the resulting AM0018P1 table to the typed AM0018P1 wrapper held in AM0018P1Format. Each
' property reaches its column by ordinal, so the indices 0 to 5 must follow the schema's
' xs:sequence order. The nested Key type is a three-part key of AMARTAL, AMDAGS and AMTIMI, whose
' table shape is parsed once and shared by all keys.
Imports System.ComponentModel
Imports System.IO
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers
''' <summary>
''' Serializable permits .NET serialization, rebuilt through the protected constructor;
''' ToolboxItem(False) keeps the class off the designer toolbox.
''' </summary>
<System.Serializable()> _
<ToolboxItem(False)> _
Public Class Horfinna_AM0018P
    Inherits AdgDataSet

    ''' <summary>
    ''' Dataset schema with one table, AM0018P1, whose columns in order are AMARTAL (packed,
    ''' precision 4), AMDAGS (packed, 8), AMTIMI (packed, 6), AMDAGSC (10 characters), AMFJOLDI
    ''' (packed, 7) and AMSKRA (10 characters). All packed fields have scale 0 and default 0, and
    ''' both text fields default to ten spaces. The escaped msprop:key text is the same three-field
    ''' key schema parsed in Key's shared constructor, so both must change together.
    ''' </summary>
    Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0018P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & vbCrLf & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0018P1"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0018P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0018P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0018P1_key&quot; msprop:formatID=&quot;twzClu2rwCO82yAfqO61AukEZcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0018P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMARTAL&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMDAGS&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;8&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMTIMI&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0018P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMDAGSC"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""10"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "              <xs:element name=""AMFJOLDI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""7"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMSKRA"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""          "">" & vbCrLf & "                <xs:simpleType>" & vbCrLf & "                  <xs:restriction base=""xs:string"">" & vbCrLf & "                    <xs:maxLength value=""10"" />" & vbCrLf & "                  </xs:restriction>" & vbCrLf & "                </xs:simpleType>" & vbCrLf & "              </xs:element>" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"

    ''' <summary>
    ''' Typed view over the AM0018P1 table; it holds Nothing until InitializeFormats runs.
    ''' </summary>
    Public AM0018P1Format As Horfinna_AM0018P.AM0018P1

    Public Sub New()
        ' Supplies only the dataset name to AdgDataSet; no schema is read in this constructor.
        MyBase.New("Horfinna_AM0018P")
    End Sub

    ''' <summary>
    ''' Protected constructor of the ISerializable pattern, used when the serialized dataset is
    ''' rebuilt; it forwards info and context to AdgDataSet and does nothing else.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()
        ' Every call makes a new wrapper over the same named table and overwrites AM0018P1Format.
        AM0018P1Format = New Horfinna_AM0018P.AM0018P1(MyBase.Tables("AM0018P1"), Me)
    End Sub

    Public Overrides Sub Initialize()
        ' The AM0018P1 table comes into being here, so this must precede InitializeFormats, which
        ' finds the table by name.
        ReadXmlSchema(New StringReader(xmlStr))
        InitializeFormats()
    End Sub

    ''' <summary>
    ''' Row accessor for format AM0018P1 with ordinals 0 AMARTAL, 1 AMDAGS, 2 AMTIMI, 3 AMDAGSC, 4
    ''' AMFJOLDI and 5 AMSKRA, as in the schema.
    ''' </summary>
    <System.Serializable()> _
    Public Class AM0018P1
        Inherits AdgTable

        Public Sub New(ByVal dataTable As DataTable, ByVal dataSet As AdgDataSet)
            MyBase.New(dataTable, dataSet)
        End Sub

        ''' <summary>
        ''' FixedDecimal(4, 0) mirrors precision 4 and scale 0 in xmlStr: whole numbers of at most
        ''' four digits, so 9999 fits and 10000 does not.
        ''' </summary>
        <FieldType(CType(2, DataTypes)), FixedDecimal(4, 0), Direction(6)> _
        Public Property AMARTAL As Decimal
            Get
                ' DirectCast unboxes only a boxed Decimal; DBNull or any other type in the cell
                ' throws InvalidCastException.
                Return DirectCast(Row(0), Decimal)
            End Get
            Set(ByVal value As Decimal)
                ' Stored as given; nothing here rounds away fractions or checks the four-digit
                ' limit.
                Row(0) = value
            End Set
        End Property

        ''' <summary>
        ''' Precision 8, scale 0: whole numbers up to 99999999 in magnitude, at ordinal 1.
        ''' </summary>
        <FieldType(CType(2, DataTypes)), FixedDecimal(8, 0), Direction(6)> _
        Public Property AMDAGS As Decimal
            Get
                ' Same unboxing rule as AMARTAL: the cell must hold a Decimal.
                Return DirectCast(Row(1), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(1) = value
            End Set
        End Property

        ''' <summary>
        ''' Precision 6, scale 0, so the largest magnitude is 999999; ordinal 2, the last of the
        ''' three key fields.
        ''' </summary>
        <FieldType(CType(2, DataTypes)), FixedDecimal(6, 0), Direction(6)> _
        Public Property AMTIMI As Decimal
            Get
                Return DirectCast(Row(2), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(2) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 3 is the first text field, up to 10 characters and defaulting to ten spaces.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(10), Direction(6)> _
        Public Property AMDAGSC As String
            Get
                ' DirectCast takes only a String; a DBNull in the cell throws
                ' InvalidCastException.
                Return DirectCast(Row(3), String)
            End Get
            Set(ByVal value As String)
                Row(3) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 4 has precision 7 and scale 0, so values reach at most 9999999 in magnitude;
        ''' this field is not part of the key.
        ''' </summary>
        <FieldType(CType(2, DataTypes)), FixedDecimal(7, 0), Direction(6)> _
        Public Property AMFJOLDI As Decimal
            Get
                ' The cell must hold a boxed Decimal for this unboxing to succeed.
                Return DirectCast(Row(4), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Row(4) = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 5 is the second 10-character text field, with ten spaces as its default.
        ''' </summary>
        <FieldType(CType(1, DataTypes)), VectorLength(10), Direction(6)> _
        Public Property AMSKRA As String
            Get
                ' String-only cast, as for AMDAGSC.
                Return DirectCast(Row(5), String)
            End Get
            Set(ByVal value As String)
                Row(5) = value
            End Set
        End Property

        ''' <summary>
        ''' Key buffer for AM0018P1 made of the first three record columns in the same order:
        ''' AMARTAL, AMDAGS, AMTIMI.
        ''' </summary>
        <System.Serializable()> _
        Public Class Key : Inherits AdgKeyTable
            ''' <summary>
            ''' One table shape shared by all Key instances and set once by the shared constructor.
            ''' </summary>
            Private Shared keyFormat As DataTable

            ''' <summary>
            ''' Executes once, before the first Key is created; if the schema does not parse, every
            ''' later use of Key raises TypeInitializationException.
            ''' </summary>
            Shared Sub New()
                Dim ds As New DataSet("AM0018P1_key")
                ds.ReadXmlSchema(New StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & "<xs:schema id=""AM0018P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & "  <xs:element name=""AM0018P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & vbCrLf & "    <xs:complexType>" & vbCrLf & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & "        <xs:element name=""AM0018P1_key"" msprop:formatID=""twzClu2rwCO82yAfqO61AukEZcw="" msprop:iFormat=""0"" msprop:format=""AM0018P1"">" & vbCrLf & "          <xs:complexType>" & vbCrLf & "            <xs:sequence>" & vbCrLf & "              <xs:element name=""AMARTAL"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMDAGS"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""8"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "              <xs:element name=""AMTIMI"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & vbCrLf & "            </xs:sequence>" & vbCrLf & "          </xs:complexType>" & vbCrLf & "        </xs:element>" & vbCrLf & "      </xs:choice>" & vbCrLf & "    </xs:complexType>" & vbCrLf & "  </xs:element>" & vbCrLf & "</xs:schema>"))
                ' The key schema produces a single table, so index 0 is AM0018P1_key.
                keyFormat = ds.Tables(0)
            End Sub
            Public Sub New()
                ' Each Key passes the same shared keyFormat to AdgKeyTable.
                MyBase.New(keyFormat)
            End Sub

            ''' <summary>
            ''' Key ordinal 0 with the same four-digit whole-number shape as the record's AMARTAL.
            ''' </summary>
            <FieldType(CType(2, DataTypes)), FixedDecimal(4, 0), Direction(6)> _
            Public Property AMARTAL As Decimal
                Get
                    ' The key cell must hold a Decimal, or the unboxing throws.
                    Return DirectCast(Me.Row(0), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(0) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 1, matching the record's AMDAGS at precision 8, scale 0.
            ''' </summary>
            <FieldType(CType(2, DataTypes)), FixedDecimal(8, 0), Direction(6)> _
            Public Property AMDAGS As Decimal
                Get
                    Return DirectCast(Me.Row(1), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(1) = value
                End Set
            End Property

            ''' <summary>
            ''' Key ordinal 2, matching the record's AMTIMI at precision 6, scale 0; key field order
            ''' has to stay the same as in the key schema.
            ''' </summary>
            <FieldType(CType(2, DataTypes)), FixedDecimal(6, 0), Direction(6)> _
            Public Property AMTIMI As Decimal
                Get
                    Return DirectCast(Me.Row(2), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row(2) = value
                End Set
            End Property
        End Class

    End Class

End Class
End Namespace
