' Stand-in for the Excel interop types (Microsoft.Office.Interop.Excel) that Form1 declares. There is
' no COM and no Excel here, and nothing in the program creates or calls them: plain declarations.
Namespace Microsoft.Office.Interop.Excel

    Public Interface Application
    End Interface

    Public Interface Workbook
    End Interface

    Public Interface Worksheet
    End Interface

    Public Interface Range
    End Interface

End Namespace
