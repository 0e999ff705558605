Option Strict Off
Option Explicit On

Imports System
Imports System.Text
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace DraviRix
    <Serializable(), ToolboxItem(False)> Public Class Form1_MemFile2
        Inherits AdgDataSet

        Public Shared ReadOnly xmlStr As String = _
            "<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf & _
            "<xs:schema id=""MemFile2"" xmlns="""" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:msprop=""urn:schemas-microsoft-com:xml-msprop"">" & vbCrLf & _
            "  <xs:element name=""MemFile2"" msdata:IsDataSet=""true"" msdata:UseCurrentLocale=""true"" msprop:cFormats=""1"">" & vbCrLf & _
            "    <xs:complexType>" & vbCrLf & _
            "      <xs:choice minOccurs=""0"" maxOccurs=""unbounded"">" & vbCrLf & _
            "        <xs:element name=""MemFile2Fmt"" msprop:format=""MemFile2Fmt"" msprop:iFormat=""0"">" & vbCrLf & _
            "          <xs:complexType>" & vbCrLf & _
            "            <xs:attribute name=""nKenni"" msprop:direction=""6"" msprop:length=""11"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""11"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nNafn"" msprop:direction=""6"" msprop:length=""31"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""31"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nHeimili"" msprop:direction=""6"" msprop:length=""21"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""21"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nPonr"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""3"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nPost"" msprop:direction=""6"" msprop:length=""25"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""25"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nAldur"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""3"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nKyn"" msprop:direction=""6"" msprop:length=""3"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""3"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nKynLys"" msprop:direction=""6"" msprop:length=""30"" msprop:fieldType=""Char"" use=""required"">" & vbCrLf & _
            "              <xs:simpleType>" & vbCrLf & _
            "                <xs:restriction base=""xs:string"">" & vbCrLf & _
            "                  <xs:maxLength value=""30"" />" & vbCrLf & _
            "                </xs:restriction>" & vbCrLf & _
            "              </xs:simpleType>" & vbCrLf & _
            "            </xs:attribute>" & vbCrLf & _
            "            <xs:attribute name=""nRRN1"" msprop:dgtype=""Zoned"" msprop:direction=""6"" msprop:fieldType=""Zoned"" msprop:scale=""0"" msprop:precision=""3"" type=""xs:decimal"" use=""required"" />" & vbCrLf & _
            "          </xs:complexType>" & vbCrLf & _
            "        </xs:element>" & vbCrLf & _
            "      </xs:choice>" & vbCrLf & _
            "    </xs:complexType>" & vbCrLf & _
            "  </xs:element>" & vbCrLf & _
            "</xs:schema>"

        Public FmtRecord As MemFile2Fmt

        <Serializable()> _
        Public Class MemFile2Fmt
            Inherits AdgTable

            <FieldType(DataTypes.Character), VectorLength(11), Direction(6)> _
            Public Property nKenni As String
                Get
                    Return DirectCast(Me.Row.Item(0), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(0) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(31), Direction(6)> _
            Public Property nNafn As String
                Get
                    Return DirectCast(Me.Row.Item(1), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(1) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(21), Direction(6)> _
            Public Property nHeimili As String
                Get
                    Return DirectCast(Me.Row.Item(2), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(2) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(3), Direction(6)> _
            Public Property nPonr As String
                Get
                    Return DirectCast(Me.Row.Item(3), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(3) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(25), Direction(6)> _
            Public Property nPost As String
                Get
                    Return DirectCast(Me.Row.Item(4), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(4) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(3), Direction(6)> _
            Public Property nAldur As String
                Get
                    Return DirectCast(Me.Row.Item(5), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(5) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(3), Direction(6)> _
            Public Property nKyn As String
                Get
                    Return DirectCast(Me.Row.Item(6), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(6) = value
                End Set
            End Property


            <FieldType(DataTypes.Character), VectorLength(30), Direction(6)> _
            Public Property nKynLys As String
                Get
                    Return DirectCast(Me.Row.Item(7), String)
                End Get
                Set(ByVal value As String)
                    Me.Row.Item(7) = value
                End Set
            End Property


            <FieldType(DataTypes.Zoned), FixedDecimal(3, 0), Direction(6)> _
            Public Property nRRN1 As Decimal
                Get
                    Return DirectCast(Me.Row.Item(8), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me.Row.Item(8) = value
                End Set
            End Property

            Sub New(ByVal table As System.Data.DataTable, ByVal dataSet As AdgDataSet)
                MyBase.New(table, dataSet)
            End Sub
        End Class

        Sub New()
            MyBase.New("Form1_MemFile2")
        End Sub

        Public Overrides Sub InitializeFormats()
            Me.FmtRecord = New MemFile2Fmt(Me.Tables("MemFile2Fmt"), Me)
        End Sub

        Public Overrides Sub Initialize()
            Me.ReadXmlSchema(New System.IO.StringReader(xmlStr))
            Me.InitializeFormats()
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace
