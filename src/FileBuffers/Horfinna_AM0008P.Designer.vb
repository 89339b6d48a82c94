Option Strict Off

Imports System
Imports System.Data
Imports System.ComponentModel
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace FileBuffers

  ''' <summary>
  ''' Serializable covers only the fields of this class. The table layout comes from xmlStr, which
  ''' is rebuilt by the shared constructor.
  ''' </summary>
  <Serializable()> _
  <System.ComponentModel.ToolboxItem(False)> _
  Public Class Horfinna_AM0008P
    Inherits ASNA.DataGate.Client.AdgDataSet

    ''' <summary>
    ''' Shadows hides any base member named xmlStr. Code that reaches the field through the base
    ''' type gets the base's value, not this schema.
    ''' </summary>
    Public Shared Shadows ReadOnly xmlStr As String

    ''' <summary>
    ''' This runs once per type, before first use, so every instance shares the same schema string.
    ''' </summary>
    Shared Sub New()
        ' The order of the xs:sequence elements fixes the column positions 0 to 7 that every
        ' property reads through Row(n). Inserting, removing or reordering an element shifts every
        ' later index. The names here must also match the property names and the table name used
        ' in InitializeFormats.
        xmlStr = "<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0008P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <xs:element name=""AM0008P1"" msprop:formatID=""tnKwun7s6BcMjIHaoOj/D1BNbXo="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0008P" & _
            "1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microso" & _
            "ft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0008P1_k" & _
            "ey&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:ch" & _
            "oice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0008P1_key&quot; msprop:formatID=&quot;" & _
            "tnKwun7s6BcMjIHaoOj/D1BNbXo=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0008P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;" & _
            "&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMKENN&quot; msprop:dgtype=&quot;Pack" & _
            "ed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;10&quot; " & _
            "type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTAA&quot; msprop:dgtype=&quot;Packed&quot;" & _
            " msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;4&quot; type=&quot;xs:deci" & _
            "mal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element name=&quot;AMSTMM&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;" & _
            "6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;" & _
            "              &lt;xs:element name=&quot;AMSTDD&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; " & _
            "msprop:scale=&quot;0&quot; msprop:precision=&quot;2&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;              &lt;xs:element nam" & _
            "e=&quot;AMSTTT&quot; msprop:dgtype=&quot;Packed&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Packed&quot; msprop:scale=&quot;0&quot; msprop:pre" & _
            "cision=&quot;6&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;       " & _
            " &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&g" & _
            "t;"" msprop:format=""AM0008P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:direction=""6"" ms" & _
            "prop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMAUTH"" msprop:length=""1"" msprop:fieldType=""Char"" msprop:direction=""6"" default="" "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  <xs:res" & _
            "triction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <xs:maxLength value=""1"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            " & _
            "  <xs:element name=""AMTEXT"" msprop:length=""50"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & "          " & "          " & "          " & "          " & """>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <xs:maxLength value=""50"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 " & _
            " </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""x" & _
            "s:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTUS"" msprop:length=""10"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""" & "          " & """>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  <xs:restriction base=""xs:string"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <xs:maxLength value=""10"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  </xs:restriction>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </xs:simpleType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</xs:schema>"
    End Sub 'New

    Public Sub New()
      ' The name passed here is the dataset's own name. The table names come from the schema.
      MyBase.New("Horfinna_AM0008P")
    End Sub 'New

    ''' <summary>
    ''' Protected, so only deserialization or a derived class can call it.
    ''' </summary>
    Protected Sub New(ByVal e As System.Runtime.Serialization.SerializationInfo, _
                      ByVal i As System.Runtime.Serialization.StreamingContext)
      ' This constructor is used when a serialized instance is rebuilt, which the Serializable
      ' attribute makes possible. It passes both arguments through unchanged.
      MyBase.New(e, i)
    End Sub 'New

    Public Overrides Sub InitializeFormats()
      ' Tables.Item returns Nothing for an unknown name, so this string must equal the xs:element
      ' name in xmlStr. AM0008P1Format stays Nothing until this runs.
      Me.AM0008P1Format = New AM0008P1(MyBase.Tables.Item("AM0008P1"), Me)
    End Sub 'InitializeFormats

    Public Overrides Sub Initialize()
      ' The schema must be loaded before InitializeFormats. Until then the dataset has no
      ' "AM0008P1" table for the lookup to find.
      Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
      InitializeFormats()
    End Sub 'Initialize


    ''' <summary>
    ''' This is the record format. Each property maps one column of the AM0008P1 table by position.
    ''' </summary>
    <Serializable()> _
    Public Class AM0008P1
      Inherits ASNA.DataGate.Client.AdgTable

      Public Sub New(ByVal e As System.Data.DataTable, _
                     ByVal i As ASNA.DataGate.Client.AdgDataSet)
        ' The DataTable passed in must already have the eight record columns in schema order,
        ' because the properties index it by position.
        MyBase.New(e, i)
      End Sub 'New

      ''' <summary>
      ''' Packed, 10 digits, scale 0, matching the xmlStr element for AMKENN.
      ''' </summary>
      <FieldType(DataTypes.Packed)> _
      <Direction(6)> _
      <FixedDecimal(10, 0)> _
      Public Property AMKENN() As Decimal
        Get
          ' DirectCast throws InvalidCastException if the cell holds DBNull. New rows get the
          ' schema default of 0 rather than DBNull.
          Return DirectCast(Me.Row(0), Decimal)
        End Get
        Set(ByVal value As Decimal)
          ' The value is stored as given. The 10-digit, zero-scale limit (at most 9,999,999,999,
          ' no fraction) is stated only by the attributes and the schema.
          Me.Row(0) = value
        End Set
      End Property

      ''' <summary>
      ''' Char of length 1, matching the maxLength in xmlStr.
      ''' </summary>
      <VectorLength(1)> _
      <FieldType(DataTypes.Char)> _
      <Direction(6)> _
      Public Property AMAUTH() As String
        Get
          ' This cell holds at most one character, per the schema's maxLength.
          Return DirectCast(Me.Row(1), String)
        End Get
        Set(ByVal value As String)
          ' The schema's maxLength of 1 becomes the column's MaxLength, so assigning a longer
          ' string throws instead of truncating. The default is a single space, not an empty
          ' string.
          Me.Row(1) = value
        End Set
      End Property

      ''' <summary>
      ''' Char of length 50, matching the maxLength in xmlStr.
      ''' </summary>
      <FieldType(DataTypes.Char)> _
      <VectorLength(50)> _
      <Direction(6)> _
      Public Property AMTEXT() As String
        Get
          ' This cell holds at most 50 characters, and new rows get 50 spaces.
          Return DirectCast(Me.Row(2), String)
        End Get
        Set(ByVal value As String)
          ' Same rule with a limit of 50. The default is 50 spaces, built from five 10-space
          ' pieces in xmlStr.
          Me.Row(2) = value
        End Set
      End Property

      <Direction(6)> _
      <FixedDecimal(2, 0)> _
      <FieldType(DataTypes.Packed)> _
      Public Property AMSTDD() As Decimal
        Get
          ' Record position 3 comes before AMSTMM (4) and AMSTAA (5). In Key the same fields sit
          ' at 3, 2 and 1.
          Return DirectCast(Me.Row(3), Decimal)
        End Get
        Set(ByVal value As Decimal)
          ' A two-digit packed field with zero scale holds 0 to 99 in magnitude.
          Me.Row(3) = value
        End Set
      End Property

      <FieldType(DataTypes.Packed)> _
      <FixedDecimal(2, 0)> _
      <Direction(6)> _
      Public Property AMSTMM() As Decimal
        Get
          ' Record index 4. AMSTMM is at key index 2.
          Return DirectCast(Me.Row(4), Decimal)
        End Get
        Set(ByVal value As Decimal)
          Me.Row(4) = value
        End Set
      End Property

      <FieldType(DataTypes.Packed)> _
      <FixedDecimal(4, 0)> _
      <Direction(6)> _
      Public Property AMSTAA() As Decimal
        Get
          ' Record index 5. AMSTAA is at key index 1.
          Return DirectCast(Me.Row(5), Decimal)
        End Get
        Set(ByVal value As Decimal)
          ' A four-digit packed field with zero scale holds up to 9999 in magnitude.
          Me.Row(5) = value
        End Set
      End Property

      <FieldType(DataTypes.Packed)> _
      <FixedDecimal(6, 0)> _
      <Direction(6)> _
      Public Property AMSTTT() As Decimal
        Get
          ' Record index 6. AMSTTT is at key index 4.
          Return DirectCast(Me.Row(6), Decimal)
        End Get
        Set(ByVal value As Decimal)
          ' A six-digit packed field with zero scale holds up to 999999 in magnitude.
          Me.Row(6) = value
        End Set
      End Property

      ''' <summary>
      ''' Char of length 10, matching the maxLength in xmlStr.
      ''' </summary>
      <Direction(6)> _
      <FieldType(DataTypes.Char)> _
      <VectorLength(10)> _
      Public Property AMSTUS() As String
        Get
          ' Record index 7 is the last column.
          Return DirectCast(Me.Row(7), String)
        End Get
        Set(ByVal value As String)
          ' Same rule with a limit of 10. The default is 10 spaces.
          Me.Row(7) = value
        End Set
      End Property

      ''' <summary>
      ''' Key fields run AMKENN, AMSTAA, AMSTMM, AMSTDD, AMSTTT. The record runs AMSTDD, AMSTMM,
      ''' AMSTAA, so a key column index is not a record column index. For example, index 1 is AMSTAA
      ''' here but AMAUTH in the record.
      ''' </summary>
      <Serializable()> _
      Public Class Key
        Inherits ASNA.DataGate.Client.AdgKeyTable

        ''' <summary>
        ''' One shared table serves every Key instance. It is built once by the shared constructor
        ''' before any Key is created.
        ''' </summary>
        Private Shared keyFormat As System.Data.DataTable

        Shared Sub New()
            ' The dataset name matches the schema id, AM0008P1_key.
            Dim ds1 As DataSet = New DataSet("AM0008P1_key")
            ' This key schema also appears, entity-escaped, in the msprop:key attribute inside
            ' xmlStr. Both copies must list the same fields in the same order, with the same
            ' precisions and the same formatID, or the record set and this Key describe different
            ' keys.
            ds1.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<xs:schema id=""AM0008P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <xs:element name=""AM0008P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <xs:element name=""AM0008P1_key"" msprop:formatID=""tnKwun7s6BcMjIHa" & _
                    "oOj/D1BNbXo="" msprop:iFormat=""0"" msprop:format=""AM0008P1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          <xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMKENN"" msprop:dgtype=""Packed"" msprop:dir" & _
                    "ection=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""10"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTAA"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""4"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element na" & _
                    "me=""AMSTMM"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" " & _
                    "type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTDD"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Packed"" msprop:scale=""0"" msprop:precision=""2"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              <xs:element name=""AMSTTT"" msprop:dgtype=""Packed"" msprop:direction=""6"" msprop:fieldType=""Pac" & _
                    "ked"" msprop:scale=""0"" msprop:precision=""6"" type=""xs:decimal"" default=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </xs:sequence>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      </xs:choice>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </xs:complexType>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </xs:element>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</xs:schema>"))
            ' The key schema defines a single table, AM0008P1_key, so index 0 is that table.
            keyFormat = ds1.Tables(0)
        End Sub 'New

        Public Sub New()

          ' Every Key starts from the same shared key format.
          MyBase.New(keyFormat)
        End Sub 'New

        <FixedDecimal(10, 0)> _
        <FieldType(DataTypes.Packed)> _
        <Direction(6)> _
        Public Property AMKENN() As Decimal
          Get
            ' Key index 0 and record index 0 are both AMKENN. It is the only field at the same
            ' position in both.
            Return DirectCast(Me.Row(0), Decimal)
          End Get
          Set(ByVal value As Decimal)
            Me.Row(0) = value
          End Set
        End Property

        <FixedDecimal(4, 0)> _
        <FieldType(DataTypes.Packed)> _
        <Direction(6)> _
        Public Property AMSTAA() As Decimal
          Get
            ' This is key index 1, but AMSTAA is at record index 5. Copy key values by property
            ' name, not by position.
            Return DirectCast(Me.Row(1), Decimal)
          End Get
          Set(ByVal value As Decimal)
            Me.Row(1) = value
          End Set
        End Property

        <Direction(6)> _
        <FieldType(DataTypes.Packed)> _
        <FixedDecimal(2, 0)> _
        Public Property AMSTMM() As Decimal
          Get
            ' Key index 2 here, record index 4.
            Return DirectCast(Me.Row(2), Decimal)
          End Get
          Set(ByVal value As Decimal)
            Me.Row(2) = value
          End Set
        End Property

        <FixedDecimal(2, 0)> _
        <FieldType(DataTypes.Packed)> _
        <Direction(6)> _
        Public Property AMSTDD() As Decimal
          Get
            ' Key index 3 here, record index 3.
            Return DirectCast(Me.Row(3), Decimal)
          End Get
          Set(ByVal value As Decimal)
            Me.Row(3) = value
          End Set
        End Property

        <FieldType(DataTypes.Packed)> _
        <Direction(6)> _
        <FixedDecimal(6, 0)> _
        Public Property AMSTTT() As Decimal
          Get
            ' Key index 4 here, record index 6.
            Return DirectCast(Me.Row(4), Decimal)
          End Get
          Set(ByVal value As Decimal)
            ' Last key column. AMAUTH, AMTEXT and AMSTUS are not part of the key.
            Me.Row(4) = value
          End Set
        End Property

      End Class '/Key

    End Class '/AM0008P1

    ''' <summary>
    ''' This is Nothing until InitializeFormats runs, and it is replaced each time that method runs.
    ''' </summary>
    Public AM0008P1Format As AM0008P1

  End Class 'Horfinna_AM0008P

End Namespace
