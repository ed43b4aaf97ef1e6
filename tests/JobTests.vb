Imports System.Xml.Serialization

''' <summary>
''' One test for each thing a user does with the program, through MainForm as it starts.
''' </summary>
Public Class JobTests
    Inherits Program

    ''' <summary>
    ''' Writes a settings file and then starts the program, to check that the saved patches,
    ''' language and font take effect.
    ''' </summary>
    <Fact>
    Public Sub StartLoadsSettingsAndListsRecordsOfCheckedPatches()
        ' Row 3 is left out of Pacth. In CheckVer, row 3 of ClstPacth stands for "1.10LadderOnly",
        ' and the test expects 16 rows with no Insight among them.
        Dim settings As New SaveObject With {.Pacth = New Integer() {0, 1, 2, 4}, .Lang = "English",
            .myFont = "[Font: Name=DejaVu Sans, Size=12, Units=3, GdiCharSet=1, GdiVerticalFont=False]"}
        ' FileMode.Create empties any existing file at Conf, so the whole SaveObject is written
        ' fresh, in the same XmlSerializer form that MenuFont_Click and MenuSetting_Click write.
        Using stream As New FileStream(Conf, FileMode.Create)
            Dim serializer As New XmlSerializer(GetType(SaveObject))
            serializer.Serialize(stream, settings)
        End Using
        ' The file must be in place before Start for the patch, list and 12-point font checks
        ' below to hold.
        Start()
        Assert.Equal(16, Main.ListView1.Items.Count)
        Assert.DoesNotContain("Insight", Listed())
        Assert.Equal(12, Main.RTxtModBody.Font.Size)
        SelectRow("Steel")
        Assert.Contains("Swords/Axes/Maces", Main.RTxtModBody.Text)
    End Sub

    <Fact>
    Public Sub RuneSearch()
        Start()
        ' With the rune filter on and no rune chosen, the list is expected to be empty.
        Main.ChkRuneMain.Checked = True
        AssertListed()
        Main.CmbRune.SelectedIndex = 2 ' El, Eld and Tir
        AssertListed("Steel")
        Click(Main.ChkRune8) ' Ral
        AssertListed("Steel", "Leaf")
        ' The CheckedChanged handler, with ChkRuneMain checked, sets RuneCkmode to 2 and works out
        ' RWChkList row 0 again for every record from its six runes, so the same rune choice now
        ' lets eight names through instead of two.
        Click(Main.RdoRuneCkmode2)
        AssertListed("Steel", "Insight", "Call to Arms", "Grief", "Leaf", "Breath of the Dying", "Crescent Moon", "Bramble")
        ' Going back to mode 1 recomputes row 0 the same way before the group buttons are pressed.
        Click(Main.RdoRuneCkmode1)
        Main.BtnRuneCmn.PerformClick()
        AssertListed("Steel", "Spirit", "Leaf")
        ' The second press is expected to undo the first, since only White is listed after
        ' BtnRuneSmr.
        Main.BtnRuneCmn.PerformClick()
        Main.BtnRuneSmr.PerformClick()
        AssertListed("White")
        Main.BtnRuneExr.PerformClick()
        AssertListed("Chaos", "White")
        Main.ChkRuneMain.Checked = False
        ' With the rune filter off, every record is listed again: 18 in this data set.
        Assert.Equal(18, Main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub BaseSearch()
        Start()
        ' Selecting the page raises SelectedIndexChanged, and its handler refreshes the whole
        ' form.
        Main.TabControl1.SelectedTab = Main.TabPage2
        Main.ChkBaseMain.Checked = True
        AssertListed()
        Main.BtnBaseMace.PerformClick()
        AssertListed("Steel", "Heart of the Oak", "Call to Arms", "Breath of the Dying", "Venom")
        Click(Main.ChkWand)
        AssertListed("Steel", "Heart of the Oak", "Call to Arms", "Breath of the Dying", "Venom", "White")
        ' Turning on the socket count with no count chosen is expected to empty the list.
        Main.ChkSocketNum.Checked = True
        AssertListed()
        Click(Main.RdoSocketNum4)
        AssertListed("Heart of the Oak")
        Main.ChkBaseMain.Checked = False
        Assert.Equal(18, Main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub PropertySearch()
        Start()
        Main.TabControl1.SelectedTab = Main.TabPage3
        Main.ChkModMain.Checked = True
        Click(Main.ChkModEDam)
        AssertListed("Steel", "Insight", "Call to Arms", "Breath of the Dying", "Chaos", "Crescent Moon")
        ' The popup event is raised first, as it would be when the menu opens, before its 300 item
        ' is clicked.
        Raise(Main.ContxtEDam, "OnPopup", EventArgs.Empty)
        Main.MenuEd300.PerformClick()
        Assert.Equal("300", Main.TxtModEDam.Text)
        AssertListed("Breath of the Dying", "Chaos")
        Click(Main.ChkModEDam)
        Click(Main.ChkModResi)
        Main.CmbModResi.SelectedIndex = 1 ' lightning
        AssertListed("Spirit", "Lore")
        Main.TxtModResi.Text = "31"
        AssertListed("Spirit")

        ' Handled set to True means the key is kept out of the box, so letters are refused and
        ' digits pass.
        Dim letter As New KeyPressEventArgs("a"c)
        Raise(Main.TxtModResi, "OnKeyPress", letter)
        Assert.True(letter.Handled)
        Dim digit As New KeyPressEventArgs("5"c)
        Raise(Main.TxtModResi, "OnKeyPress", digit)
        Assert.False(digit.Handled)

        Main.ChkModMain.Checked = False
        Assert.Equal(18, Main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub FreeTextSearch()
        Start()
        Main.ChkModMain.Checked = True
        Main.TxtModFree1.Text = "攻撃速度"
        AssertListed("Steel", "Call to Arms", "Grief", "Breath of the Dying", "Chaos", "Treachery")
        Main.TxtModFree4.Text = "ダメージ強化"
        AssertListed("Steel", "Call to Arms", "Breath of the Dying", "Chaos")
    End Sub

    <Fact>
    Public Sub LevelRange()
        Start()
        Main.ChkModMain.Checked = True
        Main.ChkModLvl.Checked = True
        ' Each edit raises TextChanged. The handler, shared by both level boxes, calls CheckLvl
        ' and AddListView while ChkModLvl is checked, so the list follows every change.
        Main.TxtModLvlMin.Text = "57"
        AssertListed("Enigma", "Call to Arms", "Grief", "Breath of the Dying", "Chaos", "Bramble")
        Main.TxtModLvlMax.Text = "57"
        AssertListed("Call to Arms", "Chaos")
        ' With only the upper bound of 57 left, 14 records remain.
        Main.TxtModLvlMin.Text = ""
        Assert.Equal(14, Main.ListView1.Items.Count)
        ' Unchecking clears both boxes. Their TextChanged does nothing then, because ChkModLvl is
        ' already False. The handler then sets RWChkList row 5 True for every record and, since
        ' ChkModMain is still checked, rebuilds the full list.
        Main.ChkModLvl.Checked = False
        Assert.Equal(18, Main.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub SelectingARowShowsItsTextAndComment()
        Start()
        SelectRow("Rhyme")
        ' The line breaks expected here come from the backslashes that LoadData turns into
        ' vbNewLine in the record body.
        Assert.StartsWith("Rhyme" & vbNewLine & "'1.09'  ReqLv 29", Main.RTxtModBody.Text)
        Assert.Contains("2 ソケット  盾" & vbNewLine & "Shael + Eth", Main.RTxtModBody.Text)
        Assert.Contains("全耐性 +25%" & vbNewLine & "凍結しない", Main.RTxtModBody.Text)
        Assert.Same(Main.TabRWCmnt, Main.TaBody.TabPages(1))
        ' The line break here matches how LoadData turns "|" in the comment file into vbNewLine.
        Assert.Equal("凍結しなくなる。" & vbNewLine & "術者向けで安い。", Main.TxtRWCmnt.Text)
        Assert.True(Outlined(Main.ChkRune5)) ' Eth
        Assert.False(Outlined(Main.ChkRune4)) ' Nef
        Assert.True(Outlined(Main.ChkRune13)) ' Shael
        SelectRow("Lore")
        ' TabCount counts only the pages now in TabPages; Lore has no comment, so only one page is
        ' expected.
        Assert.Equal(1, Main.TaBody.TabCount)
        Assert.Equal("", Main.TxtRWCmnt.Text)
        ' Down from Lore is expected to reach Rhyme, so Rhyme follows Lore in the list order.
        Press(Main.ListView1, Keys.Down)
        Assert.Equal("Rhyme", Main.ListView1.SelectedItems(0).Text)
        Assert.StartsWith("Rhyme", Main.RTxtModBody.Text)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheDetailWindow()
        Start()
        SelectRow("Steel")
        Raise(Main.ListView1, "OnDoubleClick", EventArgs.Empty)
        Dim detail As Form2 = OpenDetail()
        Assert.Equal("Steel - RuneWordNavi", detail.Text)
        Assert.StartsWith("Steel", detail.RTxtModBody2.Text)
        Assert.Contains("Tir + El", detail.RTxtModBody2.Text)
        detail.RTxtModBody2.Select(0, 5)
        Assert.Equal(Color.Wheat, detail.RTxtModBody2.SelectionColor)
        Assert.Equal(2, detail.TabFrm2.TabCount)
        Assert.Equal(Main.TxtRWCmnt.Text, detail.TxtFrm2Cmnt.Text)
        detail.Dispose()

        SelectRow("Spirit")
        Raise(Main.ListView1, "OnDoubleClick", EventArgs.Empty)
        ' Spirit gets a single page, where Steel gets two.
        Assert.Equal(1, OpenDetail().TabFrm2.TabCount)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsAndASecondClickReverses()
        Start()
        ' The first click on column 5 is expected to turn sorting on for that column with Steel
        ' first; the second click on the same column reverses it.
        Raise(Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(5))
        Assert.Equal("Steel", Listed()(0))
        Raise(Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(5))
        Assert.Equal("Breath of the Dying", Listed()(0))
    End Sub

    <Fact>
    Public Sub CopyPutsTheSelectedTextOnTheClipboard()
        Start()
        SelectRow("Steel")
        Main.RTxtModBody.Select(0, 5)
        ' The popup is raised so that MenuItem1 is enabled from the current text selection.
        Raise(Main.ContextMenu1, "OnPopup", EventArgs.Empty)
        Assert.True(Main.MenuItem1.Enabled)
        Main.MenuItem1.PerformClick()
        Assert.Equal("Steel", Clipboard.GetText())

        Raise(Main.ListView1, "OnDoubleClick", EventArgs.Empty)
        Dim detail As Form2 = OpenDetail()
        detail.RTxtModBody2.Select(detail.RTxtModBody2.Text.IndexOf("1.09"), 4)
        detail.ConTxtFrm2.PerformClick()
        Assert.Equal("1.09", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub FontIsAppliedAndSaved()
        Start()
        ' The dialog's AcceptButton is clicked from inside the modal loop, so ShowDialog does not
        ' return Cancel. MenuFont_Click then applies the font and rewrites app.conf with its
        ' ToString text, which holds "Size=14,".
        Main.FontDialog1.Font = New Font(FontFamily.GenericSansSerif, 14)
        OnceModal(Sub()
                      Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                      CType(dialog.AcceptButton, Button).PerformClick()
                  End Sub)
        Main.MenuFont.PerformClick()
        Assert.Equal(14, Main.RTxtModBody.Font.Size)
        Assert.Contains("Size=14,", File.ReadAllText(Conf))
    End Sub

    <Fact>
    Public Sub SettingSavesLanguageAndPatchesAndReloads()
        Start()
        ' This is the form that MenuSetting_Click shows and whose ClstPacth CheckVer reads.
        Dim setting As Form4 = Field(Of Form4)(Main, "FrmSeting")
        OnceModal(Sub()
                      setting.LstLang.SelectedItem = "English"
                      setting.CmbEnvmt.SelectedIndex = 1 ' Realm/NonLadder: no ladder-only patch
                      setting.BtnOk.PerformClick()
                  End Sub)
        Main.MenuSetting.PerformClick()
        Dim saved As String = File.ReadAllText(Conf)
        Assert.Contains("<Lang>English</Lang>", saved)
        ' MenuSetting_Click copies ClstPacth.CheckedIndices into Pacth, so a missing 3 means the
        ' ladder-only row was left unchecked.
        Assert.DoesNotContain("<int>3</int>", saved)
        ' Chaos drops out with the ladder-only patch. The English body below shows LoadData ran
        ' again before the list was rebuilt.
        Assert.Equal(16, Main.ListView1.Items.Count)
        Assert.DoesNotContain("Chaos", Listed())
        SelectRow("Steel")
        Assert.Contains("2 Socket  Swords/Axes/Maces", Main.RTxtModBody.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsARuneAndItsPictureStartsAndStops()
        Start()
        Dim about As Form3 = Field(Of Form3)(Main, "AboutForm")
        Dim shown As Boolean
        Dim running As Boolean
        ' The checks run inside the modal dialog and record their results in locals, which are
        ' asserted once MenuAbout returns.
        OnceModal(Sub()
                      shown = about.PctRunes.Image IsNot Nothing
                      Click(about.PctRunes)
                      running = about.Timer1.Enabled
                      Click(about.PctRunes)
                      about.Button1.PerformClick()
                  End Sub)
        Main.MenuAbout.PerformClick()
        Assert.True(shown)
        Assert.True(running)
        Assert.False(about.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Start()
        Main.MenuExit.PerformClick()
        ' Exiting is expected to dispose the main form.
        Assert.True(Main.IsDisposed)
    End Sub
End Class
