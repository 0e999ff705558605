Imports System.IO
Imports ASNA.VisualRPG.Runtime
Imports Microsoft.Office.Interop

Namespace DraviRix
    Partial Public Class Form1

        ''' <summary>
        ''' Indicator flags passed to every Write on the two memory files. The constructor sets all
        ''' 100 entries to '0' before anything else runs.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c

        ''' <summary>
        ''' Fields mKenni through mRRN1 are the field buffer for mFile. MemFile.populateBuffer
        ''' copies them into the record on each Write, and MemFile.populateFields copies a record
        ''' back into them on each ChainRRN. Their widths come from the CharType attributes, and
        ''' AdjustRightLength keeps each value at that width.
        ''' </summary>
        <CharType(10)>
        Private mKenni As String
        <CharType(31)>
        Private mNafn As String
        <CharType(21)>
        Private mHeimili As String
        <CharType(3)>
        Private mPonr As String
        <CharType(25)>
        Private mPost As String
        ''' <summary>
        ''' Running record number for the name list, held in three packed digits. It is written into
        ''' each row so that a selected grid row can be mapped back to its record through ChainRRN.
        ''' </summary>
        <FixedDecimalType2(3, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Private mRRN1 As Decimal
        ''' <summary>
        ''' In-memory file holding the current page of name-search results. It is created and opened
        ''' in InitGlobals, cleared and refilled by GET_NOFN, and read back by the paging and copy
        ''' handlers.
        ''' </summary>
        Private mFile As MemoryFile

        ''' <summary>
        ''' Fields nKenni through nRRN1 play the same buffer role for nFile, through MemFile2. Here
        ''' the ID field is 11 characters wide rather than the 10 used by mKenni.
        ''' </summary>
        <CharType(11)>
        Private nKenni As String
        <CharType(31)>
        Private nNafn As String
        <CharType(21)>
        Private nHeimili As String
        <CharType(3)>
        Private nPonr As String
        <CharType(25)>
        Private nPost As String
        <CharType(3)>
        Private nAldur As String
        <CharType(3)>
        Private nKyn As String
        <CharType(30)>
        Private nKynLys As String
        <FixedDecimalType2(3, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Private nRRN1 As Decimal
        ''' <summary>
        ''' In-memory file holding the rows returned by the family lookup. BtnGet_Click fills it and
        ''' the mnu2 copy handlers read it back.
        ''' </summary>
        Private nFile As MemoryFile

        ''' <summary>
        ''' Proxy for the web service. It is created once in InitGlobals and reused by every lookup:
        ''' GetNafn_Grunn, GetNafnaListi and GetFjolskyldu.
        ''' </summary>
        Private WebService As valnero.xml.TalnefenXML
        Private WSvarGrunn As valnero.xml.XML_Nafn_Grunn
        Private WSvarNafnalisti As valnero.xml.XML_Nafn_Listi
        Private WSvarFjolskylda As valnero.xml.XML_FJOLSK
        Private WSvarUtang As valnero.xml.XML_Utangards_Grunn
        ''' <summary>
        ''' Shared loop variable for both For Each loops over the service's result tables.
        ''' </summary>
        Private DataLina As DataRow
        Public WParmUSer As String
        Private NewLine As String
        ''' <summary>
        ''' ID sent to the service, forced to 10 characters. For the first name search it is "0"
        ''' followed by nine spaces. When paging, it is the ID of the anchor record loaded by
        ''' ChainRRN.
        ''' </summary>
        <CharType(10)>
        Public wPKennitala As String
        Public wPNafn As String
        ''' <summary>
        ''' Search direction for GetNafnaListi. "A" is used for a new search and for paging forward,
        ''' "B" for paging back.
        ''' </summary>
        Public WPLeitarAtt As String
        <CharType(1)>
        Public wVilla As String
        Public WDagtest As String
        Public WValnero As String
        <DateTimeTypeAttribute2(2, 0, 0)>
        Public WDagur As Date
        Public GetKennitala As String
        Public WAdgerd As String
        Public TofluRod As DataRow
        ''' <summary>
        ''' WMappa is the working directory at load time. WTxtSkra is the ini path built from it,
        ''' used both for reading in Form1_Load and for rewriting in BuaTilTextaskra.
        ''' </summary>
        Public WMappa, WTxtSkra As String
        Public WVikudagur As String
        <CharType(1)>
        Public WIniSkraTil As String
        <FixedDecimalType2(3, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Private cRRN1 As Decimal
        <FixedDecimalType2(3, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Public Wlengd As Decimal
        <FixedDecimalType2(2, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Private pwlen As Decimal
        <CharType(2)>
        Private pwlenc As String
        ''' <summary>
        ''' The reader is opened in Form1_Load and closed there once the twelve lines are parsed.
        ''' The writer exists only inside BuaTilTextaskra.
        ''' </summary>
        Private ReadAFile As StreamReader 'skilgreina skráarbreytu
        Private WriteAFile As StreamWriter 'skilgreina skráarbreytu
        Private RecCount As Integer
        Public WTxtLina As String
        Private FileOkClicked As Boolean
        <FixedDecimalType2(8, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Public WDagurIDagDec As Decimal
        <FixedDecimalType2(2, 0, FixedDecimalType2Attribute.DecimalKind.Packed)>
        Public Klukka As Decimal
        <DateTimeTypeAttribute2(2, 0, 0)>
        Public wklukkudagur As Date
        <CharType(8)>
        Private Wklukka As String
        Private xlApp As Excel.Application
        Private xlBook As Excel.Workbook
        Private xlRange As Excel.Range
        Private xlSheet As Excel.Worksheet
        Private SysNewLine As String
        ''' <summary>
        ''' Ten-character day-month-year structure, reached through the Dagdmy, Strik1dmy, Mandmy,
        ''' Strik2dmy and Ardmy properties.
        ''' </summary>
        Private dagsDMY As dagsDMY_DS

        ''' <summary>
        ''' Order matters here. The indicators and the memory files must exist before controls raise
        ''' events, and IOUSER.Focus needs the controls that InitializeComponent creates.
        ''' </summary>
        Public Sub New()
            Dim index As Integer
            ' The loop body runs before the test, so indexes 0 through 99 are set: exactly the 100
            ' elements of Indicators(99).
            Do
                Indicators(index) = "0"c
                index += 1
            Loop While index < 100
            InitGlobals()
            InitializeComponent()
            IOUSER.Focus()
            Me.Font = SystemFonts.IconTitleFont
            ' SystemEvents is static and holds a reference to this handler. Form1_FormClosing
            ' removes it so the form is not kept alive by the event.
            AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        End Sub

        Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
            Me.CenterToScreen()
            WMappa = Environment.CurrentDirectory
            WTxtSkra = WMappa.Trim & "\TalnefenXML.ini"
            WIniSkraTil = "J"
            Try
                ' If the file is missing or cannot be opened, the name box is cleared and no
                ' parsing happens. IOKENN is then left in whatever state the designer gave it.
                ReadAFile = New StreamReader(WTxtSkra.Trim)
            Catch
                IOUSER.Text = Nothing
                WIniSkraTil = "N"
            End Try
            'Greina inn af gildum í ini-skrá eftir því sem við á
            If HelperFunctions.CompareStrings(WIniSkraTil, "J") = 0 Then
                'lesa úr ini-skrá
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 Then
                    'línur geta verið lengri en 100 bæti
                    pwlenc = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubStAssign(pwlenc, 1, 1, HelperFunctions.DoBuiltInSubSt(WTxtLina, 21, 1), False), 2)
                    pwlenc = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubStAssign(pwlenc, 2, 1, HelperFunctions.DoBuiltInSubSt(WTxtLina, 68, 1), False), 2)
                    ' Reinterprets the two characters of pwlenc as the in-memory form of a
                    ' two-digit decimal. This reverses the DecimalToMemUnits/MergeRight step in
                    ' BuaTilTextaskra.
                    pwlen = MemUnit.MemUnitsToDecimal(MemUnit.MergeRight(MemUnit.CharToMemUnitsSigned(pwlenc), MemUnit.DecimalToMemUnitsSigned(pwlen, 2, 0)), 2, 0)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 Then
                    ' The first name character is appended whenever the line is long enough, with
                    ' no pwlen check. Because the text is trimmed before each append, a blank
                    ' character read at any position does not survive into the final name.
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 30, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 2 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 66, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 3 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 90, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 4 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 7, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 5 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 42, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 6 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 82, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 7 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 31, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 8 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 54, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                If Wlengd > 100 AndAlso pwlen >= 9 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 14, 1)
                End If
                WTxtLina = ReadAFile.ReadLine
                Wlengd = FixedDecimal.Truncate(AVRConvert.ToDecimal(WTxtLina.Length), 3, 0, False)
                ' The tenth character is taken only when pwlen equals 10 exactly. A stored length
                ' above 10 therefore yields nine characters.
                If Wlengd > 100 AndAlso pwlen = 10 Then
                    IOUSER.Text = IOUSER.Text.Trim & HelperFunctions.DoBuiltInSubSt(WTxtLina, 86, 1)
                End If
                ' The reader is released here so that BuaTilTextaskra can later reopen the same
                ' path for writing.
                ReadAFile.Close()
                ReadAFile = Nothing
                IOKENN.Enabled = True
                IONAFN.Enabled = False
                IOKENN.Focus()
            End If
        End Sub

        ''' <summary>
        ''' Keeps the form font in step with the system icon-title font when window-related
        ''' preferences change.
        ''' </summary>
        Private Sub SystemEvents_UserPreferenceChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
            If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then Me.Font = SystemFonts.IconTitleFont
        End Sub

        ''' <summary>
        ''' Rewrites the ini file on every close. btnBuid_Click also writes it before calling
        ''' Application.Exit, and Exit raises FormClosing, so that path writes the file twice.
        ''' </summary>
        Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Call BuaTilTextaskra()
            RemoveHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged
        End Sub

        ''' <summary>
        ''' Tab 0 looks up one ID, tab 1 searches by name, tab 2 lists the family of an ID. The
        ''' ElseIf chain validates input in order: missing ID, wrong length, non-digits, missing
        ''' name. Only when no check fires does it reach the service call. CompareStrings compares
        ''' blank-padded, so empty text and all-space text both count as missing.
        ''' </summary>
        Private Sub BtnGet_Click(sender As Object, e As EventArgs) Handles BtnGET.Click
            If (tabControl1.SelectedIndex = 0 OrElse tabControl1.SelectedIndex = 2) AndAlso HelperFunctions.CompareStrings(IOKENN.Text, " ") = 0 Then
                MessageBox.Show(Me, "Vantar að slá inn kennitöluna...", "Villa - vantar kennitölu !", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                IOKENN.Focus()
            ElseIf (tabControl1.SelectedIndex = 0 OrElse tabControl1.SelectedIndex = 2) AndAlso HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 AndAlso IOKENN.Text.Length <> 10 Then
                MessageBox.Show(Me, "Kennitala ekki nógu löng...", "Villa - kennitala röng !", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                IOKENN.Focus()
            ElseIf (tabControl1.SelectedIndex = 0 OrElse tabControl1.SelectedIndex = 2) AndAlso HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 AndAlso IOKENN.Text.Length = 10 AndAlso Not IOKENN.Text Like "##########" Then
                MessageBox.Show(Me, "Kennitala má ekki hafa bókstafi.", "Villa - kennitala röng !", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                IOKENN.Focus()
            ElseIf tabControl1.SelectedIndex = 1 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") = 0 Then
                MessageBox.Show(Me, "Vantar að slá inn leitarnafnið...", "Villa - vantar að fylla út í nafnasvæðið !", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                IOKENN.Focus()
            Else
                Me.Cursor = Cursors.WaitCursor
                ' Also requires IONAFN to be blank. It is disabled on this tab and cleared on
                ' every tab change, so normally it is.
                If tabControl1.SelectedIndex = 0 AndAlso HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") = 0 Then
                    'þetta á við ef ná á í upplýsingar úr þjóðskrá um kennitölu
                    wPKennitala = FixedString.AdjustRightLength(IOKENN.Text, 10)
                    WParmUSer = IOUSER.Text
                    ' A Retkod of "0" is treated as success. Any other value leaves every field
                    ' blank and shows RetLys in LblMsg.
                    WSvarGrunn = WebService.GetNafn_Grunn(wPKennitala, WParmUSer)
                    If HelperFunctions.CompareStrings(WSvarGrunn.Retkod, "0") = 0 Then
                        'Grunnupplýsingar
                        textKennitala.Text = (HelperFunctions.DoBuiltInSubSt(WSvarGrunn.Kennitala, 1, 6) & "-" & HelperFunctions.DoBuiltInSubSt(WSvarGrunn.Kennitala, 7, 4)).Trim
                        textNafn.Text = WSvarGrunn.Nafn.Trim
                        textHeimili.Text = WSvarGrunn.Heimili.Trim
                        textPonr.Text = WSvarGrunn.Postnr.Trim
                        textPostfang.Text = WSvarGrunn.Postfang.Trim
                        'Aldur og bannkóði
                        textAldur.Text = WSvarGrunn.Aldur.Trim
                        textFaedDagur.Text = WSvarGrunn.FaedDagur.Trim
                        ' Only a ban code of "B" shows "JÁ" with its label. Any other value hides
                        ' both.
                        If HelperFunctions.CompareStrings(WSvarGrunn.Bannkodi.Trim, "B") = 0 Then
                            textBann.Text = "JÁ"
                            labelBann.Visible = True
                            textBann.Visible = True
                        Else
                            textBann.Text = " "
                            textBann.Visible = False
                            labelBann.Visible = False
                        End If
                        ' The Afdrif text and its label are shown only when the service returns a
                        ' non-blank value, and likewise DagsAfdrifa below.
                        If HelperFunctions.CompareStrings(WSvarGrunn.Afdrif.Trim, " ") <> 0 Then
                            textAfdrif.Text = WSvarGrunn.Afdrif.Trim
                            textAfdrif.Visible = True
                            labelAfdrif.Visible = True
                        Else
                            textAfdrif.Text = " "
                            textAfdrif.Visible = False
                            labelAfdrif.Visible = False
                        End If
                        If HelperFunctions.CompareStrings(WSvarGrunn.DagsAfdrifa.Trim, " ") <> 0 Then
                            textAfdrifSkyr.Text = WSvarGrunn.DagsAfdrifa.Trim
                            textAfdrifSkyr.Visible = True
                            LabelAfdrifSkyr.Visible = True
                        Else
                            textAfdrifSkyr.Text = " "
                            textAfdrifSkyr.Visible = False
                            LabelAfdrifSkyr.Visible = False
                        End If
                        LblMsg.Text = "Kennitala fannst !"
                    Else
                        ' On failure the text boxes are set to a single space. The visibility of
                        ' the optional ban and Afdrif fields is left as the previous successful
                        ' lookup set it.
                        textKennitala.Text = " "
                        textNafn.Text = " "
                        textHeimili.Text = " "
                        textPonr.Text = " "
                        textPostfang.Text = " "
                        textAldur.Text = " "
                        textFaedDagur.Text = " "
                        textBann.Text = " "
                        textAfdrif.Text = " "
                        textAfdrifSkyr.Text = " "
                        LblMsg.Text = WSvarGrunn.RetLys.Trim
                    End If
                ElseIf tabControl1.SelectedIndex = 1 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") <> 0 Then
                    'þetta á við ef ná á í nöfn í gegnum nafnaleit
                    wPNafn = IONAFN.Text.Trim
                    WParmUSer = IOUSER.Text
                    WPLeitarAtt = "A"
                    wPKennitala = "0         "
                    Call GET_NOFN()
                    LblMsg.Text = "Búið að sækja nöfn í nafnalistann"
                ElseIf tabControl1.SelectedIndex = 2 AndAlso HelperFunctions.CompareStrings(IOKENN.Text, " ") <> 0 AndAlso HelperFunctions.CompareStrings(IONAFN.Text, " ") = 0 Then
                    'þetta á við ef ná á í fjölskylduupplýsingar
                    wPKennitala = FixedString.AdjustRightLength(IOKENN.Text, 10)
                    WParmUSer = IOUSER.Text
                    WSvarFjolskylda = WebService.GetFjolskyldu(wPKennitala, WParmUSer)
                    If HelperFunctions.CompareStrings(WSvarFjolskylda.Retkod, "0") = 0 Then
                        ' The record counter and the memory file are reset before refilling, so
                        ' numbering restarts at 1 for every lookup.
                        nRRN1 = 0
                        CType(nFile.DataSet, DataSet).Clear()
                        For Each DataLina In WSvarFjolskylda.Fjolskylda.Tables(0).Rows
                            ' Each service column is forced to its fixed field width. Write then
                            ' copies the current n fields into a new record through
                            ' MemFile2.populateBuffer.
                            nKenni = FixedString.AdjustRightLength(DataLina.Item("KENNITALA").ToString, 11)
                            nNafn = FixedString.AdjustRightLength(DataLina.Item("NAFN").ToString, 31)
                            nHeimili = FixedString.AdjustRightLength(DataLina.Item("HEIMILI").ToString, 21)
                            nPonr = FixedString.AdjustRightLength(DataLina.Item("PONR").ToString, 3)
                            nPost = FixedString.AdjustRightLength(DataLina.Item("POSTFANG").ToString, 25)
                            nAldur = FixedString.AdjustRightLength(DataLina.Item("ALDUR").ToString, 3)
                            nKyn = FixedString.AdjustRightLength(DataLina.Item("KYNKODI").ToString, 3)
                            nKynLys = FixedString.AdjustRightLength(DataLina.Item("KYNLYSING").ToString, 30)
                            ' Three-digit truncation keeps the row number within the width of the
                            ' packed field.
                            nRRN1 = FixedDecimal.Truncate(nRRN1 + 1D, 3, 0, False)
                            nFile.Write("MemFile2Fmt", Indicators)
                        Next
                        ' The copy menu is enabled only when at least one row was written. It is
                        ' not disabled on an empty success, so it keeps the state it had before.
                        If nRRN1 > 0 Then
                            Mnu2Afrita.Enabled = True
                        End If
                        ' The grid shows the memory file's table. The copy handlers read the
                        ' record number back from its zRRN1 cell.
                        GridLogheimili.DataSource = CType(nFile.DataSet, DataSet).Tables(0)
                    Else
                        LblMsg.Text = WSvarFjolskylda.RetLys.Trim
                        nRRN1 = 0
                        Mnu2Afrita.Enabled = False
                        ' On failure the family file is emptied and rebound, so the grid shows no
                        ' rows and the copy menu is off.
                        CType(nFile.DataSet, DataSet).Clear()
                        GridLogheimili.DataSource = CType(nFile.DataSet, DataSet).Tables(0)
                    End If
                End If
                Me.Cursor = Cursors.Default
            End If
        End Sub

        ''' <summary>
        ''' Fetches one page of names using whatever wPNafn, wPKennitala, WPLeitarAtt and WParmUSer
        ''' the caller set just before. On success it clears mFile and writes one numbered record
        ''' per returned row. The progress bar steps and the form repaints after each row. On
        ''' failure the grid is unbound but mFile and mRRN1 keep the previous page.
        ''' </summary>
        Private Sub GET_NOFN()
            WSvarNafnalisti = WebService.GetNafnaListi(wPNafn, wPKennitala, WPLeitarAtt, WParmUSer)
            If HelperFunctions.CompareStrings(WSvarNafnalisti.Retkod, "0") = 0 Then
                'Nafnalisti birtist í grid
                CType(mFile.DataSet, DataSet).Clear()
                mRRN1 = 0
                For Each DataLina In WSvarNafnalisti.Nafnalisti.Tables(0).Rows
                    mKenni = FixedString.AdjustRightLength(DataLina.Item("KENNITALA").ToString, 10)
                    mNafn = FixedString.AdjustRightLength(DataLina.Item("NAFN").ToString, 31)
                    mHeimili = FixedString.AdjustRightLength(DataLina.Item("HEIMILI").ToString, 21)
                    mPonr = FixedString.AdjustRightLength(DataLina.Item("PONR").ToString, 3)
                    mPost = FixedString.AdjustRightLength(DataLina.Item("POSTFANG").ToString, 25)
                    mRRN1 = FixedDecimal.Truncate(mRRN1 + 1D, 3, 0, False)
                    mFile.Write("MemFileFmt", Indicators)
                    progressBar1.PerformStep()
                    MyBase.Refresh()
                Next
                ' Paging buttons and the copy menu are enabled only when the page has rows. They
                ' are not disabled when the page is empty.
                If mRRN1 > 0 Then
                    MnuAfrita.Enabled = True
                    GridNafnalisti.DataSource = CType(mFile.DataSet, DataSet).Tables(0)
                    BtnTilBaka.Enabled = True
                    BtnAfram.Enabled = True
                End If
            Else
                LblMsg.Text = WSvarNafnalisti.RetLys.Trim
                GridNafnalisti.DataSource = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Loads record 1 of the current page through ChainRRN, which fills the m fields via
        ''' populateFields. Its name and ID become the anchor for a backward ("B") search. The chain
        ''' must run before GET_NOFN, because GET_NOFN clears mFile.
        ''' </summary>
        Private Sub BtnTilBaka_Click(sender As Object, e As EventArgs) Handles BtnTilBaka.Click
            Me.Cursor = Cursors.WaitCursor
            BtnAfram.Enabled = False
            BtnTilBaka.Enabled = False
            'Sækja nöfn
            mFile.ChainRRN("*FILE", 1, False)
            wPNafn = mNafn.Trim
            WParmUSer = IOUSER.Text
            WPLeitarAtt = "B"
            wPKennitala = FixedString.AdjustRightLength(mKenni.Trim, 10)
            Call GET_NOFN()
            LblMsg.Text = "Búið að fletta til baka í nafnalistanum"
            ' Both buttons are re-enabled after the call whatever its result, even if GET_NOFN
            ' found no rows.
            BtnAfram.Enabled = True
            BtnTilBaka.Enabled = True
            Me.Cursor = Cursors.Default
        End Sub

        ''' <summary>
        ''' Same as BtnTilBaka_Click, except that the anchor is the record at relative number 30 and
        ''' the direction is "A".
        ''' </summary>
        Private Sub BtnAfram_Click(sender As Object, e As EventArgs) Handles BtnAfram.Click
            Me.Cursor = Cursors.WaitCursor
            BtnAfram.Enabled = False
            BtnTilBaka.Enabled = False
            'Sækja nöfn
            mFile.ChainRRN("*FILE", 30, False)
            wPNafn = mNafn.Trim
            WParmUSer = IOUSER.Text
            WPLeitarAtt = "A"
            wPKennitala = FixedString.AdjustRightLength(mKenni.Trim, 10)
            Call GET_NOFN()
            LblMsg.Text = "Búið að fletta áfram í nafnalistanum"
            BtnAfram.Enabled = True
            BtnTilBaka.Enabled = True
            Me.Cursor = Cursors.Default
        End Sub

        ''' <summary>
        ''' Saves the ini file, then ends the application. Exit triggers FormClosing, which saves
        ''' again.
        ''' </summary>
        Private Sub btnBuid_Click(sender As Object, e As EventArgs) Handles btnBuid.Click
            Call BuaTilTextaskra()
            Application.Exit()
        End Sub

        Private Sub mnuAfritaNafn_Click(sender As Object, e As EventArgs) Handles mnuAfritaNafn.Click
            ' Maps the selected grid row back to its record: the wRRN1 cell gives the relative
            ' record number, and ChainRRN loads that record into the m fields. A row must be
            ' selected, or SelectedRows(0) throws.
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridNafnalisti.SelectedRows(0).Cells("wRRN1").Value.ToString), 3, 0, False)
            mFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            Clipboard.SetDataObject(mNafn.Trim)
        End Sub

        Private Sub MnuAfritaLinu_Click(sender As Object, e As EventArgs) Handles MnuAfritaLinu.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridNafnalisti.SelectedRows(0).Cells("wRRN1").Value.ToString), 3, 0, False)
            mFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            ' The ID is copied untrimmed at its fixed 10-character width, followed by two spaces.
            ' The remaining fields are trimmed and separated by three spaces.
            Clipboard.SetDataObject(mKenni & "  " & mNafn.Trim & "   " & mHeimili.Trim & "   " & mPonr.Trim & "   " & mPost.Trim)
        End Sub

        Private Sub MnuAfritaKtolu_Click(sender As Object, e As EventArgs) Handles MnuAfritaKtolu.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridNafnalisti.SelectedRows(0).Cells("wRRN1").Value.ToString), 3, 0, False)
            mFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            ' mKenni is always padded to 10 characters, so SetText never receives the empty string
            ' it rejects.
            Clipboard.SetText(mKenni)
        End Sub

        Private Sub mnuAfritaKtoluNafn_Click(sender As Object, e As EventArgs) Handles mnuAfritaKtoluNafn.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridNafnalisti.SelectedRows(0).Cells("wRRN1").Value.ToString), 3, 0, False)
            mFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            Clipboard.SetText(mKenni & " " & mNafn.Trim)
        End Sub

        Private Sub mnuAfritaHeimili_Click(sender As Object, e As EventArgs) Handles mnuAfritaHeimili.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridNafnalisti.SelectedRows(0).Cells("wRRN1").Value.ToString), 3, 0, False)
            mFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            Clipboard.SetDataObject(mHeimili.Trim)
        End Sub

        Private Sub mnu2AfritaLinu_Click(sender As Object, e As EventArgs) Handles mnu2AfritaLinu.Click
            ' Same lookup as the name-list handlers, but against the family grid's zRRN1 column
            ' and nFile.
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridLogheimili.SelectedRows(0).Cells("zRRN1").Value.ToString), 3, 0, False)
            nFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            Clipboard.SetDataObject(nKenni & "  " & nNafn.Trim & "   " & nHeimili.Trim & "   " & nPonr.Trim & "   " & nPost.Trim)
        End Sub

        Private Sub mnu2AfritaKtolu_Click(sender As Object, e As EventArgs) Handles mnu2AfritaKtolu.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridLogheimili.SelectedRows(0).Cells("zRRN1").Value.ToString), 3, 0, False)
            nFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            ' nKenni is copied untrimmed at its 11-character width.
            Clipboard.SetDataObject(nKenni)
        End Sub

        Private Sub mnu2AfritaNafn_Click(sender As Object, e As EventArgs) Handles mnu2AfritaNafn.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridLogheimili.SelectedRows(0).Cells("zRRN1").Value.ToString), 3, 0, False)
            nFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            ' The name is copied with its trailing padding to 31 characters, unlike the trimmed
            ' copies in the name-list handlers.
            Clipboard.SetDataObject(nNafn)
        End Sub

        Private Sub mnu2Afritaktoluognafn_Click(sender As Object, e As EventArgs) Handles mnu2Afritaktoluognafn.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridLogheimili.SelectedRows(0).Cells("zRRN1").Value.ToString), 3, 0, False)
            nFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            Clipboard.SetDataObject(nKenni & "  " & nNafn.Trim)
        End Sub

        Private Sub mnu2AfritaHeimili_Click(sender As Object, e As EventArgs) Handles mnu2AfritaHeimili.Click
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(GridLogheimili.SelectedRows(0).Cells("zRRN1").Value.ToString), 3, 0, False)
            nFile.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            ' The address is copied with its trailing padding to 21 characters.
            Clipboard.SetDataObject(nHeimili)
        End Sub

        ''' <summary>
        ''' Rewrites the ini file that Form1_Load reads. It writes a "USER:" header, then a line
        ''' carrying the name length at positions 21 and 68, then ten lines each carrying one
        ''' upper-cased name character, then four filler lines. Each line is upper-cased before
        ''' writing, so the restored name comes back in capitals. The ASCII encoding turns any
        ''' non-ASCII character into '?'.
        ''' </summary>
        Private Sub BuaTilTextaskra()
            Try
                ' Append is False, so the file is replaced on every save. If it cannot be opened,
                ' a warning is shown and nothing is written.
                WriteAFile = New StreamWriter(WTxtSkra.Trim, False, System.Text.Encoding.ASCII)
            Catch ex As Exception
                MessageBox.Show(Me, "Villa kom upp við að geyma ini-skrá." & NewLine & ex.Message, "Villa - Gekk ekki að vista ini-skrá, er forritið opið tvisvar ?", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Return
            End Try
            WTxtLina = "USER:"
            WriteAFile.WriteLine(WTxtLina)

            '------------------------------------------------------------
            ' Þetta eru bara kjaftæðistextar sem breyta engu, en mynda vissan grunn í dulmálinu
            '------------------------------------------------------------
            pwlen = FixedDecimal.Truncate(AVRConvert.ToDecimal(IOUSER.Text.Trim.Length), 2, 0, False)
            ' Puts the in-memory bytes of the two-digit pwlen into pwlenc. Form1_Load reverses
            ' this with CharToMemUnitsSigned and MemUnitsToDecimal.
            pwlenc = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(pwlen, 2, 0), pwlenc)

            WTxtLina = "3032GHA49G6e35F5497G9ssY642324DFH9Ge6g35F549KGTRs46193246ADFeGGgFgFGFd49KYE46373246GFeHGSREYg54gd9KT9E4"
            ' Positions 21 and 68 must stay equal to those read in Form1_Load.
            WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 21, 1, HelperFunctions.DoBuiltInSubSt(pwlenc, 1, 1), False)
            WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 68, 1, HelperFunctions.DoBuiltInSubSt(pwlenc, 2, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "90324JTR58636554F5H97G9E4670324f6A49G63HGYgT97G9Efsd7032303246A4RYT35sdfFD497G9E464f6A49G63HGYgT97G9Efs"
            ' Character k of the name replaces one filler character on line k+2 only when the name
            ' has at least k characters. Otherwise the filler stays. For a three-letter name, the
            ' lines for characters 4 to 10 keep their filler unchanged.
            If pwlen >= 1 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 30, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 1, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "FH9Ge6g35F549KGTRs46193246ADFeGGgFgFGFd3032GHA49G6e35F5497G9ssY642324D49KYE46373246GFeHGSREYg54gd9KT9E4"
            If pwlen >= 2 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 66, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 2, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "2BCNVKE46fsfd6D7HKLL46156TRGUKRDX49G63d65fF54FGHL83246A49403246ffA49G6CYTfÚK4694324CNB9G636545F549GFHG4"
            If pwlen >= 3 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 90, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 3, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "HJHJG9E46AKadsfHJCK65BN79E454544HJ49G6NBC5073246SGNC635F5903246A4d96Nff4SL10324649FGADSF54ghg97G9JKLF4"
            If pwlen >= 4 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 7, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 4, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "549KGTRs46193246ADFeGGgFgFFd49K3032GHA49GÞe35F5497G9ssY642324DFH9Ge6g35FYE46373246GFeHGSREYg54gd9KT9E4"
            If pwlen >= 5 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 42, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 5, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "924f6AF49G63HGYgT97G9Esd7032303246A4RYT35s0324JTR586/6554F5H97G9E46703dfFDÆ97G#E464f6A49G63HGYgT97G9Efs"
            If pwlen >= 6 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 82, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 6, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "6g35F549KGTRs46193246ADFeGGgFgFGFd49KE46373246GFeHGSR&3032GHA49G6e35F5497G9ssY642324DFÖ9GeYg54gd9=T9E4"
            If pwlen >= 7 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 31, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 7, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "sfd6D7ÐKLL46156TRGUKRDX49G63%]6fF54FGHLK6283246A49406545F549GFHG3246ffA49G6CYTfHBCNVKE46f9432+CB9G634"
            If pwlen >= 8 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 54, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 8, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "3246HJHJG9E4(AKadsfHJCK65BN7G49E4Ó54544HDSF54ghg97G9JKLF4J49073246SGNC635F5903246A4d96Nff4SL10G6NBC549FGA"
            If pwlen >= 9 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 14, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 9, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "G9$4654544HJ49073246SGNC635F3246HJHJG9E46AKadsfHJCK65BN75903246A6NBC549FGADSF4ghg97G9JKLF44d96Nff4SL10G"
            ' Only the first ten characters are stored, and the tenth only when the length is
            ' exactly 10.
            If pwlen = 10 Then WTxtLina = HelperFunctions.DoBuiltInSubStAssign(WTxtLina, 86, 1, HelperFunctions.DoBuiltInSubSt(IOUSER.Text.ToUpper, 10, 1), False)
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            ' The last four lines carry no name data. Form1_Load stops after the twelfth line.
            WTxtLina = "46HJHJG9E46AKadsfHJCK65BN75903G9E4654544HJ49073246SGNC635F32246A4d96Nff4SL10G6NBC549FGADSF54ghg97G9JKLF4"
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "03G9E4654544HJ49073246SGNC635F3224646HJHJG9E&6AKadsfHJCK65BN759A4d96Nff4SL10G6NBC549FGADSF54ghg97G9JKLF4"
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "4654544HJ49073246SGNC635F32246A4d96Nff4S%146HJHJG9E46AKadsfHJCK65BN75903G9E0G6NBC549FGADSF54ghg97G9JKLF4"
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            WTxtLina = "4544HJ49073246SGNC635F32246A4d96Nff4SL46HJHJG9E46AKadsfHJCK65BN75903G9E46510G6NBC549FGADSF54ghg97G9JKLF4"
            WriteAFile.WriteLine(WTxtLina.ToUpper)
            ' Closing flushes the writer. Until then nothing is guaranteed to be on disk.
            WriteAFile.Close()
            WriteAFile = Nothing
        End Sub

        Private Sub saveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles saveFileDialog1.FileOk
            ' Records that the save dialog was confirmed.
            FileOkClicked = True
        End Sub

        Private Sub btnHreinsa_Click(sender As Object, e As EventArgs) Handles btnHreinsa.Click
            ' A single space counts as blank for CompareStrings, so BtnGet_Click then reports the
            ' field as missing.
            IOKENN.Text = " "
            IONAFN.Text = " "
            IOKENN.Focus()
        End Sub

        ''' <summary>
        ''' Switching tabs clears both inputs and enables only the box that tab uses. The paging
        ''' buttons and copy menus are restored from mRRN1 or nRRN1. These hold the number of the
        ''' last record written, so a nonzero value means a result list is still loaded.
        ''' </summary>
        Private Sub tabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabControl1.SelectedIndexChanged
            IOKENN.Text = Nothing
            IONAFN.Text = Nothing
            If tabControl1.SelectedIndex = 0 Then
                'Grunnflipi - þetta birtist ef leita á eftir kennitölu
                IOKENN.Enabled = True
                IONAFN.Enabled = False
                IOKENN.Focus()
                LblMsg.Text = "Nú er hægt að leita eftir kennitölu"
            ElseIf tabControl1.SelectedIndex = 1 Then
                'Nafnaflipi - þetta birtist ef leita á eftir nafni
                IOKENN.Enabled = False
                IONAFN.Enabled = True
                If mRRN1 <> 0 Then
                    BtnTilBaka.Enabled = True
                    BtnAfram.Enabled = True
                    MnuAfrita.Enabled = True
                Else
                    BtnTilBaka.Enabled = False
                    BtnAfram.Enabled = False
                    MnuAfrita.Enabled = False
                End If
                LblMsg.Text = "Nú er hægt að leita eftir nafni"
                IONAFN.Focus()
            ElseIf tabControl1.SelectedIndex = 2 Then
                'Lögheimilistengsl - þetta birtist ef leita á eftir kennitölu
                IOKENN.Enabled = True
                IONAFN.Enabled = False
                LblMsg.Text = "Nú er hægt að leita eftir kennitölu"
                If nRRN1 <> 0 Then
                    Mnu2Afrita.Enabled = True
                Else
                    Mnu2Afrita.Enabled = False
                End If
                IOKENN.Focus()
            End If
        End Sub

        ''' <summary>
        ''' The setter forces the value to exactly two characters before storing it in dagsDMY. The
        ''' other date-part properties below do the same at their own widths.
        ''' </summary>
        <CharType(2)>
        Private Property Dagdmy() As String
            <CharType(2)>
            Get
                Return dagsDMY.Dagdmy
            End Get
            Set(value As String)
                value = FixedString.AdjustRightLength(value, 2)
                dagsDMY.Dagdmy = value
            End Set
        End Property

        <CharType(1)>
        Private Property Strik1dmy() As String
            <CharType(1)>
            Get
                Return dagsDMY.Strik1dmy
            End Get
            Set(value As String)
                value = FixedString.AdjustRightLength(value, 1)
                dagsDMY.Strik1dmy = value
            End Set
        End Property

        <CharType(2)>
        Private Property Mandmy() As String
            <CharType(2)>
            Get
                Return dagsDMY.Mandmy
            End Get
            Set(value As String)
                value = FixedString.AdjustRightLength(value, 2)
                dagsDMY.Mandmy = value
            End Set
        End Property

        <CharType(1)>
        Private Property Strik2dmy() As String
            <CharType(1)>
            Get
                Return dagsDMY.Strik2dmy
            End Get
            Set(value As String)
                value = FixedString.AdjustRightLength(value, 1)
                dagsDMY.Strik2dmy = value
            End Set
        End Property

        <CharType(4)>
        Private Property Ardmy() As String
            <CharType(4)>
            Get
                Return dagsDMY.Ardmy
            End Get
            Set(value As String)
                value = FixedString.AdjustRightLength(value, 4)
                dagsDMY.Ardmy = value
            End Set
        End Property

        ''' <summary>
        ''' Entry point. It enables visual styles and runs Form1 on an STA thread, which the
        ''' clipboard and Office interop calls need.
        ''' </summary>
        <STAThread()>
        Public Shared Sub Main()
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Application.Run(New Form1())
        End Sub

        ''' <summary>
        ''' Sets every fixed-width field to blanks of its declared width, creates and opens both
        ''' memory files, and creates the service proxy. The constructor calls this before the
        ''' controls exist.
        ''' </summary>
        Private Sub InitGlobals()
            dagsDMY = New dagsDMY_DS()
            mKenni = "          "
            mNafn = "                               "
            mHeimili = "                     "
            mPonr = "   "
            mPost = "                         "
            ' Open must run before any Write or ChainRRN on the file.
            mFile = New MemFile(Me)
            mFile.Open()
            nKenni = "           "
            nNafn = "                               "
            nHeimili = "                     "
            nPonr = "   "
            nPost = "                         "
            nAldur = "   "
            nKyn = "   "
            nKynLys = "                              "
            nFile = New MemFile2(Me)
            nFile.Open()
            WebService = New valnero.xml.TalnefenXML()
            wPKennitala = "          "
            wVilla = " "
            WIniSkraTil = " "
            pwlenc = "  "
            RecCount = 0
            FileOkClicked = False
            ' Starts the packed two-digit value at 30.
            Klukka = 30D
            Wklukka = "        "
            SysNewLine = Environment.NewLine
        End Sub

        ''' <summary>
        ''' Ten-character layout: day in positions 0–1, a separator at 2, month in 3–4, a separator
        ''' at 5, year in 6–9. Dump and DumpToBuffer build the same string from these offsets. Load
        ''' and LoadFromBuffer split a string back into the fields.
        ''' </summary>
        <DSLength(10), DSBufferLength(10)>
        Public NotInheritable Class dagsDMY_DS
            Implements IDS2

            <CharType(2)>
            Public Dagdmy As String
            <CharType(1)>
            Public Strik1dmy As String
            <CharType(2)>
            Public Mandmy As String
            <CharType(1)>
            Public Strik2dmy As String
            <CharType(4)>
            Public Ardmy As String

            Public Sub New()
                initFields()
            End Sub

            Public Sub initFields() Implements IDS2.initFields
                Dagdmy = "  "
                Strik1dmy = " "
                Mandmy = "  "
                Strik2dmy = " "
                Ardmy = "    "
            End Sub

            ''' <summary>
            ''' GetChars copies each field into its slot of the ten-character array, so the parts
            ''' come out in fixed positions whatever their content.
            ''' </summary>
            Public Function Dump() As String
                Dim tString(9) As Char
                FixedString.GetChars(Dagdmy, tString, 0, 2)
                FixedString.GetChars(Strik1dmy, tString, 2, 1)
                FixedString.GetChars(Mandmy, tString, 3, 2)
                FixedString.GetChars(Strik2dmy, tString, 5, 1)
                FixedString.GetChars(Ardmy, tString, 6, 4)
                Return New String(tString)
            End Function

            Public Overrides Function ToString() As String
                Return Dump()
            End Function

            Public Function DumpToBuffer() As String Implements IDS2.DumpToBuffer
                Dim tString(9) As Char
                FixedString.GetChars(Dagdmy, tString, 0, 2)
                FixedString.GetChars(Strik1dmy, tString, 2, 1)
                FixedString.GetChars(Mandmy, tString, 3, 2)
                FixedString.GetChars(Strik2dmy, tString, 5, 1)
                FixedString.GetChars(Ardmy, tString, 6, 4)
                Return New String(tString)
            End Function

            ''' <summary>
            ''' Input shorter than ten characters throws InvalidSourceLengthException. Characters
            ''' beyond the tenth are ignored.
            ''' </summary>
            Public Sub Load(ByVal tSource As String)
                If tSource.Length < 10 Then
                    Throw New InvalidSourceLengthException()
                End If
                Dim tInput(9) As Char
                tSource.CopyTo(0, tInput, 0, 10)
                Dagdmy = FixedString.SetChars(Dagdmy, tInput, 0, 2)
                Strik1dmy = FixedString.SetChars(Strik1dmy, tInput, 2, 1)
                Mandmy = FixedString.SetChars(Mandmy, tInput, 3, 2)
                Strik2dmy = FixedString.SetChars(Strik2dmy, tInput, 5, 1)
                Ardmy = FixedString.SetChars(Ardmy, tInput, 6, 4)
            End Sub

            Public Sub LoadFromBuffer(ByVal tSource As String) Implements IDS2.LoadFromBuffer
                If tSource.Length < 10 Then
                    Throw New InvalidSourceLengthException()
                End If
                Dim tInput(9) As Char
                tSource.CopyTo(0, tInput, 0, 10)
                Dagdmy = FixedString.SetChars(Dagdmy, tInput, 0, 2)
                Strik1dmy = FixedString.SetChars(Strik1dmy, tInput, 2, 1)
                Mandmy = FixedString.SetChars(Mandmy, tInput, 3, 2)
                Strik2dmy = FixedString.SetChars(Strik2dmy, tInput, 5, 1)
                Ardmy = FixedString.SetChars(Ardmy, tInput, 6, 4)
            End Sub

            ''' <summary>
            ''' Resets every part to blanks of its width, the same state that initFields gives a new
            ''' instance.
            ''' </summary>
            Public Sub Clear() Implements IDS2.Clear
                Dagdmy = "  "
                Strik1dmy = " "
                Mandmy = "  "
                Strik2dmy = " "
                Ardmy = "    "
            End Sub

            Public ReadOnly Property Length() As Integer Implements IDS2.Length
                Get
                    Return 10
                End Get
            End Property

            Public ReadOnly Property BufferLength() As Integer Implements IDS2.BufferLength
                Get
                    Return 10
                End Get
            End Property

            ''' <summary>
            ''' Passes each part to the AS400 program call under its qualified name
            ''' "dagsDMY.&lt;field&gt;", using the offsets supplied. ParmToObject reads them back
            ''' under the same names.
            ''' </summary>
            Public Sub ObjectToParm(ByVal t_AS400 As ASNA.DataGate.Client.As400Program, ByVal t_Offsets As Integer(), ByVal t_Index As Integer) Implements IDS2.ObjectToParm
                t_AS400.ObjectToParm(Dagdmy, "dagsDMY.Dagdmy", t_Offsets)
                t_AS400.ObjectToParm(Strik1dmy, "dagsDMY.Strik1dmy", t_Offsets)
                t_AS400.ObjectToParm(Mandmy, "dagsDMY.Mandmy", t_Offsets)
                t_AS400.ObjectToParm(Strik2dmy, "dagsDMY.Strik2dmy", t_Offsets)
                t_AS400.ObjectToParm(Ardmy, "dagsDMY.Ardmy", t_Offsets)
            End Sub

            Public Sub ParmToObject(ByVal t_AS400 As ASNA.DataGate.Client.As400Program, ByVal t_Offsets As Integer(), ByVal t_Index As Integer) Implements IDS2.ParmToObject
                Dagdmy = Convert.ToString(t_AS400.ParmToObject(GetType(String), "dagsDMY.Dagdmy", t_Offsets))
                Strik1dmy = Convert.ToString(t_AS400.ParmToObject(GetType(String), "dagsDMY.Strik1dmy", t_Offsets))
                Mandmy = Convert.ToString(t_AS400.ParmToObject(GetType(String), "dagsDMY.Mandmy", t_Offsets))
                Strik2dmy = Convert.ToString(t_AS400.ParmToObject(GetType(String), "dagsDMY.Strik2dmy", t_Offsets))
                Ardmy = Convert.ToString(t_AS400.ParmToObject(GetType(String), "dagsDMY.Ardmy", t_Offsets))
            End Sub

        End Class

        ''' <summary>
        ''' Links Form1's m fields to the name-list memory file. On Write, populateBuffer copies the
        ''' fields into the record with trailing blanks removed. On a read such as ChainRRN,
        ''' populateFields pads them back to their widths.
        ''' </summary>
        Private Class MemFile
            Inherits MemoryFile

            Private buffer As Form1_MemFile
            Private parent As Form1

            Public Sub New(ByVal ownerForm As Form1)
                MyBase.New("MemFile")
                parent = ownerForm
            End Sub

            ''' <summary>
            ''' The buffer is kept so that the populate methods can reach its FmtRecord.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New Form1_MemFile()
                Return buffer
            End Function

            Protected Overrides Sub populateBuffer(ByVal tFormatName As String)
                Dim rec As Form1_MemFile.MemFileFmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                rec.mKenni = frm.mKenni.TrimEnd()
                rec.mNafn = frm.mNafn.TrimEnd()
                rec.mHeimili = frm.mHeimili.TrimEnd()
                rec.mPonr = frm.mPonr.TrimEnd()
                rec.mPost = frm.mPost.TrimEnd()
                rec.mRRN1 = frm.mRRN1
            End Sub

            ''' <summary>
            ''' Copies only the fields named in tFields, compared in upper case. The names are
            ''' upper-cased in place, so the caller's array is changed. The loop body runs before
            ''' the test, so tFields must hold at least one element.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(ByVal tFormatName As String, ByVal tFields As String())
                Dim rec As Form1_MemFile.MemFileFmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                Dim index As Integer = 0
                Do
                    tFields(index) = tFields(index).ToUpper
                    index += 1
                Loop While index < tFields.Length
                If Array.IndexOf(tFields, "MKENNI") >= 0 Then
                    rec.mKenni = frm.mKenni.TrimEnd()
                End If
                If Array.IndexOf(tFields, "MNAFN") >= 0 Then
                    rec.mNafn = frm.mNafn.TrimEnd()
                End If
                If Array.IndexOf(tFields, "MHEIMILI") >= 0 Then
                    rec.mHeimili = frm.mHeimili.TrimEnd()
                End If
                If Array.IndexOf(tFields, "MPONR") >= 0 Then
                    rec.mPonr = frm.mPonr.TrimEnd()
                End If
                If Array.IndexOf(tFields, "MPOST") >= 0 Then
                    rec.mPost = frm.mPost.TrimEnd()
                End If
                If Array.IndexOf(tFields, "MRRN1") >= 0 Then
                    rec.mRRN1 = frm.mRRN1
                End If
            End Sub

            ''' <summary>
            ''' Padding each value back to its declared width keeps the fixed-width rules the rest
            ''' of the form relies on. The clipboard copies, for example, expect mKenni to be ten
            ''' characters.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim rec As Form1_MemFile.MemFileFmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                frm.mKenni = FixedString.AdjustRightLength(rec.mKenni, 10)
                frm.mNafn = FixedString.AdjustRightLength(rec.mNafn, 31)
                frm.mHeimili = FixedString.AdjustRightLength(rec.mHeimili, 21)
                frm.mPonr = FixedString.AdjustRightLength(rec.mPonr, 3)
                frm.mPost = FixedString.AdjustRightLength(rec.mPost, 25)
                frm.mRRN1 = rec.mRRN1
            End Sub

            ''' <summary>
            ''' Blanks the fields and zeroes the record number only when tIsFirst is true. Otherwise
            ''' it leaves them untouched.
            ''' </summary>
            Friend Sub ClearMemFileFmt(ByVal tExceptKeys As Boolean, ByVal tIsFirst As Boolean)
                Dim frm As Form1 = parent
                If tIsFirst Then
                    frm.mKenni = "          "
                    frm.mNafn = "                               "
                    frm.mHeimili = "                     "
                    frm.mPonr = "   "
                    frm.mPost = "                         "
                    frm.mRRN1 = 0D
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Same bridge as MemFile, for the family list and the form's n fields, with an
        ''' 11-character ID.
        ''' </summary>
        Private Class MemFile2
            Inherits MemoryFile

            Private buffer As Form1_MemFile2
            Private parent As Form1

            Public Sub New(ByVal ownerForm As Form1)
                MyBase.New("MemFile2")
                parent = ownerForm
            End Sub

            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New Form1_MemFile2()
                Return buffer
            End Function

            Protected Overrides Sub populateBuffer(ByVal tFormatName As String)
                Dim rec As Form1_MemFile2.MemFile2Fmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                rec.nKenni = frm.nKenni.TrimEnd()
                rec.nNafn = frm.nNafn.TrimEnd()
                rec.nHeimili = frm.nHeimili.TrimEnd()
                rec.nPonr = frm.nPonr.TrimEnd()
                rec.nPost = frm.nPost.TrimEnd()
                rec.nAldur = frm.nAldur.TrimEnd()
                rec.nKyn = frm.nKyn.TrimEnd()
                rec.nKynLys = frm.nKynLys.TrimEnd()
                rec.nRRN1 = frm.nRRN1
            End Sub

            ''' <summary>
            ''' Same selective copy as in MemFile. Field names are upper-cased in place, and tFields
            ''' must not be empty.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(ByVal tFormatName As String, ByVal tFields As String())
                Dim rec As Form1_MemFile2.MemFile2Fmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                Dim index As Integer = 0
                Do
                    tFields(index) = tFields(index).ToUpper
                    index += 1
                Loop While index < tFields.Length
                If Array.IndexOf(tFields, "NKENNI") >= 0 Then
                    rec.nKenni = frm.nKenni.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NNAFN") >= 0 Then
                    rec.nNafn = frm.nNafn.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NHEIMILI") >= 0 Then
                    rec.nHeimili = frm.nHeimili.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NPONR") >= 0 Then
                    rec.nPonr = frm.nPonr.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NPOST") >= 0 Then
                    rec.nPost = frm.nPost.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NALDUR") >= 0 Then
                    rec.nAldur = frm.nAldur.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NKYN") >= 0 Then
                    rec.nKyn = frm.nKyn.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NKYNLYS") >= 0 Then
                    rec.nKynLys = frm.nKynLys.TrimEnd()
                End If
                If Array.IndexOf(tFields, "NRRN1") >= 0 Then
                    rec.nRRN1 = frm.nRRN1
                End If
            End Sub

            ''' <summary>
            ''' Pads the read values back to their widths, 11 characters for nKenni, so the mnu2
            ''' copy handlers get fixed-width text.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim rec As Form1_MemFile2.MemFile2Fmt = buffer.FmtRecord
                Dim frm As Form1 = parent
                frm.nKenni = FixedString.AdjustRightLength(rec.nKenni, 11)
                frm.nNafn = FixedString.AdjustRightLength(rec.nNafn, 31)
                frm.nHeimili = FixedString.AdjustRightLength(rec.nHeimili, 21)
                frm.nPonr = FixedString.AdjustRightLength(rec.nPonr, 3)
                frm.nPost = FixedString.AdjustRightLength(rec.nPost, 25)
                frm.nAldur = FixedString.AdjustRightLength(rec.nAldur, 3)
                frm.nKyn = FixedString.AdjustRightLength(rec.nKyn, 3)
                frm.nKynLys = FixedString.AdjustRightLength(rec.nKynLys, 30)
                frm.nRRN1 = rec.nRRN1
            End Sub

            ''' <summary>
            ''' Resets the n fields only when tIsFirst is true, in the same way as ClearMemFileFmt.
            ''' </summary>
            Friend Sub ClearMemFile2Fmt(ByVal tExceptKeys As Boolean, ByVal tIsFirst As Boolean)
                Dim frm As Form1 = parent
                If tIsFirst Then
                    frm.nKenni = "           "
                    frm.nNafn = "                               "
                    frm.nHeimili = "                     "
                    frm.nPonr = "   "
                    frm.nPost = "                         "
                    frm.nAldur = "   "
                    frm.nKyn = "   "
                    frm.nKynLys = "                              "
                    frm.nRRN1 = 0D
                End If
            End Sub
        End Class

    End Class
End Namespace
