Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace FileBuffers
<Serializable,
 System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_AM0006P
    Inherits AdgDataSet

    Public Shared ReadOnly xmlStr As String = <a><![CDATA[<?xml version="1.0" encoding="utf-16"?>
<xs:schema id="GenericDataLinkDataSet" targetNamespace="http://www.tempuri.org/AMFIL%2FAM0006P.xsd" xmlns:mstns="http://www.tempuri.org/AMFIL%2FAM0006P.xsd" xmlns="http://www.tempuri.org/AMFIL%2FAM0006P.xsd" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata" xmlns:msprop="urn:schemas-microsoft-com:xml-msprop" attributeFormDefault="qualified" elementFormDefault="qualified">
  <xs:element name="GenericDataLinkDataSet" msdata:IsDataSet="true" msdata:UseCurrentLocale="true" msprop:cFormats="1">
    <xs:complexType>
      <xs:choice minOccurs="0" maxOccurs="unbounded">
        <xs:element name="AM0006P1" msprop:formatID="KOFEfN6vBO6s4Xmh8nyMhpXpj74=" msprop:iFormat="0" msprop:key="&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0006P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0006P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0006P1_key&quot; msprop:formatID=&quot;KOFEfN6vBO6s4Xmh8nyMhpXpj74=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0006P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ARIFKO&quot; msprop:length=&quot;2&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;  &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;2&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;" msprop:format="AM0006P1">
          <xs:complexType>
            <xs:sequence>
              <xs:element name="ARIFKO" msprop:length="2" msprop:fieldType="Char" msprop:direction="6" default="  ">
                <xs:simpleType>
                  <xs:restriction base="xs:string">
                    <xs:maxLength value="2" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
              <xs:element name="ARFANG" msprop:length="21" msprop:fieldType="Char" msprop:direction="6" default="                     ">
                <xs:simpleType>
                  <xs:restriction base="xs:string">
                    <xs:maxLength value="21" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
            </xs:sequence>
          </xs:complexType>
        </xs:element>
      </xs:choice>
    </xs:complexType>
  </xs:element>
</xs:schema>]]></a>.Value()

    Public AM0006P1Format As Kerfiskennitolur_AM0006P.AM0006P1

    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0006P")
    End Sub

    Protected Sub New( _
        ByVal info As SerializationInfo, _
        ByVal context As StreamingContext)

        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()

        AM0006P1Format = New Kerfiskennitolur_AM0006P.AM0006P1(Me.Tables("AM0006P1"), Me)
    End Sub

    Public Overrides Sub Initialize()

        ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub

    <Serializable> _
    Public Class AM0006P1
        Inherits AdgTable


        Public Sub New( _
            ByVal dataTable As System.Data.DataTable, _
            ByVal ds As AdgDataSet)

            MyBase.New(dataTable, ds)
        End Sub
        <DirectionAttribute(6), _
         FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         VectorLengthAttribute(2)> _
        Public Property ARIFKO() As String
            Get
                Return DirectCast(Row(0), [String])
            End Get
            Set(ByVal value As String)
                Row(0) = value
            End Set
        End Property
        <DirectionAttribute(6), _
         FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         VectorLengthAttribute(21)> _
        Public Property ARFANG() As String
            Get
                Return DirectCast(Row(1), [String])
            End Get
            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property
        <Serializable> _
        Public Class Key
            Inherits AdgKeyTable

            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim ds As New DataSet("AM0006P1_key")

                ds.ReadXmlSchema(New IO.StringReader( _
<a><![CDATA[<?xml version="1.0" encoding="utf-16"?>
<xs:schema id="AM0006P1_key" xmlns="" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata" xmlns:msprop="urn:schemas-microsoft-com:xml-msprop">
  <xs:element name="AM0006P1_key" msdata:IsDataSet="true" msdata:UseCurrentLocale="true">
    <xs:complexType>
      <xs:choice minOccurs="0" maxOccurs="unbounded">
        <xs:element name="AM0006P1_key" msprop:formatID="KOFEfN6vBO6s4Xmh8nyMhpXpj74=" msprop:iFormat="0" msprop:format="AM0006P1">
          <xs:complexType>
            <xs:sequence>
              <xs:element name="ARIFKO" msprop:length="2" msprop:fieldType="Char" msprop:direction="6" default="  ">
                <xs:simpleType>
                  <xs:restriction base="xs:string">
                    <xs:maxLength value="2" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
            </xs:sequence>
          </xs:complexType>
        </xs:element>
      </xs:choice>
    </xs:complexType>
  </xs:element>
</xs:schema>]]></a>.Value))

                keyFormat = ds.Tables(0)

            End Sub
            Public Sub New()

                MyBase.New(keyFormat)
            End Sub
            <DirectionAttribute(6), _
             FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
             VectorLengthAttribute(2)> _
            Public Property ARIFKO() As String
                Get
                    Return DirectCast(Row(0), [String])
                End Get
                Set(ByVal value As String)
                    Row(0) = value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
