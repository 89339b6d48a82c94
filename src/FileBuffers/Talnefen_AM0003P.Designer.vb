Option Strict Off
Option Explicit On

Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client
Imports System.Windows.Forms
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel

Namespace FileBuffers
    <System.Serializable(), _
       System.ComponentModel.ToolboxItem(False)> _
    Public Class Talnefen_AM0003P
        Inherits AdgDataSet

        ' The following string is the set of 
        ' XML schema definitions for all 
        ' formats in this data set. 

        Public Shared ReadOnly xmlStr As String = "<?xml version=""1.0"" encoding=""utf-16""?>
<xs:schema id=""GenericDataLinkDataSet"" targetNamespace=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd"" xmlns:mstns=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd"" xmlns=""http://www.tempuri.org/AMFIL%2FAM0003P.xsd"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"" attributeFormDefault=""qualified"" elementFormDefault=""qualified"">
  <xs:element name=""GenericDataLinkDataSet"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">
    <xs:complexType>
      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">
        <xs:element name=""AM0003P1"" msprop:formatID=""khI+OcSB5XRbRJWC/syHE7JRm2U="" msprop:iFormat=""0"" msprop:key=""&lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-16&quot;?&gt;&#xD;&#xA;&lt;xs:schema id=&quot;AM0003P1_key&quot; xmlns=&quot;&quot; xmlns:xs=&quot;http://www.w3.org/2001/XMLSchema&quot; xmlns:msdata=&quot;urn:schemas-microsoft-com:xml-msdata&quot; xmlns:msprop=&quot;urn:schemas-microsoft-com:xml-msprop&quot;&gt;&#xD;&#xA;  &lt;xs:element name=&quot;AM0003P1_key&quot; msdata:IsDataSet=&quot;true&quot; msdata:UseCurrentLocale=&quot;true&quot;&gt;&#xD;&#xA;    &lt;xs:complexType&gt;&#xD;&#xA;      &lt;xs:choice minOccurs=&quot;0&quot; maxOccurs=&quot;unbounded&quot;&gt;&#xD;&#xA;        &lt;xs:element name=&quot;AM0003P1_key&quot; msprop:formatID=&quot;khI+OcSB5XRbRJWC/syHE7JRm2U=&quot; msprop:iFormat=&quot;0&quot; msprop:format=&quot;AM0003P1&quot;&gt;&#xD;&#xA;          &lt;xs:complexType&gt;&#xD;&#xA;            &lt;xs:sequence&gt;&#xD;&#xA;              &lt;xs:element name=&quot;ATISNR&quot; msprop:length=&quot;5&quot; msprop:fieldType=&quot;Char&quot; msprop:direction=&quot;6&quot; default=&quot;     &quot;&gt;&#xD;&#xA;                &lt;xs:simpleType&gt;&#xD;&#xA;                  &lt;xs:restriction base=&quot;xs:string&quot;&gt;&#xD;&#xA;                    &lt;xs:maxLength value=&quot;5&quot; /&gt;&#xD;&#xA;                  &lt;/xs:restriction&gt;&#xD;&#xA;                &lt;/xs:simpleType&gt;&#xD;&#xA;              &lt;/xs:element&gt;&#xD;&#xA;            &lt;/xs:sequence&gt;&#xD;&#xA;          &lt;/xs:complexType&gt;&#xD;&#xA;        &lt;/xs:element&gt;&#xD;&#xA;      &lt;/xs:choice&gt;&#xD;&#xA;    &lt;/xs:complexType&gt;&#xD;&#xA;  &lt;/xs:element&gt;&#xD;&#xA;&lt;/xs:schema&gt;"" msprop:format=""AM0003P1"">
          <xs:complexType>
            <xs:sequence>
              <xs:element name=""ATISNR"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">
                <xs:simpleType>
                  <xs:restriction base=""xs:string"">
                    <xs:maxLength value=""5"" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
              <xs:element name=""ATISLY"" msprop:length=""31"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""                               "">
                <xs:simpleType>
                  <xs:restriction base=""xs:string"">
                    <xs:maxLength value=""31"" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
            </xs:sequence>
          </xs:complexType>
        </xs:element>
      </xs:choice>
    </xs:complexType>
  </xs:element>
</xs:schema>"

        Public fmtAM0003P1 As AM0003P1

        ' Constructor
        Public Sub New()
            MyBase.New("Talnefen_AM0003P")
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public Overrides Sub InitializeFormats()
            fmtAM0003P1 = New AM0003P1(Tables("AM0003P1"), Me)
        End Sub


        Public Overrides Sub Initialize()
            ReadXmlSchema(New System.IO.StringReader(xmlStr))
            InitializeFormats()
        End Sub


        <System.Serializable()> _
        Public Class AM0003P1
            Inherits AdgTable

            ' Constructor
            Public Sub New(ByVal t As DataTable, ByVal ds As AdgDataSet)
                MyBase.New(t, ds)

            End Sub


            <VectorLength(5)> _
         <Direction(6)> _
         <FieldType(DataTypes.String)> _
         Public Property ATISNR() As String
                Get
                    Return CStr(Row(0))
                End Get
                Set(ByVal value As String)
                    Row(0) = value
                End Set
            End Property

            <FieldType(ASNA.DataGate.Common.DataTypes.String)> _
             <VectorLength(31)> _
             <Direction(6)> _
            Public Property ATISLY() As String
                Get
                    Return CStr(Row(1))
                End Get
                Set(ByVal value As String)
                    Row(1) = value
                End Set
            End Property
            <System.Serializable()> _
             Public Class Key
                Inherits AdgKeyTable

                Private Shared keyFormat As DataTable

                Shared Sub New()

                    Dim tmpDS As New DataSet("AM0003P1_key")
                    tmpDS.ReadXmlSchema(New System.IO.StringReader("<?xml version=""1.0"" encoding=""utf-16""?>
<xs:schema id=""AM0003P1_key"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">
  <xs:element name=""AM0003P1_key"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"">
    <xs:complexType>
      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">
        <xs:element name=""AM0003P1_key"" msprop:formatID=""khI+OcSB5XRbRJWC/syHE7JRm2U="" msprop:iFormat=""0"" msprop:format=""AM0003P1"">
          <xs:complexType>
            <xs:sequence>
              <xs:element name=""ATISNR"" msprop:length=""5"" msprop:fieldType=""Char"" msprop:direction=""6"" default=""     "">
                <xs:simpleType>
                  <xs:restriction base=""xs:string"">
                    <xs:maxLength value=""5"" />
                  </xs:restriction>
                </xs:simpleType>
              </xs:element>
            </xs:sequence>
          </xs:complexType>
        </xs:element>
      </xs:choice>
    </xs:complexType>
  </xs:element>
</xs:schema>"))
                    keyFormat = tmpDS.Tables(0)

                End Sub

                Sub New()
                    MyBase.New(keyFormat)
                End Sub

                <Direction(6)> _
                <FieldType(ASNA.DataGate.Common.DataTypes.String)> _
                 <VectorLength(5)> _
                Public Property ATISNR() As String
                    Get
                        Return CStr(Row(0))
                    End Get
                    Set(ByVal Value As String)
                        Row(0) = Value

                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
