''' <summary>The window opens, the tabs switch the inputs, Hreinsa empties them.</summary>
Public Class StartTests

    <Fact>
    Public Sub WindowOpensWithItsThreeTabsAndImages()
        Using driver As New FormDriver()
            ' The title must match exactly, character for character, including the Icelandic
            ' letters.
            Assert.Equal("ÞjóðarsýnXML - Uppflettingar í vefþjónustu Ferlis", driver.Form.Text)
            Dim tabs As TabControl = driver.Find(Of TabControl)("tabControl1")
            ' Assert.Equal compares the two sequences element by element, so the tab captions must
            ' appear in exactly this order.
            Assert.Equal({"Grunnfærsla", "Nafnalisti", "Lögheimilistengsl"}, From page As TabPage In tabs.TabPages Select page.Text)
            ' Only presence is checked here and on the next line, so any button image or form icon
            ' passes.
            Assert.NotNull(driver.Find(Of Button)("BtnGET").Image)
            Assert.NotNull(driver.Form.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTabClearsInputsAndEnablesTheRightOne()
        Using driver As New FormDriver()
            driver.Type("IOKENN", "0101489999")
            ' Index 1 is the second tab, Nafnalisti, which moves input from the kennitala box to
            ' the name box.
            driver.SelectTab(1)
            Assert.Equal("", driver.Text("IOKENN"))
            Assert.False(driver.Find(Of TextBox)("IOKENN").Enabled)
            Assert.True(driver.Find(Of TextBox)("IONAFN").Enabled)
            Assert.False(driver.Find(Of Button)("BtnAfram").Enabled)
            Assert.Equal("Nú er hægt að leita eftir nafni", driver.Text("LblMsg"))
            driver.Type("IONAFN", "Jón")
            ' Index 2 is the third tab, Lögheimilistengsl, which brings kennitala input back.
            driver.SelectTab(2)
            Assert.Equal("", driver.Text("IONAFN"))
            Assert.True(driver.Find(Of TextBox)("IOKENN").Enabled)
            Assert.False(driver.Find(Of TextBox)("IONAFN").Enabled)
            Assert.Equal("Nú er hægt að leita eftir kennitölu", driver.Text("LblMsg"))
        End Using
    End Sub

    <Fact>
    Public Sub HreinsaEmptiesBothInputs()
        Using driver As New FormDriver()
            driver.Type("IOKENN", "0101489999")
            driver.Type("IONAFN", "Jón")
            driver.Click("btnHreinsa")
            ' Trim lets whitespace-only leftovers pass here, unlike the exact empty checks after a
            ' tab switch.
            Assert.Equal("", driver.Text("IOKENN").Trim())
            Assert.Equal("", driver.Text("IONAFN").Trim())
        End Using
    End Sub

End Class
