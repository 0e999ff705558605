Imports System.IO
Imports System.Threading

''' <summary>The access name is kept in TalnefenXML.ini in the working folder across runs.</summary>
Public Class IniFileTests

    ''' <summary>Types the name into a window of its own thread (Hætta ends that thread's message loop), and leaves it by Hætta or by closing, with no error message.</summary>
    Private Shared Sub LeaveWith(ByVal folder As String, ByVal name As String, ByVal button As Boolean)
        Dim message As String = Nothing
        Dim window As New Thread(
            Sub()
                Dim driver As New FormDriver(folder)
                driver.Type("IOUSER", name)
                message = driver.ReadMessage(Sub() If button Then driver.Click("btnBuid") Else driver.Form.Close())
            End Sub)
        window.Start()
        window.Join()
        Assert.Null(message)
    End Sub

    <Fact>
    Public Sub AccessNameComesBackAtTheNextStart()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        LeaveWith(folder, "valnero123", True)
        Assert.True(File.Exists(Path.Combine(folder, "TalnefenXML.ini")))
        Using driver As New FormDriver(folder)
            Assert.Equal("VALNERO123", driver.Text("IOUSER"))
            Assert.True(driver.Find(Of TextBox)("IOKENN").Enabled)
            Assert.False(driver.Find(Of TextBox)("IONAFN").Enabled)
        End Using
        LeaveWith(folder, "jon", False)
        Using driver As New FormDriver(folder)
            Assert.Equal("JON", driver.Text("IOUSER"))
        End Using
    End Sub

End Class
