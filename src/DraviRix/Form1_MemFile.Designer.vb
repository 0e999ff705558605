Namespace DraviRix

    <Serializable(),  _
     System.ComponentModel.ToolboxItem(False)>  _
    Public Class Form1_MemFile
        Inherits ASNA.DataGate.Client.AdgDataSet

        Public Shared ReadOnly xmlStr As String =
            "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
            "<xs:schema id=""MemFile"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf &
            "  <xs:element name=""MemFile"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf &
            "    <xs:complexType>" & vbCrLf &
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf &
            "        <xs:element name=""MemFileFmt"" msprop:format=""MemFileFmt"" msprop:iFormat=""0"">" & vbCrLf &
            "          <xs:complexType>" & vbCrLf &
            "            <xs:attribute name=""mKenni"" msprop:direction=""6"" msprop:length=""10"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
            "              <xs:simpleType>" & vbCrLf &
            "                <xs:restriction base=""xs:string"">" & vbCrLf &
            "                  <xs:maxLength value=""10"" />" & vbCrLf &
            "                </xs:restriction>" & vbCrLf &
            "              </xs:simpleType>" & vbCrLf &
            "            </xs:attribute>" & vbCrLf &
            "            <xs:attribute name=""mNafn"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
            "              <xs:simpleType>" & vbCrLf &
            "                <xs:restriction base=""xs:string"">" & vbCrLf &
            "                  <xs:maxLength value=""31"" />" & vbCrLf &
            "                </xs:restriction>" & vbCrLf &
            "              </xs:simpleType>" & vbCrLf &
            "            </xs:attribute>" & vbCrLf &
            "            <xs:attribute name=""mHeimili"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
            "              <xs:simpleType>" & vbCrLf &
            "                <xs:restriction base=""xs:string"">" & vbCrLf &
            "                  <xs:maxLength value=""21"" />" & vbCrLf &
            "                </xs:restriction>" & vbCrLf &
            "              </xs:simpleType>" & vbCrLf &
            "            </xs:attribute>" & vbCrLf &
            "            <xs:attribute name=""mPonr"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
            "              <xs:simpleType>" & vbCrLf &
            "                <xs:restriction base=""xs:string"">" & vbCrLf &
            "                  <xs:maxLength value=""3"" />" & vbCrLf &
            "                </xs:restriction>" & vbCrLf &
            "              </xs:simpleType>" & vbCrLf &
            "            </xs:attribute>" & vbCrLf &
            "            <xs:attribute name=""mPost"" msprop:direction=""6"" msprop:length=""25"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf &
            "              <xs:simpleType>" & vbCrLf &
            "                <xs:restriction base=""xs:string"">" & vbCrLf &
            "                  <xs:maxLength value=""25"" />" & vbCrLf &
            "                </xs:restriction>" & vbCrLf &
            "              </xs:simpleType>" & vbCrLf &
            "            </xs:attribute>" & vbCrLf &
            "            <xs:attribute name=""mRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & vbCrLf &
            "          </xs:complexType>" & vbCrLf &
            "        </xs:element>" & vbCrLf &
            "      </xs:choice>" & vbCrLf &
            "    </xs:complexType>" & vbCrLf &
            "  </xs:element>" & vbCrLf &
            "</xs:schema>"

        Public FmtRecord As MemFileFmt

        Public Sub New()
            MyBase.New("Form1_MemFile")
        End Sub

        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public Overrides Sub InitializeFormats()
            FmtRecord = New MemFileFmt(Me.Tables("MemFileFmt"), Me)
        End Sub

        Public Overrides Sub Initialize()
            ReadXmlSchema(New System.IO.StringReader(xmlStr))
            InitializeFormats()
        End Sub

        <Serializable()>  _
        Public Class MemFileFmt
            Inherits ASNA.DataGate.Client.AdgTable

            Public Sub New(ByVal table As System.Data.DataTable, ByVal dataSet As ASNA.DataGate.Client.AdgDataSet)
                MyBase.New(table, dataSet)
            End Sub

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.VectorLengthAttribute(10)> _
            Public Property mKenni() As String
                Get
                    Return DirectCast(MyBase.Row(0), String)
                End Get
                Set
                    MyBase.Row(0) = value
                End Set
            End Property

            <ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.VectorLengthAttribute(31), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character)> _
            Public Property mNafn() As String
                Get
                    Return DirectCast(MyBase.Row(1), String)
                End Get
                Set
                    MyBase.Row(1) = value
                End Set
            End Property

            <ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character), _
             ASNA.DataGate.Client.VectorLengthAttribute(21)> _
            Public Property mHeimili() As String
                Get
                    Return DirectCast(MyBase.Row(2), String)
                End Get
                Set
                    MyBase.Row(2) = value
                End Set
            End Property

            <ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character), _
             ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.VectorLengthAttribute(3)> _
            Public Property mPonr() As String
                Get
                    Return DirectCast(MyBase.Row(3), String)
                End Get
                Set
                    MyBase.Row(3) = value
                End Set
            End Property

            <ASNA.DataGate.Client.VectorLengthAttribute(25), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Character), _
             ASNA.DataGate.Client.DirectionAttribute(6)> _
            Public Property mPost() As String
                Get
                    Return DirectCast(MyBase.Row(4), String)
                End Get
                Set
                    MyBase.Row(4) = value
                End Set
            End Property

            <ASNA.DataGate.Client.DirectionAttribute(6), _
             ASNA.DataGate.Client.FieldTypeAttribute(ASNA.DataGate.Common.DataTypes.Zoned), _
             ASNA.DataGate.Client.FixedDecimalAttribute(3, 0)> _
            Public Property mRRN1() As Decimal
                Get
                    Return DirectCast(MyBase.Row(5), Decimal)
                End Get
                Set
                    MyBase.Row(5) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
