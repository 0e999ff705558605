' Stand-in for the DataGate client (ASNA.DataGate.Client and ASNA.DataGate.Common), which no
' package registry serves. It holds only what the memory-file designers and Form1 use: a DataSet
' built from a designer's schema, the record formats over its tables, the field attributes, and
' the program-call parameter list, which here keeps parameters by name and calls no host.
Imports System.Runtime.Serialization

Namespace ASNA.DataGate.Common

    Public Enum DataTypes
        Character
        Zoned
    End Enum

End Namespace

Namespace ASNA.DataGate.Client

    ''' <summary>A DataSet whose tables are the record formats of one file, each reached through its AdgTable.</summary>
    <Serializable()>
    Public MustInherit Class AdgDataSet
        Inherits DataSet

        Private ReadOnly formats As New Dictionary(Of String, AdgTable)(StringComparer.OrdinalIgnoreCase)

        Protected Sub New(ByVal tName As String)
            MyBase.New(tName)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>Reads the schema into tables, then calls InitializeFormats.</summary>
        Public MustOverride Sub Initialize()
        Public MustOverride Sub InitializeFormats()

        Friend Sub AddFormat(ByVal tFormat As AdgTable)
            formats(tFormat.Table.TableName) = tFormat
        End Sub

        Friend ReadOnly Property Format(ByVal tFormatName As String) As AdgTable
            Get
                Return formats(tFormatName)
            End Get
        End Property
    End Class

    ''' <summary>One record format: its table, and the row that is its current record.</summary>
    <Serializable()>
    Public Class AdgTable

        Private ReadOnly formatTable As DataTable

        Public Sub New(ByVal table As DataTable, ByVal dataSet As AdgDataSet)
            formatTable = table
            dataSet.AddFormat(Me)
        End Sub

        Public ReadOnly Property Table() As DataTable
            Get
                Return formatTable
            End Get
        End Property

        Public Property Row() As DataRow
    End Class

    ' The field attributes describe a format's fields; nothing in the program reads them back.
    Public Class FieldTypeAttribute
        Inherits Attribute
        Public Sub New(ByVal tFieldType As ASNA.DataGate.Common.DataTypes)
        End Sub
    End Class

    Public Class DirectionAttribute
        Inherits Attribute
        Public Sub New(ByVal tDirection As Integer)
        End Sub
    End Class

    Public Class VectorLengthAttribute
        Inherits Attribute
        Public Sub New(ByVal tLength As Integer)
        End Sub
    End Class

    Public Class FixedDecimalAttribute
        Inherits Attribute
        Public Sub New(ByVal tPrecision As Integer, ByVal tScale As Integer)
        End Sub
    End Class

    ''' <summary>A program call's parameter list, kept by name.</summary>
    Public Class As400Program

        Private ReadOnly parms As New Dictionary(Of String, Object)

        Public Sub ObjectToParm(ByVal tValue As Object, ByVal tName As String, ByVal tOffsets As Integer())
            parms(tName) = tValue
        End Sub

        Public Function ParmToObject(ByVal tType As Type, ByVal tName As String, ByVal tOffsets As Integer()) As Object
            Return Convert.ChangeType(parms(tName), tType)
        End Function
    End Class

End Namespace
