' Handles the main form's events for filtering a table of records and showing the selected one.
' The rune, base-type, socket and modifier controls each recompute their row of the shared
' RWChkList flags for every record from 0 to MaxRecord - 1, switch off
' listViewItemSorter.SortEnable, and rebuild the list with AddListView. Modifier checkboxes show
' or hide their input controls, and the numeric boxes accept only digits. Each preset context menu
' focuses its box on Popup so that its items can write into ActiveControl. Selecting a list row
' renders that record into RTxtModBody and stores its position in RWIndex, while double-clicking
' opens the same text in a new Form2 window.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

    ''' <summary>
    ''' Ticking the box shows the value box, its label and the combo, then focuses the box for
    ''' typing. Unticking hides them and clears both inputs. That clearing raises
    ''' TxtModResi.TextChanged and CmbModResi.SelectedIndexChanged, which ChkModEDam_Click also
    ''' handles, so the filter is recomputed with the emptied values whenever ChkModMain is ticked.
    ''' </summary>
    Private Sub ChkModResi_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ChkModResi.CheckedChanged

        If ChkModResi.Checked = True Then
            TxtModResi.Visible = True
            LblModResi.Visible = True
            CmbModResi.Visible = True
            TxtModResi.Focus()
        Else
            ' Blanking the text and setting SelectedIndex to -1 stops a hidden control from still
            ' feeding a stale value to CheckMod.
            TxtModResi.Visible = False
            TxtModResi.Text = ""
            LblModResi.Visible = False
            CmbModResi.Visible = False
            CmbModResi.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' This follows the same show, focus, hide and clear pattern as ChkModResi, but without a
    ''' combo. Clearing TxtModFcr raises its TextChanged, which re-runs the modifier filter.
    ''' </summary>
    Private Sub ChkModFcr_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ChkModFcr.CheckedChanged

        If ChkModFcr.Checked = True Then
            TxtModFcr.Visible = True
            LblModFcr.Visible = True
            TxtModFcr.Focus()
        Else
            TxtModFcr.Visible = False
            TxtModFcr.Text = ""
            LblModFcr.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only the combo is toggled here. SelectedIndex -1 leaves no element chosen, and the change
    ''' raises SelectedIndexChanged into the filter handler.
    ''' </summary>
    Private Sub ChkModEResi_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ChkModEResi.CheckedChanged

        If ChkModEResi.Checked = True Then
            CmbModEResi.Visible = True
        Else
            CmbModEResi.Visible = False
            CmbModEResi.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' This mirrors ChkModEResi for the CmbModEleDamUp combo. An unticked box always leaves the
    ''' combo empty.
    ''' </summary>
    Private Sub ChkModEleDamUp_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ChkModEleDamUp.CheckedChanged

        If ChkModEleDamUp.Checked = True Then
            CmbModEleDamUp.Visible = True
        Else
            CmbModEleDamUp.Visible = False
            CmbModEleDamUp.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' This is the same pattern for TxtModMf and its label. The hidden box is emptied so its
    ''' TextChanged re-runs the filter with no value.
    ''' </summary>
    Private Sub ChkModMf_CheckedChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ChkModMf.CheckedChanged

        If ChkModMf.Checked = True Then
            TxtModMf.Visible = True
            LblModMf.Visible = True
            TxtModMf.Focus()
        Else
            TxtModMf.Visible = False
            TxtModMf.Text = ""
            LblModMf.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The class combo is visible only while the skill checkbox is ticked. Unticking it resets the
    ''' selection to none.
    ''' </summary>
    Private Sub ChkModSkill_CheckedChanged( _
    ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ChkModSkill.CheckedChanged
        If ChkModSkill.Checked = True Then
            CmbModClass.Visible = True
        Else
            CmbModClass.Visible = False
            CmbModClass.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Copies only the selected part of the detail text. Passing True asks the clipboard to keep
    ''' the data after the application exits.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        Clipboard.SetDataObject(RTxtModBody.SelectedText, True)

    End Sub

    ''' <summary>
    ''' Each numeric modifier box shares this keystroke filter. A typed character that is not 0 to 9
    ''' is marked handled and never reaches the box, with Backspace as the only exception. For
    ''' example, '5' and Backspace get through while 'a' or '-' are dropped. Text assigned in code,
    ''' such as the preset menu values, does not pass through this check.
    ''' </summary>
    Private Sub TxtModEDam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtModEDam.KeyPress, _
                                                                                                                      TxtModEDef.KeyPress, _
                                                                                                                      TxtModEleDam.KeyPress, _
                                                                                                                      TxtModFcr.KeyPress, _
                                                                                                                      TxtModIas.KeyPress, _
                                                                                                                      TxtModLvlMax.KeyPress, _
                                                                                                                      TxtModLvlMin.KeyPress, _
                                                                                                                      TxtModMf.KeyPress, _
                                                                                                                      TxtModResi.KeyPress
        '制限文字意外は入力できないようにする
        If e.KeyChar Like "[!0-9]" Then '0～9以外
            ' Backspace also fails the [!0-9] pattern, so it has to be let through explicitly or
            ' the user could not delete digits.
            If e.KeyChar <> Microsoft.VisualBasic.vbBack Then 'BackSpace
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ContextMenu1.Popup
        '選択中でない場合はコピーメニューを選択不可能な状態にする
        If RTxtModBody.SelectedText = "" Then
            ' Runs each time the menu opens, so the copy item reflects the current selection
            ' rather than the one from a previous opening.
            MenuItem1.Enabled = False
        Else
            MenuItem1.Enabled = True
        End If
    End Sub

#Region "各種修飾数値関連"
#Region "攻撃速度増加関連"
    ''' <summary>
    ''' Focusing the box makes it the form's ActiveControl, and that is where the MenuIas items
    ''' below write their value.
    ''' </summary>
    Private Sub ContextIas_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextIas.Popup
        TxtModIas.Focus()
    End Sub
    ''' <summary>
    ''' Copies the menu item's caption into the active text box, so the caption is exactly the text
    ''' the filter then reads. Setting Text raises TextChanged and, with ChkModMain ticked, the list
    ''' is refiltered at once. If focus is not on a TextBox, nothing happens.
    ''' </summary>
    Private Sub TxtIas20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIas20.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuIas20.Text
        End If
    End Sub
    ''' <summary>
    ''' This works like TxtIas20_Click, using this item's caption as the value.
    ''' </summary>
    Private Sub TxtIas30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIas30.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuIas30.Text
        End If
    End Sub
    Private Sub TxtIas40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIas40.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuIas40.Text
        End If
    End Sub
    Private Sub TxtIas50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIas50.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuIas50.Text
        End If
    End Sub
    Private Sub TxtIas60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIas60.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuIas60.Text
        End If
    End Sub
#End Region
#Region "魔法発動確率関連"
    ''' <summary>
    ''' Focusing TxtModMf first makes it the target of the MenuMf item handlers, which write through
    ''' ActiveControl.
    ''' </summary>
    Private Sub ContextMf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMf.Popup
        TxtModMf.Focus()
    End Sub
    ''' <summary>
    ''' Writes the caption into the focused box. The assignment raises TxtModMf.TextChanged, which
    ''' the filter handler listens to.
    ''' </summary>
    Private Sub TxtMf20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMf20.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuMf20.Text
        End If
    End Sub
    Private Sub TxtMf40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMf40.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuMf40.Text
        End If
    End Sub
    Private Sub TxtMf60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMf60.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuMf60.Text
        End If
    End Sub
    Private Sub TxtMf80_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMf80.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuMf80.Text
        End If
    End Sub
    Private Sub TxtMf100_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMf100.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuMf100.Text
        End If
    End Sub
#End Region
#End Region
#Region "エクストラダメージ関連"
    ''' <summary>
    ''' Makes TxtModEDam the ActiveControl before a MenuEd item can be clicked.
    ''' </summary>
    Private Sub ContxtEDam_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContxtEDam.Popup
        TxtModEDam.Focus()
    End Sub
    ''' <summary>
    ''' Puts this preset's caption into the active box, which triggers the modifier filter through
    ''' TextChanged.
    ''' </summary>
    Private Sub TxtEd150_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd150.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd150.Text
        End If
    End Sub
    Private Sub TxtEd200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd200.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd200.Text
        End If
    End Sub
    Private Sub TxtEd250_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd250.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd250.Text
        End If
    End Sub
    Private Sub TxtEd300_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd300.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd300.Text
        End If
    End Sub
    Private Sub TxtEd350_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd350.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd350.Text
        End If
    End Sub
    Private Sub TxtEd400_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEd400.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEd400.Text
        End If
    End Sub
#End Region
#Region "属性ダメージ関連"
    ''' <summary>
    ''' Focuses the element-damage box so the MenuEledam items below target it.
    ''' </summary>
    Private Sub ContextEleDam_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextEleDam.Popup
        TxtModEleDam.Focus()
    End Sub
    ''' <summary>
    ''' The caption becomes the text of the active box, and its TextChanged then refilters the list.
    ''' </summary>
    Private Sub TxtEledam200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEledam200.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEledam200.Text
        End If
    End Sub
    Private Sub TxtEledam400_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEledam400.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEledam400.Text
        End If
    End Sub
    Private Sub TxtEledam600_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEledam600.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEledam600.Text
        End If
    End Sub
    Private Sub TxtEledam800_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEledam800.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEledam800.Text
        End If
    End Sub
    Private Sub TxtEledam1000_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEledam1000.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEledam1000.Text
        End If
    End Sub
#End Region
#Region "防御力増加関連"
    ''' <summary>
    ''' Focuses the defence box so the MenuEdef items write into it through ActiveControl.
    ''' </summary>
    Private Sub ContextEDef_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextEDef.Popup
        TxtModEDef.Focus()
    End Sub
    ''' <summary>
    ''' Assigns the caption as the box text, which refilters through the shared modifier handler.
    ''' </summary>
    Private Sub TxtEdef100_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEdef100.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEdef100.Text
        End If
    End Sub
    Private Sub TxtEdef150_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEdef150.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEdef150.Text
        End If
    End Sub
    Private Sub TxtEdef200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEdef200.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEdef200.Text
        End If
    End Sub
    Private Sub TxtEdef250_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEdef250.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuEdef250.Text
        End If
    End Sub
#End Region
#Region "耐性関連"
    ''' <summary>
    ''' Focuses the resistance box so the MenuResi items target it.
    ''' </summary>
    Private Sub ContextResi_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextResi.Popup
        TxtModResi.Focus()
    End Sub
    ''' <summary>
    ''' Writes the caption into the active box. TxtModResi.TextChanged then re-runs CheckMod when
    ''' the filter is on.
    ''' </summary>
    Private Sub TxtResi50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi50.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi50.Text
        End If
    End Sub
    Private Sub TxtResi100_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi100.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi100.Text
        End If
    End Sub
    Private Sub TxtResi150_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi150.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi150.Text
        End If
    End Sub
    Private Sub TxtResi200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi200.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi200.Text
        End If
    End Sub
    Private Sub TxtResi250_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi250.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi250.Text
        End If
    End Sub
    Private Sub TxtResi300_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResi300.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuResi300.Text
        End If
    End Sub
#End Region
#Region "ファスター掲載関連"
    ''' <summary>
    ''' Focuses TxtModFcr so the MenuFcr items below write into it.
    ''' </summary>
    Private Sub ContexFcr_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContexFcr.Popup
        TxtModFcr.Focus()
    End Sub
    ''' <summary>
    ''' Copies the caption into the focused box, and its TextChanged refilters the list.
    ''' </summary>
    Private Sub TxtFcr10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFcr10.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuFcr10.Text
        End If
    End Sub
    Private Sub TxtFcr20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFcr20.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuFcr20.Text
        End If
    End Sub
    Private Sub TxtFcr30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFcr30.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuFcr30.Text
        End If
    End Sub
    Private Sub TxtFcr40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFcr40.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuFcr40.Text
        End If
    End Sub
    Private Sub TxtFcr50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFcr50.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Text = MenuFcr50.Text
        End If
    End Sub
#End Region
#Region "フリー入力修飾1～4関連"
    ''' <summary>
    ''' Moves the caret to the matching free-text box so the user can type straight after using the
    ''' checkbox.
    ''' </summary>
    Private Sub ChkModFree1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtModFree1.Focus()
    End Sub
    Private Sub ChkModFree2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtModFree2.Focus()
    End Sub
    Private Sub ChkModFree3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtModFree3.Focus()
    End Sub
    Private Sub ChkModFree4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtModFree4.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Shows the record whose name matches the selected row. It switches TaBody to its first tab,
    ''' finds the record's position by a linear search over RWName, and stores that position in
    ''' RWIndex. It then rebuilds RTxtModBody and shows the comment tab only when the record has a
    ''' comment.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Rebuilding the list can raise this with no row selected; there is nothing to show then.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Brings the first tab to the front on every new selection, so the rendered details are
        ' what the user sees.
        TaBody.SelectedIndex = 0
        Dim intIndex As Integer
        Dim strName As String = ListView1.SelectedItems(0).Text
        Dim strSocket As String

        ' Only the first record whose name equals the selected item's text is used.
        For intIndex = 0 To MaxRecord - 1
            If RWName(intIndex) = strName Then
                Exit For
            End If
        Next
        ' The position is kept in the shared RWIndex as well as used locally, so that code outside
        ' this handler can refer to the shown record.
        RWIndex = intIndex

        ' Chooses the word that follows the socket count according to the configured language,
        ' either "Japanese" or "English".
        Select Case AppConf.Lang
            Case "Japanese"
                strSocket = " ソケット  "
            Case "English"
                strSocket = " Socket  "
        End Select

        With RTxtModBody
            ' Each SelectedText assignment inserts at the caret with the colour set just before
            ' it, and the caret then moves past the insert. After clearing, the text therefore
            ' builds up in order: name, version line, socket line, members and body. For version
            ' "1.10" and level 55, the second line reads '1.10'  ReqLv 55～.
            .Text = ""
            .SelectionAlignment = HorizontalAlignment.Center
            .SelectionColor = Color.Wheat
            .SelectedText = RWName(intIndex) & vbCrLf
            .SelectionColor = Color.Silver
            .SelectedText = "'" & RWver(intIndex) & "'" & "  ReqLv " & RWLvl(intIndex) & "～" & vbCrLf & vbCrLf
            .SelectionColor = Color.White
            ' For a record with socket count 3, this gives the count, the localised word and then
            ' the base name, for example "3 Socket  " followed by the base name.
            .SelectedText = RWSocket(intIndex) & strSocket & RWBaseName(intIndex) & vbCrLf
            .SelectionColor = Color.Wheat
            .SelectedText = RWMember(intIndex) & vbCrLf & vbCrLf
            .SelectionColor = Color.DeepSkyBlue
            .SelectedText = RWbody(intIndex)
        End With

        ' Tab page 1 holds the comment and is shown only when the record has one. The two branches
        ' cover every case, so its visibility always follows the current record.
        If RWComent(intIndex) <> "" Then
            _tabPageManager.ChangeTabPageVisible(1, True)
        ElseIf RWComent(intIndex) = "" Then
            _tabPageManager.ChangeTabPageVisible(1, False)
        End If
        TxtRWCmnt.Text = RWComent(intIndex)
        ' Called last, after the text, the tab and the comment box all reflect the newly selected
        ' record.
        DrawRectangle()
    End Sub

    ''' <summary>
    ''' Opens a new Form2 for the focused row, so every double-click creates a separate window. It
    ''' uses the same name lookup and line layout as the main pane, although the version line here
    ''' is separated with a full-width space.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim frmDetail As New Form2
        Dim intIndex As Integer
        Dim strName As String = ListView1.FocusedItem.Text
        Dim strSocket As String
        Dim dblOpacity As Double

        For intIndex = 0 To MaxRecord - 1
            If RWName(intIndex) = strName Then
                Exit For
            End If
        Next

        Select Case AppConf.Lang
            Case "Japanese"
                strSocket = " ソケット  "
            Case "English"
                strSocket = " Socket  "
        End Select

        ' Shown first, so that the text box has its handle and takes the colours set below.
        frmDetail.Show()
        With frmDetail
            If RWComent(intIndex) = "" Then
                ' Because the window is new, the comment tab is removed outright when there is no
                ' comment rather than hidden. The index 1 matches the comment page used in the
                ' main form.
                .TabFrm2.TabPages.RemoveAt(1)
            Else
                .TxtFrm2Cmnt.Text = RWComent(intIndex)
            End If
            ' The window title is the record name followed by " - RuneWordNavi".
            .Text = RWName(intIndex) & " - RuneWordNavi"
            With .RTxtModBody2
                ' Applies the form-level myFont before the text is inserted, so every coloured run
                ' uses it.
                .Font = myFont
                .Text = ""
                .SelectionAlignment = HorizontalAlignment.Center
                .SelectionColor = Color.Wheat
                .SelectedText = RWName(intIndex) & vbCrLf
                .SelectionColor = Color.Silver
                .SelectedText = "'" & RWver(intIndex) & "'" & "　ReqLv " & RWLvl(intIndex) & "～" & vbCrLf & vbCrLf
                .SelectionColor = Color.White
                .SelectedText = RWSocket(intIndex) & strSocket & RWBaseName(intIndex) & vbCrLf
                .SelectionColor = Color.Wheat
                .SelectedText = RWMember(intIndex) & vbCrLf & vbCrLf
                .SelectionColor = Color.DeepSkyBlue
                .SelectedText = RWbody(intIndex)
                ' Puts the caret back at the start with nothing selected once all the inserts are
                ' done.
                .SelectionStart = 0
                .SelectionLength = 0
            End With
        End With

        ' The fade-in runs only when the platform is Win32NT with major version 5. Opacity steps
        ' from 0 to 1 in increments of 0.02, about 51 assignments, in a tight loop with no delay,
        ' so its speed depends on the machine. On any other version the window simply stays as
        ' shown.
        If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major = 5 Then
            For dblOpacity = 0 To 1 Step 0.02
                frmDetail.Opacity = dblOpacity
            Next
        End If
    End Sub

    ''' <summary>
    ''' Ends the message loop, which closes every open form, including any detail windows.
    ''' </summary>
    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' All 33 rune checkboxes share this handler. For every record, it copies that record's six
    ''' rune numbers from RWRune into a buffer, and RuneCheck turns the buffer into the record's
    ''' flag in row 0 of RWChkList. The whole table is recomputed, not just the records that use the
    ''' clicked rune.
    ''' </summary>
    Private Sub ChkRune1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRune3.Click, ChkRune2.Click, ChkRune1.Click, ChkRune4.Click, ChkRune5.Click, ChkRune6.Click, ChkRune7.Click, ChkRune8.Click, ChkRune9.Click, ChkRune10.Click, ChkRune11.Click, _
                                                                                        ChkRune22.Click, ChkRune21.Click, ChkRune20.Click, ChkRune19.Click, ChkRune18.Click, ChkRune17.Click, ChkRune16.Click, ChkRune15.Click, ChkRune14.Click, ChkRune13.Click, ChkRune12.Click, _
                                                                                        ChkRune33.Click, ChkRune32.Click, ChkRune31.Click, ChkRune30.Click, ChkRune29.Click, ChkRune28.Click, ChkRune27.Click, ChkRune26.Click, ChkRune25.Click, ChkRune24.Click, ChkRune23.Click
        Dim i As Integer
        ' Dim intRune(5) gives six elements, 0 to 5, matching the six rune slots read from RWRune
        ' for each record.
        Dim intRune(5) As Integer
        Dim intRecord As Integer

        For intRecord = 0 To MaxRecord - 1
            For i = 0 To 5
                intRune(i) = RWRune(i, intRecord)
            Next
            RWChkList(0, intRecord) = RuneCheck(intRune)
        Next
        ' Each filter handler in this file turns sorting off before AddListView rebuilds the list.
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' Every base-type checkbox shares this handler. BaseCheck recomputes the base-type filter, and
    ''' the list is rebuilt from the updated flags.
    ''' </summary>
    Private Sub ChkAxe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAxe.Click, ChkSword.Click, ChkDagger.Click, ChkWand.Click, ChkAsnClow.Click, ChkMace.Click, ChkPolearm.Click, ChkSpear.Click, ChkStaf.Click, ChkAmaSpear.Click, ChkBow.Click, ChkCrsbow.Click, ChkAmaBow.Click, _
                                                                                      ChkPalShield.Click, ChkHelm.Click, ChkShield.Click, ChkDruHelm.Click, ChkBrbHelm.Click, ChkArmor.Click, ChkNecShield.Click, ChkSirclet.Click, ChkHammer.Click, ChkScepter.Click, ChkClub.Click, ChkSorOrb.Click
        BaseCheck()
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' The socket count comes from the first ticked radio button, 2 to 6. For example, with
    ''' RdoSocketNum4 ticked, every record is tested with 4. If none is ticked, intSocket keeps its
    ''' default of 0. SocketCheck writes the result into row 1 of RWChkList for each record.
    ''' </summary>
    Private Sub RdoSocketNum2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoSocketNum2.Click, RdoSocketNum3.Click, RdoSocketNum4.Click, RdoSocketNum5.Click, RdoSocketNum6.Click
        Dim intRecord As Integer
        Dim intSocket As Integer

        If RdoSocketNum2.Checked = True Then
            intSocket = 2
        ElseIf RdoSocketNum3.Checked = True Then
            intSocket = 3
        ElseIf RdoSocketNum4.Checked = True Then
            intSocket = 4
        ElseIf RdoSocketNum5.Checked = True Then
            intSocket = 5
        ElseIf RdoSocketNum6.Checked = True Then
            intSocket = 6
        End If

        For intRecord = 0 To MaxRecord - 1
            RWChkList(1, intRecord) = SocketCheck(intSocket, intRecord)
        Next
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' One handler covers the modifier checkboxes, the numeric boxes' TextChanged and the combos'
    ''' SelectedIndexChanged. Every keystroke in a numeric box therefore re-runs CheckMod and
    ''' rebuilds the list. Nothing happens while ChkModMain is unticked, so edits made then only
    ''' take effect on the next event after it is ticked.
    ''' </summary>
    Private Sub ChkModEDam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkModEDam.Click, ChkModIas.Click, ChkModLs.Click, ChkModCs.Click, ChkModCb.Click, ChkModEDef.Click, ChkModResi.Click, ChkModSkill.Click, ChkMod0Skill.Click, ChkModFcr.Click, ChkModZod.Click, ChkModEAura.Click, ChkModSkillC.Click, ChkModWA.Click, _
                                                                                          TxtModEDam.TextChanged, TxtModIas.TextChanged, TxtModEDef.TextChanged, TxtModResi.TextChanged, TxtModFcr.TextChanged, ChkModEleDam.Click, TxtModEleDam.TextChanged, _
                                                                                          CmbModEleDam.SelectedIndexChanged, CmbModEResi.SelectedIndexChanged, CmbModEleDamUp.SelectedIndexChanged, CmbModResi.SelectedIndexChanged, ChkModEleDamUp.Click, ChkModEResi.Click, ChkModMf.Click, TxtModMf.TextChanged, CmbModClass.SelectedIndexChanged
        If ChkModMain.Checked = True Then
            CheckMod()
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' The four free-text boxes use CheckModF instead of CheckMod. As with the other modifiers,
    ''' they refilter only while ChkModMain is ticked.
    ''' </summary>
    Private Sub TxtModFree1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtModFree1.TextChanged, TxtModFree2.TextChanged, TxtModFree3.TextChanged, TxtModFree4.TextChanged
        If ChkModMain.Checked = True Then
            CheckModF()
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' Setting ActiveControl before ShowDialog gives Button1 the focus when the modal dialog opens.
    ''' </summary>
    Private Sub MenuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        AboutForm.ActiveControl = AboutForm.Button1
        AboutForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the rune checkboxes at Chkrune indices 0 to 10 as a group. If any of the 11 is
    ''' unticked, all are ticked; only when all 11 are ticked are they all cleared. For example, 7
    ''' ticked gives 11 ticked, and 11 ticked gives none.
    ''' </summary>
    Private Sub BtnRuneCmn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRuneCmn.Click
        Dim intCount As Integer
        Dim i As Integer
        Dim intRune(5) As Integer
        Dim intRecord As Integer

        intCount = 0
        For i = 0 To 10
            If Chkrune(i).Checked = True Then
                intCount += 1
            End If
        Next
        Select Case intCount
            Case 0 To 10
                For i = 0 To 10
                    Chkrune(i).Checked = True
                Next
            Case 11
                For i = 0 To 10
                    Chkrune(i).Checked = False
                Next
        End Select

        ' Setting Checked in code does not raise Click, so ChkRune1_Click does not run for these
        ' boxes. The rune flags are therefore recomputed here for every record.
        For intRecord = 0 To MaxRecord - 1
            For i = 0 To 5
                intRune(i) = RWRune(i, intRecord)
            Next
            RWChkList(0, intRecord) = RuneCheck(intRune)
        Next
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' This works like BtnRuneCmn_Click for Chkrune indices 11 to 21. Count 0 to 10 ticks all
    ''' eleven, and 11 clears them.
    ''' </summary>
    Private Sub BtnRuneSmr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRuneSmr.Click
        Dim intCount As Integer
        Dim i As Integer
        Dim intRune(5) As Integer
        Dim intRecord As Integer

        intCount = 0
        For i = 11 To 21
            If Chkrune(i).Checked = True Then
                intCount += 1
            End If
        Next
        Select Case intCount
            Case 0 To 10
                For i = 11 To 21
                    Chkrune(i).Checked = True
                Next
            Case 11
                For i = 11 To 21
                    Chkrune(i).Checked = False
                Next
        End Select

        ' The rune flags are recomputed here because the programmatic Checked changes above raise
        ' no Click.
        For intRecord = 0 To MaxRecord - 1
            For i = 0 To 5
                intRune(i) = RWRune(i, intRecord)
            Next
            RWChkList(0, intRecord) = RuneCheck(intRune)
        Next
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' This is the same group toggle for Chkrune indices 22 to 32, followed by a full recomputation
    ''' of the rune flags.
    ''' </summary>
    Private Sub BtnRuneExr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRuneExr.Click
        Dim intCount As Integer
        Dim i As Integer
        Dim intRune(5) As Integer
        Dim intRecord As Integer

        intCount = 0
        For i = 22 To 32
            If Chkrune(i).Checked = True Then
                intCount += 1
            End If
        Next
        Select Case intCount
            Case 0 To 10
                For i = 22 To 32
                    Chkrune(i).Checked = True
                Next
            Case 11
                For i = 22 To 32
                    Chkrune(i).Checked = False
                Next
        End Select

        For intRecord = 0 To MaxRecord - 1
            For i = 0 To 5
                intRune(i) = RWRune(i, intRecord)
            Next
            RWChkList(0, intRecord) = RuneCheck(intRune)
        Next
        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    ''' <summary>
    ''' Toggles all 13 ChkMele boxes, indices 0 to 12. If any is unticked they all become ticked,
    ''' and if all 13 are ticked they are all cleared. BaseCheck is then called directly, because
    ''' setting Checked raises no Click for ChkAxe_Click to catch.
    ''' </summary>
    Private Sub BtnBaseMele_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseMele.Click
        Dim intCount As Integer = 0
        Dim i As Integer

        For i = 0 To 12
            If ChkMele(i).Checked = True Then
                intCount += 1
            End If
        Next
        Select Case intCount
            Case 0 To 12
                For i = 0 To 12
                    ChkMele(i).Checked = True
                Next
            Case 13
                For i = 0 To 12
                    ChkMele(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

    ''' <summary>
    ''' Toggles only ChkMele indices 2 to 4, a subset of the boxes BtnBaseMele controls. For
    ''' example, 2 of the 3 ticked gives all three ticked, and 3 ticked clears them. BaseCheck and
    ''' AddListView then apply the change.
    ''' </summary>
    Private Sub BtnBaseMace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseMace.Click
        Dim intCount As Integer = 0
        Dim i As Integer

        For i = 2 To 4
            If ChkMele(i).Checked = True Then
                intCount += 1
            End If
        Next
        Select Case intCount
            Case 0 To 2
                For i = 2 To 4
                    ChkMele(i).Checked = True
                Next
            Case 3
                For i = 2 To 4
                    ChkMele(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

#End Region
End Class
