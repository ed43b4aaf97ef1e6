' Handles the main form's filter buttons, rune-mode radios, level-range inputs, settings and font
' menus and group-box repaints, and loads per-language record text from disk. Most handlers change
' check boxes or the RWChkList flag table, clear listViewItemSorter.SortEnable, then rebuild the
' list through AddListView. Sorting returns only through a column click, which sets SortEnable
' again. The settings and font menus serialize the shared AppConf object to data\app.conf under
' the startup folder. A language change reloads the text arrays through LoadData, and CheckVer
' then recomputes the patch flags in row 6 of RWChkList.
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the three ChkMissile boxes as a group. If all three are checked they are all
    ''' cleared; otherwise they are all checked. For example, two checked gives tmp = 2, so all
    ''' three become checked. BaseCheck then runs before the unsorted rebuild.
    ''' </summary>
    Private Sub BtnBaseMissile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseMissile.Click
        Dim i As Int32
        ' VB starts Int32 locals at 0, so tmp counts from zero.
        Dim tmp As Int32
        For i = 0 To 2
            If ChkMissile(i).Checked = True Then tmp = tmp + 1
        Next

        Select Case tmp
            Case 0, 1, 2
                For i = 0 To 2
                    ChkMissile(i).Checked = True
                Next
            Case 3
                For i = 0 To 2
                    ChkMissile(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

    ''' <summary>
    ''' Same toggle as the missile button, over ChkGear indices 1 to 4.
    ''' </summary>
    Private Sub BtnBaseHelm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseHelm.Click
        Dim i As Int32
        Dim tmp As Int32
        For i = 1 To 4
            If ChkGear(i).Checked = True Then tmp = tmp + 1
        Next

        Select Case tmp
            Case 0, 1, 2, 3
                For i = 1 To 4
                    ChkGear(i).Checked = True
                Next
            Case 4
                For i = 1 To 4
                    ChkGear(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

    ''' <summary>
    ''' Same toggle over ChkGear indices 5 to 7.
    ''' </summary>
    Private Sub BtnBaseShld_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseShld.Click
        Dim i As Int32
        Dim tmp As Int32
        For i = 5 To 7
            If ChkGear(i).Checked = True Then tmp = tmp + 1
        Next

        Select Case tmp
            Case 0, 1, 2
                For i = 5 To 7
                    ChkGear(i).Checked = True
                Next
            Case 3
                For i = 5 To 7
                    ChkGear(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

    ''' <summary>
    ''' Covers ChkGear 0 to 7, which overlaps the helm and shield ranges. It therefore also sets or
    ''' clears those boxes, and the full toggle fires only when all eight are checked.
    ''' </summary>
    Private Sub BtnBaseGear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBaseGear.Click
        Dim i As Int32
        Dim tmp As Int32
        For i = 0 To 7
            If ChkGear(i).Checked = True Then tmp = tmp + 1
        Next

        Select Case tmp
            Case 0, 1, 2, 3, 4, 5, 6, 7
                For i = 0 To 7
                    ChkGear(i).Checked = True
                Next
            Case 8
                For i = 0 To 7
                    ChkGear(i).Checked = False
                Next
        End Select
        listViewItemSorter.SortEnable = False
        BaseCheck()
        AddListView()
    End Sub

    ''' <summary>
    ''' Turns sorting on for the clicked column. Any later rebuild by the other handlers turns it
    ''' off again.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        listViewItemSorter.SortEnable = True
        listViewItemSorter.Column = e.Column
        ListView1.Sort()
    End Sub

    ''' <summary>
    ''' Acts only while ChkRuneMain is checked. RuneCkmode follows whichever radio is checked and
    ''' keeps its old value if neither is. Row 0 of RWChkList is then recomputed for every record:
    ''' the six rune slots RWRune(0..5, c) are copied into tmp and passed to RuneCheck. Switching
    ''' radios raises CheckedChanged on both, so this work runs twice, each time reading the current
    ''' radio states.
    ''' </summary>
    Private Sub RdoRuneCkmode1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RdoRuneCkmode1.CheckedChanged
        Dim i As Int32
        ' tmp(5) holds six elements, indices 0 to 5, one per rune slot.
        Dim tmp(5) As Int32
        If ChkRuneMain.Checked = True Then
            If RdoRuneCkmode1.Checked Then
                RuneCkmode = 1
            ElseIf RdoRuneCkmode2.Checked = True Then
                RuneCkmode = 2
            End If
            For c As Int32 = 0 To MaxRecord - 1
                For i = 0 To 5
                    tmp(i) = RWRune(i, c)
                Next
                RWChkList(0, c) = RuneCheck(tmp)
            Next
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' Same body as the mode 1 handler, so either radio's event gives the same result.
    ''' </summary>
    Private Sub RdoRuneCkmode2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RdoRuneCkmode2.CheckedChanged
        Dim i As Int32
        Dim tmp(5) As Int32
        If ChkRuneMain.Checked = True Then
            If RdoRuneCkmode1.Checked Then
                RuneCkmode = 1
            ElseIf RdoRuneCkmode2.Checked = True Then
                RuneCkmode = 2
            End If
            For c As Int32 = 0 To MaxRecord - 1
                For i = 0 To 5
                    tmp(i) = RWRune(i, c)
                Next
                RWChkList(0, c) = RuneCheck(tmp)
            Next
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' Checking only enables the range inputs. Unchecking disables them, clears their text and sets
    ''' row 5 of RWChkList to True for every record, so the level filter passes all records. The
    ''' list is rebuilt only when ChkModMain is checked.
    ''' </summary>
    Private Sub ChkModLvl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkModLvl.CheckedChanged
        If ChkModLvl.Checked = True Then
            TxtModLvlMin.Enabled = True
            TxtModLvlMax.Enabled = True
            LblModLvlMin.Enabled = True
            LblModLvlMax.Enabled = True
            LblModLvlTo.Enabled = True
        Else
            TxtModLvlMin.Enabled = False
            ' Clearing the text raises TextChanged. That handler returns at once, because
            ' ChkModLvl is already unchecked.
            TxtModLvlMin.Text = ""
            TxtModLvlMax.Enabled = False
            TxtModLvlMax.Text = ""
            LblModLvlMin.Enabled = False
            LblModLvlMax.Enabled = False
            LblModLvlTo.Enabled = False
            For i As Int32 = 0 To MaxRecord - 1
                RWChkList(5, i) = True
            Next
            If ChkModMain.Checked = True Then
                listViewItemSorter.SortEnable = False
                AddListView()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both range boxes. CheckLvl must update the flags before AddListView reads them.
    ''' </summary>
    Private Sub TxtModLvlMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtModLvlMin.TextChanged, _
        TxtModLvlMax.TextChanged
        If ChkModLvl.Checked = True Then
            listViewItemSorter.SortEnable = False
            CheckLvl()
            AddListView()
        End If
    End Sub

    Private Sub MainForm_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' When the wheel turns over the list area, the list takes focus so that it receives the
        ' wheel scroll. The pointer is read in the form's own coordinates: Mono hands e.X and e.Y
        ' relative to the focused control.
        Dim p As Point = PointToClient(MousePosition)
        ' Both edges count as inside, so a pointer exactly on Left + Width still focuses the list.
        If p.X >= ListView1.Left And p.X <= ListView1.Left + ListView1.Width AndAlso p.Y >= ListView1.Top And _
          p.Y <= ListView1.Top + ListView1.Height Then
            ListView1.Focus()
        End If
    End Sub


    Private Sub MenuFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFont.Click
        ' Any result other than Cancel applies the chosen font.
        If FontDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Me.RTxtModBody.Font = Me.FontDialog1.Font
            Me.myFont = Me.FontDialog1.Font
            ' The font is stored as its ToString text, not as a Font object.
            Me.AppConf.myFont = Me.FontDialog1.Font.ToString
            Dim mySerializer As New XmlSerializer(GetType(SaveObject))
            ' FileMode.Create truncates app.conf, so the whole AppConf is written each time.
            Dim myStream As New FileStream(Application.StartupPath & "\data\app.conf", FileMode.Create)
            mySerializer.Serialize(myStream, AppConf)
            myStream.Close()
        End If
    End Sub


    Private Sub MenuSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSetting.Click
        Dim tmpLang As String
        ' The old language is kept so that LoadData runs only when the language really changes.
        tmpLang = AppConf.Lang
        If FrmSeting.ShowDialog = Windows.Forms.DialogResult.OK Then
            AppConf.Lang = FrmSeting.LstLang.SelectedItem

            Dim i As Int32
            ' The array is resized to the number of checked patch items. With none checked, the
            ' upper bound is -1 and the array is empty.
            ReDim AppConf.Pacth(FrmSeting.ClstPacth.CheckedIndices.Count - 1)
            For i = 0 To FrmSeting.ClstPacth.CheckedIndices.Count - 1
                AppConf.Pacth(i) = FrmSeting.ClstPacth.CheckedIndices(i)
            Next

            Dim mySerializer As New XmlSerializer(GetType(SaveObject))
            Dim myStream As New FileStream(Application.StartupPath & "\data\app.conf", FileMode.Create)
            mySerializer.Serialize(myStream, AppConf)
            myStream.Close()

            If tmpLang <> AppConf.Lang Then LoadData()
            ' CheckVer always runs, because the patch checks may have changed even when the
            ' language did not.
            CheckVer()
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    Private Sub GrpRune_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GrpRune.Paint, _
            GrpMele.Paint, _
            GrpMissile.Paint, GrpArmor.Paint
        ' Drawing needs a non-empty body text, and RWIndex must not be 999.
        If Not RTxtModBody.Text = "" And Not RWIndex = 999 Then
            If sender Is GrpArmor Or sender Is GrpMele Or sender Is GrpMissile Then        ''三个只执行一次
                ' PaintFlag counts paints from the three weapon and armor groups until it reaches
                ' 2. For example, the first two such paints only count, and the third and later
                ' ones draw. PaintFlag is not reset here.
                If PaintFlag = 2 Then
                    DrawRectangle()
                Else
                    PaintFlag = PaintFlag + 1
                End If
            End If
            ' GrpRune paints always draw.
            If sender Is GrpRune Then DrawRectangle()
        End If
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Refresh repaints the form and its child controls, which raises the group Paint handlers
        ' above.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Redraws whenever any of the three weapon check boxes is invalidated.
    ''' </summary>
    Private Sub ChkClub_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles ChkClub.Invalidated, _
               ChkMace.Invalidated, ChkHammer.Invalidated
        DrawRectangle()
    End Sub

    Private Sub ListView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.MouseEnter
        ' The first mouse entry only sets FlagLstView. Every later entry clears the tooltip text
        ' on ListView1.
        If FlagLstView Then
            PopHint.SetToolTip(ListView1, "")
        Else
            FlagLstView = True
        End If
    End Sub

    Private Sub LoadData()
        Dim c As Int32, f As String, i As Int32
        ' Data files live in a subfolder named by AppConf.Lang.
        f = Application.StartupPath & "\data\" & AppConf.Lang
        c = FreeFile()

        ' RWBody.dat is read as fixed-length random-access records of RecordLengthB bytes.
        FileOpen(c, f & "\RWBody.dat", OpenMode.Random, OpenAccess.Read, , RecordLengthB)
        Dim RWBDY(RecordNum - 1) As RWBDY
        ReDim RWBaseName(RecordNum - 1)
        ReDim RWMember(RecordNum - 1)
        ReDim RWbody(RecordNum - 1)
        ' Record numbers in the file start at 1, so record i fills array slot i - 1.
        For i = 1 To RecordNum
            FileGet(c, RWBDY(i - 1), i)
            ' RTrim removes the padding of the fixed-length fields.
            RWBaseName(i - 1) = RTrim(RWBDY(i - 1).RWBaseNames)
            RWMember(i - 1) = RTrim(RWBDY(i - 1).RWMembers)
            ' A backslash in the stored body marks a line break.
            RWbody(i - 1) = Replace(RTrim(RWBDY(i - 1).RWBodys), "\", vbNewLine)
        Next
        FileClose(c)
        ' The temporary record array is released once its fields are copied out.
        RWBDY = Nothing

        c = FreeFile()
        ReDim RWComent(RecordNum - 1)
        FileOpen(c, f & "\RWComent.dat", OpenMode.Input)
        i = 1
        ' Line n of RWComent.dat fills RWComent(n - 1). A "|" in a line becomes a line break.
        While Not EOF(c)
            RWComent(i - 1) = Replace(LineInput(c), "|", vbNewLine)
            i = i + 1
        End While
        FileClose(c)
    End Sub

    ''' <summary>
    ''' Maps each record's version string to one item of the settings dialog's patch list (indices 0
    ''' to 4). Row 6 of RWChkList is set to that item's check state. It reads the dialog's check
    ''' boxes directly, not AppConf.Pacth. A record whose version matches no case keeps its previous
    ''' row 6 value.
    ''' </summary>
    Sub CheckVer()
        Dim i As Int32
        For i = 0 To MaxRecord - 1
            Select Case RWver(i)
                Case "1.09"
                    If FrmSeting.ClstPacth.GetItemChecked(0) Then
                        RWChkList(6, i) = True
                    Else
                        RWChkList(6, i) = False
                    End If
                Case "1.10"
                    If FrmSeting.ClstPacth.GetItemChecked(1) Then
                        RWChkList(6, i) = True
                    Else
                        RWChkList(6, i) = False
                    End If
                Case "1.10RealmOnly"
                    If FrmSeting.ClstPacth.GetItemChecked(2) Then
                        RWChkList(6, i) = True
                    Else
                        RWChkList(6, i) = False
                    End If
                Case "1.10LadderOnly"
                    If FrmSeting.ClstPacth.GetItemChecked(3) Then
                        RWChkList(6, i) = True
                    Else
                        RWChkList(6, i) = False
                    End If
                Case "1.11"
                    If FrmSeting.ClstPacth.GetItemChecked(4) Then
                        RWChkList(6, i) = True
                    Else
                        RWChkList(6, i) = False
                    End If
            End Select
        Next
    End Sub
End Class

''' <summary>
''' XML shape of app.conf. Pacth holds the checked patch-list indices, written as Int32 items. Lang
''' names the data subfolder, and myFont holds the font's ToString text.
''' </summary>
Public Class SaveObject
    <XmlArrayItem(GetType(Int32))> _
    Public Pacth() As Int32
    Public Lang As String
    Public myFont As String
End Class
