''' <summary>
''' The filter and sort rules that the searches rest on, with MainForm loaded so that Module1's
''' routines read its controls and records.
''' </summary>
Public Class RuleTests
    Inherits Program

    <Fact>
    Public Sub RuneCheckModesReadRunesUpToTheFirstZero()
        Start()
        Chkrune(0).Checked = True ' El
        Chkrune(2).Checked = True ' Tir
        ' With the runes at Chkrune 0 and 2 checked, mode 1 expects every rune before the first 0
        ' to be checked: 3,1 passes, 3,5 fails on the 5, and the 5s after the 0 don't count.
        RuneCkmode = 1
        Assert.True(RuneCheck(3, 1, 0, 5, 5, 5))
        Assert.False(RuneCheck(3, 5, 0, 0, 0, 0))
        Assert.True(RuneCheck(1, 3, 1, 3, 1, 3))
        Assert.False(RuneCheck(1, 3, 1, 3, 1, 5))
        ' Mode 2 expects one checked rune before the first 0: 5,3 passes on the 3, while 5,6 fails
        ' even though checked 1s follow the 0.
        RuneCkmode = 2
        Assert.True(RuneCheck(5, 3, 0, 0, 0, 0))
        Assert.False(RuneCheck(5, 6, 0, 1, 1, 1))
        ' Mode 0 rejects even a recipe whose runes are all checked.
        RuneCkmode = 0
        Assert.False(RuneCheck(3, 1, 0, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub BaseCheckAppliesEachBasesSocketLimitAndGroupCodes()
        Start()
        Main.ChkBaseMain.Checked = True
        ' No search is called, so the Click handlers alone must refilter the list.
        Click(Main.ChkClub) ' at most 3 sockets; in the groups 26 and 28
        AssertListed("Venom")
        ' Each base is clicked off again before the next one, so every assert sees one base only,
        ' except the helm and shield pair at the end.
        Click(Main.ChkClub)
        Click(Main.ChkSorOrb) ' base code 10, and in the group 26
        AssertListed("Leaf", "Venom")
        Click(Main.ChkSorOrb)
        Click(Main.ChkAmaBow) ' at most 5 sockets
        AssertListed("Call to Arms", "Venom")
        Click(Main.ChkAmaBow)
        Click(Main.ChkHelm)
        Click(Main.ChkNecShield)
        AssertListed("Lore", "Rhyme")
    End Sub

    <Fact>
    Public Sub CheckModMatchesSubCodesAndMinimumValues()
        Start()
        Main.ChkModMain.Checked = True
        Click(Main.ChkModEleDam)
        AssertListed("Venom")
        ' Picking the fire entry alone empties the list, so the sub-code must match as well as the
        ' mod.
        Main.CmbModEleDam.SelectedIndex = 0 ' fire
        AssertListed()
        Main.CmbModEleDam.SelectedIndex = 3 ' poison
        Main.TxtModEleDam.Text = "273"
        AssertListed("Venom")
        ' The value is a minimum that Venom meets at 273 and fails at 274.
        Main.TxtModEleDam.Text = "274"
        AssertListed()
        Click(Main.ChkModEleDam)

        Click(Main.ChkModSkill)
        Main.CmbModClass.SelectedIndex = 7 ' sorceress, the last entry
        AssertListed("Leaf", "Memory")
        Click(Main.ChkModSkill)

        Click(Main.ChkModResi)
        Main.CmbModResi.SelectedIndex = 4 ' all resistances, the last entry
        AssertListed("Heart of the Oak", "Rhyme")
        ' Resistances stay checked, so both mods must hold and only Rhyme is left.
        Click(Main.ChkModMf)
        Main.TxtModMf.Text = "25"
        AssertListed("Rhyme")
    End Sub

    <Fact>
    Public Sub FreeTextIsALikePatternAndEveryBoxMustMatch()
        Start()
        Main.ChkModMain.Checked = True
        Main.TxtModFree2.Text = "[炎雷]耐性"
        AssertListed("Spirit", "Lore", "Leaf", "Crescent Moon")
        ' In a Like pattern each # is one digit; this box narrows box 2's four recipes to one.
        Main.TxtModFree3.Text = "-##%"
        AssertListed("Crescent Moon")
    End Sub

    <Fact>
    Public Sub CheckVerListsOnlyRecordsOfTheCheckedPatches()
        Start()
        Dim setting As Form4 = Field(Of Form4)(Main, "FrmSeting")
        Dim versions() As String = {"1.09", "1.10", "1.10RealmOnly", "1.10LadderOnly", "1.11"}
        For patch As Integer = 0 To 4
            For i As Integer = 0 To 4
                setting.ClstPacth.SetItemChecked(i, i = patch)
            Next
            ' CheckVer and then AddListView rebuild the list from the single patch checked above,
            ' and every row's second column must name that patch.
            Main.CheckVer()
            AddListView()
            Assert.NotEmpty(Main.ListView1.Items)
            For Each item As ListViewItem In Main.ListView1.Items
                Assert.Equal(versions(patch), item.SubItems(1).Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub SettingCombosCheckTheirPatches()
        ' No Start: Form4's combos set its check list by their own handlers.
        Dim setting As New Form4()
        setting.CmbEnvmt.SelectedIndex = 2 ' Open/Single, which selects 1.11
        Assert.True(setting.CmbPacth.Enabled)
        ' Open/Single with 1.11 checks every patch but index 3.
        Assert.Equal(New Integer() {0, 1, 2, 4}, setting.ClstPacth.CheckedIndices.Cast(Of Integer)().ToArray())
        setting.CmbPacth.SelectedIndex = 1 ' 1.10
        Assert.Equal(New Integer() {0, 1}, setting.ClstPacth.CheckedIndices.Cast(Of Integer)().ToArray())
        setting.CmbEnvmt.SelectedIndex = 0 ' Realm/Ladder
        Assert.False(setting.CmbPacth.Enabled)
        Assert.Equal(5, setting.ClstPacth.CheckedIndices.Count)
        setting.Dispose()
    End Sub

    <Fact>
    Public Sub WheelOverTheListFocusesItWhereverFocusWas()
        Start()
        Main.ChkRuneMain.Focus()
        Cursor.Position = Main.ListView1.PointToScreen(New Point(10, 10))
        ' Mono hands the wheel's position relative to the focused control.
        Raise(Main, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 5, 5, -120))
        ' The wheel's position is the focused box's, not the list's, yet the list must take focus.
        Assert.True(Main.ListView1.Focused)
    End Sub

    <Fact>
    Public Sub AnotherColumnKeepsTheSortOrder()
        Start()
        Raise(Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(5))
        Raise(Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(5))
        ' The second click on column 5 reverses its order, and moving to column 0 keeps that
        ' direction, which puts White first.
        Raise(Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
        Assert.Equal("White", Listed()(0))
    End Sub
End Class
