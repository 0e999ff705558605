Imports System.IO
Imports System.Reflection
Imports DraviRix

''' <summary>Opens Form1 as Main does and works its controls by name, as a user would.</summary>
Friend NotInheritable Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As Form1

    ''' <summary>Opens the window in a working folder of its own, so that no other test's ini file is read.</summary>
    Public Sub New(Optional ByVal folder As String = Nothing)
        Environment.CurrentDirectory = If(folder, Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName)
        Form = New Form1()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public Sub Type(ByVal name As String, ByVal value As String)
        Find(Of Control)(name).Text = value
    End Sub

    Public Sub SelectTab(ByVal index As Integer)
        Find(Of TabControl)("tabControl1").SelectedIndex = index
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the action, closes the message boxes it shows and returns the first box's text (Nothing when none shows).</summary>
    Public Function ReadMessage(ByVal action As Action) As String
        Dim message As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open IsNot Form Then
                        message = If(message, CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return message
    End Function

    ''' <summary>Selects the grid's row (0-based) and clicks an item of its context menu; returns the clipboard's text.</summary>
    Public Function Copy(ByVal grid As String, ByVal row As Integer, ByVal item As String) As String
        Dim view As DataGridView = Find(Of DataGridView)(grid)
        view.CurrentCell = view.Rows(row).Cells(0)
        view.ContextMenuStrip.Items(item).PerformClick()
        Return Clipboard.GetText()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
