Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client

Namespace FileBuffers
<Serializable,
 System.ComponentModel.ToolboxItem(False)> _
Public Class Kerfiskennitolur_AM0005P
    Inherits AdgDataSet

    Public Shared ReadOnly xmlStr As String = <a><![CDATA[<?xml version="1.0" encoding="utf-16"?>
<xs:schema id="GenericDataLinkDataSet" targetNamespace="http://www.tempuri.org/AMFIL%2FAM0005P.xsd" xmlns:mstns="http://www.tempuri.org/AMFIL%2FAM0005P.xsd" xmlns="http://www.tempuri.org/AMFIL%2FAM0005P.xsd" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata" xmlns:msprop="urn:schemas-microsoft-com:xml-msprop" attributeFormDefault="qualified" elementFormDefault="qualified">
  <xs:element name="GenericDataLinkDataSet" msdata:IsDataSet="true" msdata:UseCurrentLocale="true" msprop:cFormats="1">
    <xs:complexType>
      <xs:choice minOccurs="0" maxOccurs="unbounded">
        <xs:element name="AM0005P1" msprop:formatID="m9kXPbtJDN5zxgJvyLM7Hnclgcw=" msprop:iFormat="0" msprop:key="&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0005P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0005P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0005P1_key&quot; msprop:formatID=&quot;m9kXPbtJDN5zxgJvyLM7Hnclgcw=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0005P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;APPONR&quot; msprop:dgtype=&quot;Zoned&quot; msprop:direction=&quot;6&quot; msprop:fieldType=&quot;Zoned&quot; msprop:scale=&quot;0&quot; msprop:precision=&quot;3&quot; type=&quot;xs:decimal&quot; default=&quot;0&quot; /&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;" msprop:format="AM0005P1">
          <xs:complexType>
            <xs:sequence>
              <xs:element name="APPONR" msprop:dgtype="Zoned" msprop:direction="6" msprop:fieldType="Zoned" msprop:scale="0" msprop:precision="3" type="xs:decimal" default="0" />
              <xs:element name="APPOST" msprop:length="21" msprop:fieldType="Char" msprop:direction="6" default="                     ">
                <xs:simpleType>
                  <xs:restriction base="xs:string">
                    <xs:maxLength value="21" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
              <xs:element name="APUMBO" msprop:dgtype="Zoned" msprop:direction="6" msprop:fieldType="Zoned" msprop:scale="0" msprop:precision="3" type="xs:decimal" default="0" />
            </xs:sequence>
          </xs:complexType>
        </xs:element>
      </xs:choice>
    </xs:complexType>
  </xs:element>
</xs:schema>]]></a>.Value()

    Public AM0005P1Format As Kerfiskennitolur_AM0005P.AM0005P1

    Public Sub New()
        MyBase.New("Kerfiskennitolur_AM0005P")
    End Sub

    Protected Sub New( _
        ByVal info As SerializationInfo, _
        ByVal context As StreamingContext)

        MyBase.New(info, context)
    End Sub

    Public Overrides Sub InitializeFormats()

        AM0005P1Format = New Kerfiskennitolur_AM0005P.AM0005P1(Me.Tables("AM0005P1"), Me)
    End Sub

    Public Overrides Sub Initialize()

        ReadXmlSchema(New IO.StringReader(xmlStr))
        InitializeFormats()
    End Sub
    <Serializable> _
    Public Class AM0005P1
        Inherits AdgTable


        Public Sub New( _
            ByVal dataTable As System.Data.DataTable, _
            ByVal ds As AdgDataSet)

            MyBase.New(dataTable, ds)
        End Sub
        <DirectionAttribute(6), _
         FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned), _
         FixedDecimalAttribute(3, 0)> _
        Public Property APPONR() As Decimal
            Get
                Return DirectCast(Row(0), [Decimal])
            End Get
            Set(ByVal value As Decimal)
                Row(0) = value
            End Set
        End Property
        <DirectionAttribute(6), _
         FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Char), _
         VectorLengthAttribute(21)> _
        Public Property APPOST() As String
            Get
                Return DirectCast(Row(1), [String])
            End Get
            Set(ByVal value As String)
                Row(1) = value
            End Set
        End Property
        <DirectionAttribute(6), _
         FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned), _
         FixedDecimalAttribute(3, 0)> _
        Public Property APUMBO() As Decimal
            Get
                Return DirectCast(Row(2), [Decimal])
            End Get
            Set(ByVal value As Decimal)
                Row(2) = value
            End Set
        End Property
        <Serializable> _
        Public Class Key
            Inherits AdgKeyTable

            Private Shared keyFormat As DataTable
            Shared Sub New()
                Dim ds As New DataSet("AM0005P1_key")

                ds.ReadXmlSchema(New IO.StringReader( _
<a><![CDATA[<?xml version="1.0" encoding="utf-16"?>
<xs:schema id="AM0005P1_key" xmlns="" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata" xmlns:msprop="urn:schemas-microsoft-com:xml-msprop">
  <xs:element name="AM0005P1_key" msdata:IsDataSet="true" msdata:UseCurrentLocale="true">
    <xs:complexType>
      <xs:choice minOccurs="0" maxOccurs="unbounded">
        <xs:element name="AM0005P1_key" msprop:formatID="m9kXPbtJDN5zxgJvyLM7Hnclgcw=" msprop:iFormat="0" msprop:format="AM0005P1">
          <xs:complexType>
            <xs:sequence>
              <xs:element name="APPONR" msprop:dgtype="Zoned" msprop:direction="6" msprop:fieldType="Zoned" msprop:scale="0" msprop:precision="3" type="xs:decimal" default="0" />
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
             FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned), _
             FixedDecimalAttribute(3, 0)> _
            Public Property APPONR() As Decimal
                Get
                    Return DirectCast(Row(0), [Decimal])
                End Get
                Set(ByVal value As Decimal)
                    Row(0) = value
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
