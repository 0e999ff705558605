' Stand-in for the Visual RPG runtime (ASNA.VisualRPG.Runtime), which no package registry serves.
' It holds only the members that Form1 and its memory files call, written from those callers:
' RPG's blank-padded strings and compares, %SUBST, fixed decimals, the MOVE between zoned numbers
' and characters, and an in-memory record file.
Imports System.Globalization
Imports ASNA.DataGate.Client

Namespace ASNA.VisualRPG.Runtime

    ' The field and data-structure attributes describe RPG types; nothing in the program reads them back.
    Public Class CharTypeAttribute
        Inherits Attribute
        Public Sub New(ByVal tLength As Integer)
        End Sub
    End Class

    Public Class FixedDecimalType2Attribute
        Inherits Attribute

        Public Enum DecimalKind
            Packed
        End Enum

        Public Sub New(ByVal tPrecision As Integer, ByVal tScale As Integer, ByVal tKind As DecimalKind)
        End Sub
    End Class

    Public Class DateTimeTypeAttribute2
        Inherits Attribute
        Public Sub New(ByVal tType As Integer, ByVal tFormat As Integer, ByVal tSeparator As Integer)
        End Sub
    End Class

    Public Class DSLengthAttribute
        Inherits Attribute
        Public Sub New(ByVal tLength As Integer)
        End Sub
    End Class

    Public Class DSBufferLengthAttribute
        Inherits Attribute
        Public Sub New(ByVal tLength As Integer)
        End Sub
    End Class

    ''' <summary>A data structure that can be dumped to, and loaded from, its character buffer.</summary>
    Public Interface IDS2
        Sub initFields()
        Function DumpToBuffer() As String
        Sub LoadFromBuffer(ByVal tSource As String)
        Sub Clear()
        ReadOnly Property Length() As Integer
        ReadOnly Property BufferLength() As Integer
        Sub ObjectToParm(ByVal t_AS400 As As400Program, ByVal t_Offsets As Integer(), ByVal t_Index As Integer)
        Sub ParmToObject(ByVal t_AS400 As As400Program, ByVal t_Offsets As Integer(), ByVal t_Index As Integer)
    End Interface

    Public Class InvalidSourceLengthException
        Inherits Exception

        Public Sub New()
            MyBase.New("The source is shorter than the data structure.")
        End Sub
    End Class

    Public NotInheritable Class HelperFunctions

        ''' <summary>Compares as RPG does: the shorter string is padded with blanks.</summary>
        Public Shared Function CompareStrings(ByVal tLeft As String, ByVal tRight As String) As Integer
            Dim length As Integer = Math.Max(If(tLeft, "").Length, If(tRight, "").Length)
            Return Math.Sign(String.CompareOrdinal(FixedString.AdjustRightLength(tLeft, length), FixedString.AdjustRightLength(tRight, length)))
        End Function

        ''' <summary>%SUBST: tLength characters from the 1-based position tStart.</summary>
        Public Shared Function DoBuiltInSubSt(ByVal tSource As String, ByVal tStart As Integer, ByVal tLength As Integer) As String
            Return tSource.Substring(tStart - 1, tLength)
        End Function

        ''' <summary>%SUBST as an assignment target: tTarget with its tLength characters from tStart replaced.</summary>
        Public Shared Function DoBuiltInSubStAssign(ByVal tTarget As String, ByVal tStart As Integer, ByVal tLength As Integer, ByVal tSource As String, ByVal tVarying As Boolean) As String
            Return tTarget.Substring(0, tStart - 1) & FixedString.AdjustRightLength(tSource, tLength) & tTarget.Substring(tStart - 1 + tLength)
        End Function
    End Class

    Public NotInheritable Class FixedString

        ''' <summary>Pads with blanks, or cuts, to tLength characters.</summary>
        Public Shared Function AdjustRightLength(ByVal tSource As String, ByVal tLength As Integer) As String
            Return If(tSource, "").PadRight(tLength).Substring(0, tLength)
        End Function

        Public Shared Sub GetChars(ByVal tSource As String, ByVal tTarget As Char(), ByVal tOffset As Integer, ByVal tLength As Integer)
            AdjustRightLength(tSource, tLength).CopyTo(0, tTarget, tOffset, tLength)
        End Sub

        Public Shared Function SetChars(ByVal tField As String, ByVal tSource As Char(), ByVal tOffset As Integer, ByVal tLength As Integer) As String
            Return New String(tSource, tOffset, tLength)
        End Function
    End Class

    Public NotInheritable Class FixedDecimal

        ''' <summary>Fits tValue to tPrecision digits with tScale decimals: the extra decimals and the high-order digits are dropped.</summary>
        Public Shared Function Truncate(ByVal tValue As Decimal, ByVal tPrecision As Integer, ByVal tScale As Integer, ByVal tHalfAdjust As Boolean) As Decimal
            Dim factor As Decimal = CDec(10 ^ tScale)
            Dim units As Decimal = If(tHalfAdjust, Decimal.Round(tValue * factor, MidpointRounding.AwayFromZero), Decimal.Truncate(tValue * factor))
            Return (units Mod CDec(10 ^ tPrecision)) / factor
        End Function
    End Class

    Public NotInheritable Class AVRConvert

        Public Shared Function ToDecimal(ByVal tValue As Object) As Decimal
            Return Convert.ToDecimal(tValue, CultureInfo.InvariantCulture)
        End Function

        Public Shared Function ToInt32(ByVal tValue As Decimal) As Integer
            Return Decimal.ToInt32(Decimal.Truncate(tValue))
        End Function
    End Class

    ''' <summary>
    ''' The storage of a field, one character a unit: a zoned number keeps one digit a unit, with
    ''' the sign in the zone of its last unit. MergeRight is RPG's MOVE between two fields.
    ''' </summary>
    Public NotInheritable Class MemUnit

        Private Const NegativeZone As String = "}JKLMNOPQR"

        Public Shared Function DecimalToMemUnits(ByVal tValue As Decimal, ByVal tPrecision As Integer, ByVal tScale As Integer) As Char()
            Dim digits As String = Decimal.Truncate(Math.Abs(tValue) * CDec(10 ^ tScale)).ToString("0", CultureInfo.InvariantCulture).PadLeft(tPrecision, "0"c)
            Return digits.Substring(digits.Length - tPrecision).ToCharArray()
        End Function

        Public Shared Function DecimalToMemUnitsSigned(ByVal tValue As Decimal, ByVal tPrecision As Integer, ByVal tScale As Integer) As Char()
            Dim units As Char() = DecimalToMemUnits(tValue, tPrecision, tScale)
            If tValue < 0 Then units(tPrecision - 1) = NegativeZone(AscW(units(tPrecision - 1)) - AscW("0"c))
            Return units
        End Function

        Public Shared Function CharToMemUnitsSigned(ByVal tValue As String) As Char()
            Return tValue.ToCharArray()
        End Function

        ''' <summary>Moves tSource into tTarget aligned on the right; the target's units left of it stay.</summary>
        Public Shared Function MergeRight(ByVal tSource As Char(), ByVal tTarget As Char()) As Char()
            Dim result As Char() = CType(tTarget.Clone(), Char())
            Dim count As Integer = Math.Min(tSource.Length, result.Length)
            Array.Copy(tSource, tSource.Length - count, result, result.Length - count, count)
            Return result
        End Function

        Public Shared Function MemUnitsToDecimal(ByVal tUnits As Char(), ByVal tPrecision As Integer, ByVal tScale As Integer) As Decimal
            Dim value As Decimal = 0D
            Dim negative As Boolean = False
            For index As Integer = Math.Max(0, tUnits.Length - tPrecision) To tUnits.Length - 1
                Dim zone As Integer = If(index = tUnits.Length - 1, NegativeZone.IndexOf(tUnits(index)), -1)
                negative = zone >= 0
                value = value * 10D + If(negative, zone, AscW(tUnits(index)) And &HF)
            Next
            Return If(negative, -value, value) / CDec(10 ^ tScale)
        End Function
    End Class

    ''' <summary>
    ''' An in-memory record file over the AdgDataSet that its subclass allocates. Records are kept in
    ''' the order written; a record's relative record number is its place in that order.
    ''' </summary>
    Public MustInherit Class MemoryFile

        Private buffer As AdgDataSet

        Protected Sub New(ByVal tFileName As String)
        End Sub

        Public ReadOnly Property DataSet() As AdgDataSet
            Get
                Return buffer
            End Get
        End Property

        Protected MustOverride Function allocateBuffer() As AdgDataSet
        Protected MustOverride Sub populateBuffer(ByVal tFormatName As String)
        Protected MustOverride Sub populateBufferWithFields(ByVal tFormatName As String, ByVal tFields As String())
        Protected MustOverride Sub populateFields()

        Public Sub Open()
            buffer = allocateBuffer()
            buffer.Initialize()
        End Sub

        Public Sub Write(ByVal tFormatName As String, ByVal tIndicators As Char())
            Dim format As AdgTable = buffer.Format(tFormatName)
            format.Row = format.Table.NewRow()
            populateBuffer(tFormatName)
            format.Table.Rows.Add(format.Row)
        End Sub

        ''' <summary>Makes record tRRN current and moves it into the fields; without such a record the fields stay as they are.</summary>
        Public Function ChainRRN(ByVal tFormatName As String, ByVal tRRN As Integer, ByVal tLock As Boolean) As Boolean
            Dim table As DataTable = If(tFormatName = "*FILE", buffer.Tables(0), buffer.Tables(tFormatName))
            If tRRN < 1 OrElse tRRN > table.Rows.Count Then Return False
            buffer.Format(table.TableName).Row = table.Rows(tRRN - 1)
            populateFields()
            Return True
        End Function
    End Class

End Namespace
