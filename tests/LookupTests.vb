''' <summary>Through the stand-in service: lookups, the name list and its paging, the household list, copying.</summary>
Public Class LookupTests

    ''' <summary>
    ''' Reckons the age the way the service does: the difference in years, less one while this
    ''' year's birthday is still ahead, so someone born in March is 39 in February of the year 40
    ''' years on.
    ''' </summary>
    Private Shared Function AgeOf(ByVal born As Date) As String
        Dim years As Integer = Date.Today.Year - born.Year
        Return CStr(If(Date.Today < born.AddYears(years), years - 1, years))
    End Function

    ''' <summary>
    ''' A known kennitala fills every field; the form writes the kennitala with a hyphen after its
    ''' six date digits, and with no afdrif in the answer the bann field shows while the afdrif
    ''' field stays hidden.
    ''' </summary>
    <Fact>
    Public Sub KennitalaLookupFillsTheFields()
        Using driver As New FormDriver()
            driver.Type("IOKENN", "0101489999")
            driver.Click("BtnGET")
            Assert.Equal("Kennitala fannst !", driver.Text("LblMsg"))
            Assert.Equal("010148-9999", driver.Text("textKennitala"))
            Assert.Equal("Jón Þórðarson", driver.Text("textNafn"))
            Assert.Equal("Hafnargata 3", driver.Text("textHeimili"))
            Assert.Equal("230", driver.Text("textPonr"))
            Assert.Equal("Reykjanesbær", driver.Text("textPostfang"))
            Assert.Equal("01.01.1948", driver.Text("textFaedDagur"))
            ' The expected age comes from today's date, so the test keeps passing as years go by.
            Assert.Equal(AgeOf(#1/1/1948#), driver.Text("textAldur"))
            Assert.Equal("JÁ", driver.Text("textBann"))
            Assert.True(driver.Find(Of TextBox)("textBann").Visible)
            Assert.False(driver.Find(Of TextBox)("textAfdrif").Visible)
        End Using
    End Sub

    ''' <summary>
    ''' An answer that carries an afdrif and its date shows both afdrif fields and hides the bann
    ''' field, the reverse of the plain lookup.
    ''' </summary>
    <Fact>
    Public Sub AfdrifAndItsDateShowWhenSent()
        Using driver As New FormDriver()
            driver.Type("IOKENN", "2111439999")
            driver.Click("BtnGET")
            Assert.Equal("Látinn", driver.Text("textAfdrif"))
            Assert.Equal("14.02.2021", driver.Text("textAfdrifSkyr"))
            Assert.True(driver.Find(Of TextBox)("textAfdrifSkyr").Visible)
            Assert.False(driver.Find(Of TextBox)("textBann").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownKennitalaBlanksTheFieldsAndShowsRetLys()
        ' A known kennitala is looked up first, so the test can see the failed lookup blank the
        ' fields it filled; the label then holds the answer's RetLys.
        Using driver As New FormDriver()
            driver.Type("IOKENN", "0503629999")
            driver.Click("BtnGET")
            driver.Type("IOKENN", "0000000000")
            driver.Click("BtnGET")
            Assert.Equal("Kennitalan 0000000000 fannst ekki í þjóðskrá", driver.Text("LblMsg"))
            Assert.Equal("", driver.Text("textNafn").Trim())
            Assert.Equal("", driver.Text("textKennitala").Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Each refusal is read from the first message box the click shows: an empty kennitala, one of
    ''' eight digits, one with a letter, then the name-list tab's empty search name.
    ''' </summary>
    <Fact>
    Public Sub FormRefusesBadInputWithMessageBoxes()
        Using driver As New FormDriver()
            Dim lookup = Sub() driver.Click("BtnGET")
            Assert.Equal("Vantar að slá inn kennitöluna...", driver.ReadMessage(lookup))
            driver.Type("IOKENN", "01014899")
            Assert.Equal("Kennitala ekki nógu löng...", driver.ReadMessage(lookup))
            driver.Type("IOKENN", "A101489999")
            Assert.Equal("Kennitala má ekki hafa bókstafi.", driver.ReadMessage(lookup))
            driver.SelectTab(1)
            Assert.Equal("Vantar að slá inn leitarnafnið...", driver.ReadMessage(lookup))
            ' No data source means the refused click bound no list.
            Assert.Null(driver.Find(Of DataGridView)("GridNafnalisti").DataSource)
        End Using
    End Sub

    ''' <summary>The column's cells in every row that the grid shows.</summary>
    Private Shared Function Cells(ByVal driver As FormDriver, ByVal grid As String, ByVal column As String) As List(Of String)
        ' Convert.ToString gives an empty string for an empty cell, so each shown row yields one
        ' entry.
        Return (From row As DataGridViewRow In driver.Find(Of DataGridView)(grid).Rows Select Convert.ToString(row.Cells(column).Value)).ToList()
    End Function

    Private Shared Function Names(ByVal driver As FormDriver) As List(Of String)
        Return Cells(driver, "GridNafnalisti", "wNafn")
    End Function

    ''' <summary>
    ''' A bare name sorts before every longer name that starts with it, so the first page begins at
    ''' the first person after the typed text; 30 is the service's page size.
    ''' </summary>
    <Fact>
    Public Sub NameListFillsTheGridThroughMemFile()
        Using driver As New FormDriver()
            driver.SelectTab(1)
            driver.Type("IONAFN", "Jón")
            driver.Click("BtnGET")
            Dim list As List(Of String) = Names(driver)
            Assert.Equal(30, list.Count)
            Assert.Equal("Jón Arnarson", list(0))
            Assert.Equal("Jón Ásgeirsson", list(1))
            Assert.Equal("Búið að sækja nöfn í nafnalistann", driver.Text("LblMsg"))
            Assert.True(driver.Find(Of Button)("BtnAfram").Enabled)
            Assert.Equal(30, driver.Find(Of ProgressBar)("progressBar1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub PagingReadsForwardFromRecord30AndBackFromRecord1()
        Using driver As New FormDriver()
            driver.SelectTab(1)
            driver.Type("IONAFN", "Jón")
            driver.Click("BtnGET")
            Dim first As List(Of String) = Names(driver)
            ' Reading forward uses the last row as the key, so only the seven people after the
            ' thirtieth come back, a short page.
            driver.Click("BtnAfram")
            Assert.Equal("Búið að fletta áfram í nafnalistanum", driver.Text("LblMsg"))
            Assert.Equal({"Jón Yngvason", "Katrín Jakobsdóttir", "María Helgadóttir", "Ólafur Ragnarsson", "Sigríður Björnsdóttir", "Sigurður Jónsson", "Þóra Einarsdóttir"}, Names(driver))
            driver.Click("BtnTilBaka")
            Assert.Equal("Búið að fletta til baka í nafnalistanum", driver.Text("LblMsg"))
            ' Reading back returns, in ascending order, the up to 30 people just before this
            ' page's first row, and those are exactly the first page.
            Assert.Equal(first, Names(driver))
            driver.Click("BtnAfram")
            ' The first click brings back the seven names; the second finds nobody after them, so
            ' the grid is left with no rows.
            driver.Click("BtnAfram")
            Assert.Empty(Names(driver))
        End Using
    End Sub

    <Fact>
    Public Sub HouseholdListFillsTheGridThroughMemFile2()
        ' The first household is looked up so the second lookup is seen to replace its rows, not
        ' add to them.
        Using driver As New FormDriver()
            driver.SelectTab(2)
            driver.Type("IOKENN", "2503779999")
            driver.Click("BtnGET")
            driver.Type("IOKENN", "1107659999")
            driver.Click("BtnGET")
            ' Members share the person's family number and come in the service's name order; name
            ' cells are compared trimmed.
            Assert.Equal({"Anna Jónsdóttir", "Guðrún Sigurðardóttir", "Jón Jónsson", "Sigurður Jónsson"}, Cells(driver, "GridLogheimili", "zNafn").Select(Function(name) name.Trim()))
            Assert.Equal("050362-9999", Cells(driver, "GridLogheimili", "zKenni")(2))
            Assert.Equal("Karl", Cells(driver, "GridLogheimili", "zKynLys")(2).Trim())
            driver.Type("IOKENN", "0000000000")
            driver.Click("BtnGET")
            Assert.Equal("Kennitalan 0000000000 fannst ekki í þjóðskrá", driver.Text("LblMsg"))
            ' A kennitala that is not found leaves the grid bound to an empty table rather than to
            ' no source, with its context menu turned off.
            Assert.Equal(0, CType(driver.Find(Of DataGridView)("GridLogheimili").DataSource, DataTable).Rows.Count)
            Assert.False(driver.Find(Of DataGridView)("GridLogheimili").ContextMenuStrip.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CopyFromNameListTakesTheSelectedRecord()
        Using driver As New FormDriver()
            driver.SelectTab(1)
            driver.Type("IONAFN", "Jón")
            driver.Click("BtnGET")
            ' Copy selects the 0-based row first, so row 2 is the third name; the whole line joins
            ' kennitala and name with two spaces and the other fields with three.
            Assert.Equal("1210909999  Jón Bjarnason   Bárugata 2   101   Reykjavík", driver.Copy("GridNafnalisti", 2, "MnuAfritaLinu"))
            Assert.Equal("1210909999", driver.Copy("GridNafnalisti", 2, "MnuAfritaKtolu"))
            Assert.Equal("Jón Ásgeirsson", driver.Copy("GridNafnalisti", 1, "mnuAfritaNafn"))
            ' In the name list the kennitala-and-name copy joins the two with one space.
            Assert.Equal("1210909999 Jón Bjarnason", driver.Copy("GridNafnalisti", 2, "mnuAfritaKtoluNafn"))
            Assert.Equal("Bárugata 2", driver.Copy("GridNafnalisti", 2, "mnuAfritaHeimili"))
        End Using
    End Sub

    <Fact>
    Public Sub CopyFromHouseholdListTakesTheSelectedRecord()
        Using driver As New FormDriver()
            driver.SelectTab(2)
            driver.Type("IOKENN", "1107659999")
            driver.Click("BtnGET")
            Dim line As String = Nothing
            ' ReadMessage closes any message box the copy shows, and the assertion requires that
            ' none shows.
            Assert.Null(driver.ReadMessage(Sub() line = driver.Copy("GridLogheimili", 1, "mnu2AfritaLinu")))
            Assert.Equal("110765-9999  Guðrún Sigurðardóttir   Laugavegur 12   101   Reykjavík", line)
            Assert.Equal("220992-0099", driver.Copy("GridLogheimili", 3, "mnu2AfritaKtolu"))
            Assert.Equal("Sigurður Jónsson", driver.Copy("GridLogheimili", 3, "mnu2AfritaNafn").Trim())
            ' Household copies keep the kennitala's hyphen and join it to the name with two
            ' spaces.
            Assert.Equal("220992-0099  Sigurður Jónsson", driver.Copy("GridLogheimili", 3, "mnu2Afritaktoluognafn"))
            Assert.Equal("Laugavegur 12", driver.Copy("GridLogheimili", 3, "mnu2AfritaHeimili").Trim())
        End Using
    End Sub

End Class
