''' <summary>
''' Holds the shared record tables and form controls for a searchable list of fixed-layout records,
''' along with the filters that decide which records appear. Records live in the parallel RW arrays,
''' indexed 0 to MaxRecord - 1. Each filter writes one row of RWChkList per record: BaseCheck writes
''' row 2, CheckMod row 3, CheckModF row 4 and CheckLvl row 5, while RuneCheck and SocketCheck only
''' return a Boolean to their caller. AddListView lists only records whose rows 0 to 6 are all True,
''' then calls DrawRectangle, which outlines on the form the boxes that match record RWIndex. Every
''' routine reads the control fields directly, so they must be assigned before any call, and the
''' filter rows must be current before AddListView runs.
''' </summary>
Module Module1
    ''' <summary>
    ''' Pass flags addressed as (filter row, record). AddListView needs rows 0 to 6, so the array
    ''' must reach at least (6, MaxRecord - 1). Rows 2 to 5 are rewritten for every record each time
    ''' their filter runs.
    ''' </summary>
    Public RWChkList(,) As Boolean
    ''' <summary>
    ''' Width of one RWDB record, the sum of its fixed field widths: 30 + 17 + 1 + 10 + 24 + 75 + 1
    ''' + 2 = 160. A change to any field width must be matched here.
    ''' </summary>
    Public Const RecordLength As Integer = 160
    ''' <summary>
    ''' Width of one RWBDY record: 30 + 40 + 410 = 480, which must follow any change to that
    ''' structure's field widths.
    ''' </summary>
    Public Const RecordLengthB As Integer = 480

    ''' <summary>
    ''' Parallel per-record text fields, all indexed by record number. AddListView shows RWName,
    ''' RWver, RWBaseName and RWMember as list columns and gives an item icon 0 when RWComent is not
    ''' empty. CheckModF searches RWbody.
    ''' </summary>
    Public RWModF() As String
    Public RWName() As String
    Public RWver() As String
    Public RWBaseName() As String
    Public RWMember() As String
    Public RWbody() As String
    Public RWComent() As String
    Public UserLang As String

    ''' <summary>
    ''' Up to six rune codes per record, addressed as (slot, record). Code n names Chkrune(n - 1),
    ''' and a 0 ends the list, so DrawRectangle stops at the first 0.
    ''' </summary>
    Public RWRune(,) As Integer
    ''' <summary>
    ''' Socket count per record. BaseCheck compares it with each base box's limit, SocketCheck tests
    ''' it for equality, and DrawRectangle uses it to pick which boxes a group base code covers.
    ''' </summary>
    Public RWSocket() As Integer
    ''' <summary>
    ''' Up to five base codes per record, addressed as (slot, record). Code 0 is an empty slot, 1 to
    ''' 25 name one base box, and 26 to 31 name a group of boxes, as decoded in BaseCheck and
    ''' DrawRectangle.
    ''' </summary>
    Public RWBase(,) As Integer
    ''' <summary>
    ''' Up to ten mod category codes per record, addressed as (slot, record). CheckMod tests code c
    ''' against the box ChkModM(c - 1).
    ''' </summary>
    Public RWMod(,) As Integer
    ''' <summary>
    ''' Mod detail entries per record, addressed as (entry 0 to 9, field, record). Field 0 holds a
    ''' sub-code such as 31 or 81, and field 1 holds the value that CheckMod compares with the
    ''' TxtModM thresholds.
    ''' </summary>
    Public RWModP(,,) As Integer
    ''' <summary>
    ''' Level per record, tested against the TxtMin and TxtMax bounds by CheckLvl.
    ''' </summary>
    Public RWLvl() As Integer

    Public PacthVer() As Boolean = New Boolean(4) {}
    ''' <summary>
    ''' Number of loaded records. Every per-record loop here runs from 0 to MaxRecord - 1, so each
    ''' RW array must hold at least that many entries.
    ''' </summary>
    Public MaxRecord As Integer
    ''' <summary>
    ''' Combination mode for RuneCheck: 1 requires every listed rune box to be checked and 2
    ''' requires at least one. Any other value makes RuneCheck return False.
    ''' </summary>
    Public RuneCkmode As Integer
    ''' <summary>
    ''' Record whose runes and bases DrawRectangle outlines. AddListView sets it to 999 and clears
    ''' RbodyTxtBox in the same call. DrawRectangle indexes with RWIndex only while RbodyTxtBox has
    ''' text, so 999 is not used as an index there.
    ''' </summary>
    Public RWIndex As Integer
    Public RecordNum As Integer

    ''' <summary>
    ''' Form controls shared by all routines here. None is created in this module, so each must be
    ''' assigned before the first call that reads it.
    ''' </summary>
    Public LstView As ListView
    Public TxtMin As TextBox
    Public TxtMax As TextBox
    Public RbodyTxtBox As RichTextBox
    Public ImgLst1 As ImageList
    Public TxtCmnt As Label
    Public TabBdy As TabControl
    Public TabMain As TabControl

    Public RuneGrp As GroupBox
    Public MeleGrp As GroupBox
    Public MissileGrp As GroupBox
    Public ArmorGrp As GroupBox
    ''' <summary>
    ''' Brush that DrawRectangle paints over group box interiors to erase old outlines before
    ''' drawing new ones.
    ''' </summary>
    Public Br As Brush
    ''' <summary>
    ''' Rune boxes, 33 in all; the box for rune code n is Chkrune(n - 1).
    ''' </summary>
    Public Chkrune(32) As CheckBox
    ''' <summary>
    ''' Base boxes. In BaseCheck, ChkMele(0) to ChkMele(8) feed BaseBool rows 0 to 8, ChkMele(9) to
    ''' ChkMele(12) feed rows 10 to 13, and ChkMele(13) feeds row 9.
    ''' </summary>
    Public ChkMele(13) As CheckBox
    ''' <summary>
    ''' ChkMissile feeds BaseBool rows 14 to 16, and ChkGear feeds rows 17 to 24.
    ''' </summary>
    Public ChkMissile(2) As CheckBox
    Public ChkGear(7) As CheckBox
    ''' <summary>
    ''' One box per mod category: ChkModM(c) selects mod code c + 1 in CheckMod. The number of
    ''' checked boxes is the count that every passing record must reach.
    ''' </summary>
    Public ChkModM(17) As CheckBox
    Public ChkModFM(3) As CheckBox
    Public RdoSocket(4) As RadioButton
    ''' <summary>
    ''' Sub-type selectors for mod codes with variants: CmbModM(0) serves code 3, CmbModM(1) code 8,
    ''' CmbModM(2) code 10, CmbModM(3) code 11 and CmbModM(4) code 9.
    ''' </summary>
    Public CmbModM(4) As ComboBox
    ''' <summary>
    ''' Seven threshold fields read by CheckMod. TxtModM(0), (1) and (2) apply to codes 1, 2 and 3;
    ''' TxtModM(3) to code 7; TxtModM(4) to code 8; TxtModM(5) to code 13; and TxtModM(6) to code
    ''' 18.
    ''' </summary>
    Public TxtModM(6) As TextBox
    ''' <summary>
    ''' Four text fragments that CheckModF requires, all at once, in RWbody.
    ''' </summary>
    Public TxtModFM(3) As TextBox
    ''' <summary>
    ''' DrawRectangle resets this to 0 at the end of each drawing pass.
    ''' </summary>
    Public PaintFlag As Integer = 0

    Public BaseTab As TabPage

    ''' <summary>
    ''' AddListView uses this to hide tab page 1 whenever TabBdy holds more than one page.
    ''' </summary>
    Public _tabPageManager As TabPageManager

#Region "structure"

    ''' <summary>
    ''' Fixed-width layout of one main-table record. VBFixedString fixes each field's width for the
    ''' Visual Basic file functions, so field order and widths together make up the record format.
    ''' </summary>
    Public Structure RWDB
        <VBFixedString(30)> Public RWNames As String
        <VBFixedString(17)> Public RWRunes As String
        <VBFixedString(1)> Public RWSockets As String
        <VBFixedString(10)> Public RWBases As String
        <VBFixedString(24)> Public RWMods As String
        <VBFixedString(75)> Public RWModPs As String
        <VBFixedString(1)> Public RWVers As String
        <VBFixedString(2)> Public RWLvls As String
    End Structure

    ''' <summary>
    ''' Fixed-width layout of one body-table record, in the same style as RWDB, with its total width
    ''' kept in RecordLengthB.
    ''' </summary>
    Public Structure RWBDY
        <VBFixedString(30)> Public RWBaseNames As String
        <VBFixedString(40)> Public RWMembers As String
        <VBFixedString(410)> Public RWBodys As String
    End Structure
#End Region
    ''' <summary>
    ''' Tests one rune list against the rune boxes. Each code n in Runes becomes Chkrune(n -
    ''' 1).Checked in RunesBol, and RuneCkmode then joins the flags with And (mode 1) or Or (mode
    ''' 2). Runes must hold a 0 or at least six entries, because the loop reads Runes(0) to Runes(5)
    ''' until it meets a 0.
    ''' </summary>
    Public Function RuneCheck(ByVal ParamArray Runes() As Integer) As Boolean
        Dim Rc As Boolean
        Dim cnt As Integer = 0
        Dim RunesBol(5) As Boolean

        For cnt = 0 To 5
            Select Case Runes(cnt)
                Case 0
                    ' On a 0 the count steps back, so cnt ends as the index of the last real rune.
                    ' For Runes = (3, 7, 12, 0), the loop exits with cnt = 2. Codes outside 1 to
                    ' 33 match no case and leave their flag False.
                    cnt = cnt - 1
                    Exit For
                Case 1
                    If Chkrune(0).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 2
                    If Chkrune(1).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 3
                    If Chkrune(2).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 4
                    If Chkrune(3).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 5
                    If Chkrune(4).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 6
                    If Chkrune(5).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 7
                    If Chkrune(6).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 8
                    If Chkrune(7).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 9
                    If Chkrune(8).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 10
                    If Chkrune(9).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 11
                    If Chkrune(10).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 12
                    If Chkrune(11).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 13
                    If Chkrune(12).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 14
                    If Chkrune(13).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 15
                    If Chkrune(14).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 16
                    If Chkrune(15).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 17
                    If Chkrune(16).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 18
                    If Chkrune(17).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 19
                    If Chkrune(18).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 20
                    If Chkrune(19).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 21
                    If Chkrune(20).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 22
                    If Chkrune(21).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 23
                    If Chkrune(22).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 24
                    If Chkrune(23).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 25
                    If Chkrune(24).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 26
                    If Chkrune(25).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 27
                    If Chkrune(26).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 28
                    If Chkrune(27).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 29
                    If Chkrune(28).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 30
                    If Chkrune(29).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 31
                    If Chkrune(30).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 32
                    If Chkrune(31).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
                Case 33
                    If Chkrune(32).Checked = True Then RunesBol(cnt) = True Else RunesBol(cnt) = False
            End Select
        Next
        ' With no 0 among the first six entries, the loop leaves cnt at 6, one past the last flag.
        ' It is brought back to 5 to match the index the 0 exit path would give.
        If cnt = 6 Then
            cnt -= 1
        End If
        ' Only cnt values 1 to 5, that is lists of two to six runes, have a case. Any other cnt,
        ' or a RuneCkmode other than 1 or 2, leaves Rc at its default False. For (3, 7, 12, 0) in
        ' mode 1, the result is True only when Chkrune(2), Chkrune(6) and Chkrune(11) are all
        ' checked.
        Select Case RuneCkmode
            Case 1
                Select Case cnt
                    Case 1
                        Rc = RunesBol(0) And RunesBol(1)
                    Case 2
                        Rc = RunesBol(0) And RunesBol(1) And RunesBol(2)
                    Case 3
                        Rc = RunesBol(0) And RunesBol(1) And RunesBol(2) And RunesBol(3)
                    Case 4
                        Rc = RunesBol(0) And RunesBol(1) And RunesBol(2) And RunesBol(3) And RunesBol(4)
                    Case 5
                        Rc = RunesBol(0) And RunesBol(1) And RunesBol(2) And RunesBol(3) And RunesBol(4) And RunesBol(5)
                End Select
            Case 2
                Select Case cnt
                    Case 1
                        Rc = RunesBol(0) Or RunesBol(1)
                    Case 2
                        Rc = RunesBol(0) Or RunesBol(1) Or RunesBol(2)
                    Case 3
                        Rc = RunesBol(0) Or RunesBol(1) Or RunesBol(2) Or RunesBol(3)
                    Case 4
                        Rc = RunesBol(0) Or RunesBol(1) Or RunesBol(2) Or RunesBol(3) Or RunesBol(4)
                    Case 5
                        Rc = RunesBol(0) Or RunesBol(1) Or RunesBol(2) Or RunesBol(3) Or RunesBol(4) Or RunesBol(5)
                End Select
        End Select
        RuneCheck = Rc
    End Function

    ''' <summary>
    ''' Rebuilds the result list from RWChkList and resets the detail view: list, body text,
    ''' comment, selected record and body tab.
    ''' </summary>
    Public Sub AddListView()
        Dim j As Integer = 0

        LstView.Items.Clear()
        RbodyTxtBox.Text = ""
        TxtCmnt.Text = ""

        RWIndex = 999
        TabBdy.SelectedIndex = 0

        ' Page 1 of TabBdy is hidden through the tab manager. The call is made only while more
        ' than one page is showing.
        If TabBdy.TabCount <> 1 Then
            _tabPageManager.ChangeTabPageVisible(1, False)
        End If

        For i As Integer = 0 To MaxRecord - 1
            ' A record is listed only when all seven filter rows, 0 to 6, hold True for it.
            If RWChkList(0, i) = True And RWChkList(1, i) = True And RWChkList(2, i) = True And RWChkList(3, i) = True And RWChkList(4, i) = True And RWChkList(5, i) = True And RWChkList(6, i) = True Then
                With LstView
                    ' Image index 0 marks records that carry a comment; records without one are
                    ' added with no image.
                    If RWComent(i) <> "" Then
                        .Items.Add(RWName(i), 0)
                    Else
                        .Items.Add(RWName(i))
                    End If
                    ' j counts the items added so far, and since the list was cleared first,
                    ' Items(j) is the item just added. Its subitems follow the column order:
                    ' version, base name, socket count, member text and level.
                    .Items(j).SubItems.Add(RWver(i))
                    .Items(j).SubItems.Add(RWBaseName(i))
                    .Items(j).SubItems.Add(CStr(RWSocket(i)))
                    .Items(j).SubItems.Add(RWMember(i))
                    .Items(j).SubItems.Add(CStr(RWLvl(i)))
                End With
                j = j + 1
            End If
        Next i
        ' RbodyTxtBox was emptied above, so this pass only repaints the group backgrounds and
        ' draws no outlines.
        DrawRectangle()

    End Sub

    ''' <summary>
    ''' Returns True when record RuneIndex has exactly SocketNum sockets.
    ''' </summary>
    Public Function SocketCheck(ByVal SocketNum As Integer, ByVal RuneIndex As Integer) As Boolean
        If SocketNum = RWSocket(RuneIndex) Then
            SocketCheck = True
        Else
            SocketCheck = False
        End If
    End Function

    ''' <summary>
    ''' Computes filter row 2: whether any base code of a record matches a checked base box. The
    ''' first pass sets BaseBool(row, record) for each of the 25 boxes, True when the box is checked
    ''' and the record's socket count is within that box's limit. The second pass reads the record's
    ''' five RWBase codes against those rows.
    ''' </summary>
    Public Sub BaseCheck()
        ' Rows 0 to 24, one per base box, where row = base code - 1.
        Dim BaseBool(24, MaxRecord) As Boolean
        Dim JBaseBool(4) As Boolean
        Dim i As Integer
        Dim j As Integer

        For i = 0 To MaxRecord - 1
            ' Each box has its own socket limit, so one record can pass one box and fail another.
            ' A record with 4 sockets passes ChkMele(0), limit 6, but not ChkMele(2), limit 3.
            If ChkMele(0).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(0, i) = True
            Else
                BaseBool(0, i) = False
            End If
            If ChkMele(1).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(1, i) = True
            Else
                BaseBool(1, i) = False
            End If
            If ChkMele(2).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(2, i) = True
            Else
                BaseBool(2, i) = False
            End If
            If ChkMele(3).Checked = True And RWSocket(i) <= 5 Then
                BaseBool(3, i) = True
            Else
                BaseBool(3, i) = False
            End If
            If ChkMele(4).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(4, i) = True
            Else
                BaseBool(4, i) = False
            End If
            If ChkMele(5).Checked = True And RWSocket(i) <= 5 Then
                BaseBool(5, i) = True
            Else
                BaseBool(5, i) = False
            End If
            If ChkMele(6).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(6, i) = True
            Else
                BaseBool(6, i) = False
            End If

            If ChkMele(7).Checked = True And RWSocket(i) <= 2 Then
                BaseBool(7, i) = True
            Else
                BaseBool(7, i) = False
            End If
            If ChkMele(8).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(8, i) = True
            Else
                BaseBool(8, i) = False
            End If
            ' ChkMele(9) to ChkMele(12) fill rows 10 to 13, and ChkMele(13) fills row 9 below, so
            ' base code 10 belongs to ChkMele(13).
            If ChkMele(9).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(10, i) = True
            Else
                BaseBool(10, i) = False
            End If
            If ChkMele(10).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(11, i) = True
            Else
                BaseBool(11, i) = False
            End If
            If ChkMele(11).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(12, i) = True
            Else
                BaseBool(12, i) = False
            End If
            If ChkMele(12).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(13, i) = True
            Else
                BaseBool(13, i) = False
            End If
            If ChkMele(13).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(9, i) = True
            Else
                BaseBool(9, i) = False
            End If
            ' From here, ChkMissile(0) to ChkMissile(2) fill rows 14 to 16 and ChkGear(0) to
            ' ChkGear(7) fill rows 17 to 24.
            If ChkMissile(0).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(14, i) = True
            Else
                BaseBool(14, i) = False
            End If
            If ChkMissile(1).Checked = True And RWSocket(i) <= 6 Then
                BaseBool(15, i) = True
            Else
                BaseBool(15, i) = False
            End If
            If ChkMissile(2).Checked = True And RWSocket(i) <= 5 Then
                BaseBool(16, i) = True
            Else
                BaseBool(16, i) = False
            End If
            If ChkGear(0).Checked = True And RWSocket(i) <= 4 Then
                BaseBool(17, i) = True
            Else
                BaseBool(17, i) = False
            End If
            If ChkGear(1).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(18, i) = True
            Else
                BaseBool(18, i) = False
            End If
            If ChkGear(2).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(19, i) = True
            Else
                BaseBool(19, i) = False
            End If
            If ChkGear(3).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(20, i) = True
            Else
                BaseBool(20, i) = False
            End If
            If ChkGear(4).Checked = True And RWSocket(i) <= 3 Then
                BaseBool(21, i) = True
            Else
                BaseBool(21, i) = False
            End If
            If ChkGear(5).Checked = True And RWSocket(i) <= 4 Then
                BaseBool(22, i) = True
            Else
                BaseBool(22, i) = False
            End If
            If ChkGear(6).Checked = True And RWSocket(i) <= 4 Then
                BaseBool(23, i) = True
            Else
                BaseBool(23, i) = False
            End If
            If ChkGear(7).Checked = True And RWSocket(i) <= 2 Then
                BaseBool(24, i) = True
            Else
                BaseBool(24, i) = False
            End If
        Next i

        ' JBaseBool is declared once for the whole call, so each slot is set for the current
        ' record only when its code hits a case. Codes 0 to 31 all do.
        For i = 0 To MaxRecord - 1
            For j = 0 To 4
                ' Codes 1 to 25 read the single row code - 1; code 0 marks an empty slot and never
                ' matches.
                Select Case RWBase(j, i)
                    Case 0
                        JBaseBool(j) = False
                    Case 1
                        If BaseBool(0, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 2
                        If BaseBool(1, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 3
                        If BaseBool(2, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 4
                        If BaseBool(3, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 5
                        If BaseBool(4, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 6
                        If BaseBool(5, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 7
                        If BaseBool(6, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 8
                        If BaseBool(7, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 9
                        If BaseBool(8, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 10
                        If BaseBool(9, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 11
                        If BaseBool(10, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 12
                        If BaseBool(11, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 13
                        If BaseBool(12, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 14
                        If BaseBool(13, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 15
                        If BaseBool(14, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 16
                        If BaseBool(15, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 17
                        If BaseBool(16, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 18
                        If BaseBool(17, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 19
                        If BaseBool(18, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 20
                        If BaseBool(19, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 21
                        If BaseBool(20, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 22
                        If BaseBool(21, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 23
                        If BaseBool(22, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 24
                        If BaseBool(23, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    Case 25
                        If BaseBool(24, i) = True Then JBaseBool(j) = True Else JBaseBool(j) = False
                    ' Code 26 passes if any of rows 0 to 16 passed, that is, any ChkMele or
                    ' ChkMissile box within its socket limit.
                    Case 26
                        JBaseBool(j) = BaseBool(0, i) Or BaseBool(1, i) Or BaseBool(2, i) Or BaseBool(3, i) _
                        Or BaseBool(4, i) Or BaseBool(5, i) Or BaseBool(6, i) Or BaseBool(7, i) _
                        Or BaseBool(8, i) Or BaseBool(9, i) Or BaseBool(10, i) Or BaseBool(11, i) _
                        Or BaseBool(12, i) Or BaseBool(13, i) Or BaseBool(14, i) Or BaseBool(15, i) _
                        Or BaseBool(16, i)
                    ' Code 27 covers the ChkMele rows only and leaves out row 9, so ChkMele(13)
                    ' does not count for it.
                    Case 27
                        JBaseBool(j) = BaseBool(0, i) Or BaseBool(1, i) Or BaseBool(2, i) Or BaseBool(3, i) _
                        Or BaseBool(4, i) Or BaseBool(5, i) Or BaseBool(6, i) Or BaseBool(7, i) _
                        Or BaseBool(8, i) Or BaseBool(10, i) Or BaseBool(11, i) Or BaseBool(12, i) _
                        Or BaseBool(13, i)
                    ' Code 28 covers rows 2 to 4 (ChkMele(2) to ChkMele(4)), 29 the three
                    ' ChkMissile rows, 30 rows 18 to 21 (ChkGear(1) to ChkGear(4)), and 31 rows 22
                    ' to 24 (ChkGear(5) to ChkGear(7)).
                    Case 28
                        JBaseBool(j) = BaseBool(2, i) Or BaseBool(3, i) Or BaseBool(4, i)
                    Case 29
                        JBaseBool(j) = BaseBool(14, i) Or BaseBool(15, i) Or BaseBool(16, i)
                    Case 30
                        JBaseBool(j) = BaseBool(18, i) Or BaseBool(19, i) Or BaseBool(20, i) Or BaseBool(21, i)
                    Case 31
                        JBaseBool(j) = BaseBool(22, i) Or BaseBool(23, i) Or BaseBool(24, i)
                End Select
            Next j

            ' A record passes when any of its five slots matched. Example: codes (28, 0, 0, 0, 0),
            ' 4 sockets and only ChkMele(3) checked. Row 3 is True since 4 <= 5, code 28 takes it
            ' in, and row 2 becomes True.
            RWChkList(2, i) = JBaseBool(0) Or JBaseBool(1) Or JBaseBool(2) Or JBaseBool(3) Or JBaseBool(4)
        Next i

    End Sub

    ''' <summary>
    ''' Computes filter row 3: a record passes when it satisfies every checked ChkModM box. ModBoolT
    ''' counts the checked boxes, Modbool(c, record) becomes 1 when box c is checked and the record
    ''' meets it, and the two counts are compared at the end.
    ''' </summary>
    Public Sub CheckMod()
        Dim ModBoolT As Integer
        ' Integer flags, one row per ChkModM box, created fresh and zeroed on each call. A row is
        ' set to 1 only when its box is checked, so ModCnt can never exceed ModBoolT.
        Dim Modbool(17, MaxRecord) As Integer
        Dim i As Integer
        Dim ModP(6) As Integer

        ' An empty threshold field counts as 0. Any other text is converted to Integer on
        ' assignment, which raises an exception when the text is not numeric.
        For i = 0 To 6
            If TxtModM(i).Text = "" Then
                ModP(i) = 0
            Else
                ModP(i) = TxtModM(i).Text
            End If
        Next

        ' With no box checked, ModBoolT stays 0, and every record then passes because ModCnt is
        ' also 0.
        ModBoolT = 0

        For i = 0 To 17
            If ChkModM(i).Checked = True Then
                ModBoolT += 1
            End If
        Next

        For i = 0 To MaxRecord - 1
            Dim ModCnt As Integer
            Dim j As Integer
            Dim k As Integer
            ModCnt = 0
            ' Mod code 1 needs both the category in RWMod and a detail entry with sub-code 1 whose
            ' value is at least ModP(0). The detail scan does not depend on j, so it repeats for
            ' each matching slot with the same result.
            If ChkModM(0).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 1 Then
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 1) AndAlso (RWModP(k, 1, i) >= ModP(0)) Then
                                Modbool(0, i) = 1
                            End If
                        Next k
                    End If
                Next j
            Else
                Modbool(0, i) = 0
            End If
            If ChkModM(1).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 2 Then
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 2) AndAlso (RWModP(k, 1, i) >= ModP(1)) Then
                                Modbool(1, i) = 1
                            End If
                        Next k
                    End If
                Next j
            Else
                Modbool(1, i) = 0
            End If
            ' Mod code 3 takes its sub-type from CmbModM(0). With nothing selected (-1), the
            ' category alone passes. Indexes 0 to 4 test sub-codes 31 to 35 against ModP(2), and
            ' each GoTo Modrn3 jumps to the Next j, skipping the sub-code 30 scan below.
            If ChkModM(2).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 3 Then
                        Select Case CmbModM(0).SelectedIndex
                            Case -1
                                Modbool(2, i) = 1
                                GoTo Modrn3
                            Case 0
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 31) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                        Modbool(2, i) = 1
                                    End If
                                Next k
                                GoTo Modrn3
                            Case 1
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 32) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                        Modbool(2, i) = 1
                                    End If
                                Next k
                                GoTo Modrn3
                            Case 2
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 33) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                        Modbool(2, i) = 1
                                    End If
                                Next k
                                GoTo Modrn3
                            Case 3
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 34) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                        Modbool(2, i) = 1
                                    End If
                                Next k
                                GoTo Modrn3
                            Case 4
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 35) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                        Modbool(2, i) = 1
                                    End If
                                Next k
                                GoTo Modrn3
                            ' Index 5 has an empty case, so control leaves the Select and runs the
                            ' scan for sub-code 30. Case Else, index 6 or above, jumps past that
                            ' scan and sets nothing. Index 2, for example, needs an entry with
                            ' sub-code 33 and a value of at least ModP(2).
                            Case 5
                            Case Else
                                GoTo Modrn3
                        End Select
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 30) AndAlso (RWModP(k, 1, i) >= ModP(2)) Then
                                Modbool(2, i) = 1
                            End If
                        Next k
                    End If
Modrn3:
                Next j
            Else
                Modbool(2, i) = 0
            End If
            ' Codes 4, 5 and 6, and later 12, 14, 15, 16 and 17, pass on the category alone, with
            ' no detail entry or threshold.
            If ChkModM(3).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 4 Then
                        Modbool(3, i) = 1
                    End If
                Next j
            Else
                Modbool(3, i) = 0
            End If
            If ChkModM(4).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 5 Then
                        Modbool(4, i) = 1
                    End If
                Next j
            Else
                Modbool(4, i) = 0
            End If
            If ChkModM(5).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 6 Then
                        Modbool(5, i) = 1
                    End If
                Next j
            Else
                Modbool(5, i) = 0
            End If
            ' Code 7 compares detail sub-code 7 with the threshold from TxtModM(3).
            If ChkModM(6).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 7 Then
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 7) AndAlso (RWModP(k, 1, i) >= ModP(3)) Then
                                Modbool(6, i) = 1
                            End If
                        Next k
                    End If
                Next j
            Else
                Modbool(6, i) = 0
            End If
            ' Code 8 follows the code 3 pattern with CmbModM(1) and ModP(4). Indexes 0 to 3 test
            ' sub-codes 81 to 84, index 4 falls through to sub-code 80, and higher indexes set
            ' nothing.
            If ChkModM(7).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 8 Then
                        Select Case CmbModM(1).SelectedIndex
                            Case -1
                                Modbool(7, i) = 1
                                GoTo ModD3
                            Case 0
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 81) AndAlso (RWModP(k, 1, i) >= ModP(4)) Then
                                        Modbool(7, i) = 1
                                    End If
                                Next k
                                GoTo ModD3
                            Case 1
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 82) AndAlso (RWModP(k, 1, i) >= ModP(4)) Then
                                        Modbool(7, i) = 1
                                    End If
                                Next k
                                GoTo ModD3
                            Case 2
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 83) AndAlso (RWModP(k, 1, i) >= ModP(4)) Then
                                        Modbool(7, i) = 1
                                    End If
                                Next k
                                GoTo ModD3
                            Case 3
                                For k = 0 To 9
                                    If (RWModP(k, 0, i) = 84) AndAlso (RWModP(k, 1, i) >= ModP(4)) Then
                                        Modbool(7, i) = 1
                                    End If
                                Next k
                                GoTo ModD3
                            Case 4
                            Case Else
                                GoTo ModD3
                        End Select
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 80) AndAlso (RWModP(k, 1, i) >= ModP(4)) Then
                                Modbool(7, i) = 1
                            End If
                        Next k
                    End If
ModD3:
                Next j
            Else
                Modbool(7, i) = 0
            End If
            ' Code 9 takes its sub-type from CmbModM(4) and checks presence only, with no
            ' threshold. Indexes 0 to 6 look for sub-codes 90 to 96, and index 7 falls through to
            ' 97.
            If ChkModM(8).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 9 Then
                        Select Case CmbModM(4).SelectedIndex
                            Case -1
                                Modbool(8, i) = 1
                                GoTo ModA4
                            Case 0
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 90 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 1
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 91 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 2
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 92 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 3
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 93 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 4
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 94 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 5
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 95 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 6
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 96 Then
                                        Modbool(8, i) = 1
                                    End If
                                Next k
                                GoTo ModA4
                            Case 7
                            Case Else
                                GoTo ModA4
                        End Select
                        For k = 0 To 9
                            If RWModP(k, 0, i) = 97 Then
                                Modbool(8, i) = 1
                            End If
                        Next k
                    End If
ModA4:
                Next j
            Else
                Modbool(8, i) = 0
            End If
            ' Code 10 uses CmbModM(2): indexes 0 to 2 look for sub-codes 101 to 103, and index 3
            ' falls through to 104, again by presence alone.
            If ChkModM(9).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 10 Then
                        Select Case CmbModM(2).SelectedIndex
                            Case -1
                                Modbool(9, i) = 1
                                GoTo ModB4
                            Case 0
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 101 Then
                                        Modbool(9, i) = 1
                                    End If
                                Next k
                                GoTo ModB4
                            Case 1
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 102 Then
                                        Modbool(9, i) = 1
                                    End If
                                Next k
                                GoTo ModB4
                            Case 2
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 103 Then
                                        Modbool(9, i) = 1
                                    End If
                                Next k
                                GoTo ModB4
                            Case 3
                            Case Else
                                GoTo ModB4
                        End Select
                        For k = 0 To 9
                            If RWModP(k, 0, i) = 104 Then
                                Modbool(9, i) = 1
                            End If
                        Next k
                    End If
ModB4:
                Next j
            Else
                Modbool(9, i) = 0
            End If
            ' Code 11 uses CmbModM(3) the same way, with sub-codes 111 to 113, and 114 for index
            ' 3.
            If ChkModM(10).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 11 Then
                        Select Case CmbModM(3).SelectedIndex
                            Case -1
                                Modbool(10, i) = 1
                                GoTo ModC4
                            Case 0
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 111 Then
                                        Modbool(10, i) = 1
                                    End If
                                Next k
                                GoTo ModC4
                            Case 1
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 112 Then
                                        Modbool(10, i) = 1
                                    End If
                                Next k
                                GoTo ModC4
                            Case 2
                                For k = 0 To 9
                                    If RWModP(k, 0, i) = 113 Then
                                        Modbool(10, i) = 1
                                    End If
                                Next k
                                GoTo ModC4
                            Case 3
                            Case Else
                                GoTo ModC4
                        End Select
                        For k = 0 To 9
                            If RWModP(k, 0, i) = 114 Then
                                Modbool(10, i) = 1
                            End If
                        Next k
                    End If
ModC4:
                Next j
            Else
                Modbool(10, i) = 0
            End If
            If ChkModM(11).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 12 Then
                        Modbool(11, i) = 1
                    End If
                Next j
            Else
                Modbool(11, i) = 0
            End If
            ' Code 13 compares detail sub-code 13 with the threshold from TxtModM(5).
            If ChkModM(12).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 13 Then
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 13) AndAlso (RWModP(k, 1, i) >= ModP(5)) Then
                                Modbool(12, i) = 1
                            End If
                        Next k
                    End If
                Next j
            Else
                Modbool(12, i) = 0
            End If
            If ChkModM(13).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 14 Then
                        Modbool(13, i) = 1
                    End If
                Next j
            Else
                Modbool(13, i) = 0
            End If
            If ChkModM(14).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 15 Then
                        Modbool(14, i) = 1
                    End If
                Next j
            Else
                Modbool(14, i) = 0
            End If
            If ChkModM(15).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 16 Then
                        Modbool(15, i) = 1
                    End If
                Next j
            Else
                Modbool(15, i) = 0
            End If
            If ChkModM(16).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 17 Then
                        Modbool(16, i) = 1
                    End If
                Next j
            Else
                Modbool(16, i) = 0
            End If
            ' Code 18 compares detail sub-code 18 with the threshold from TxtModM(6).
            If ChkModM(17).Checked = True Then
                For j = 0 To 9
                    If RWMod(j, i) = 18 Then
                        For k = 0 To 9
                            If (RWModP(k, 0, i) = 18) AndAlso (RWModP(k, 1, i) >= ModP(6)) Then
                                Modbool(17, i) = 1
                            End If
                        Next k
                    End If
                Next j
            Else
                Modbool(17, i) = 0
            End If
            For j = 0 To 17
                If Modbool(j, i) = 1 Then
                    ModCnt += 1
                End If
            Next j
            ' Counting satisfied boxes and comparing with the checked count makes the boxes
            ' combine with And. With two boxes checked, a record meeting both gets 2 = 2 and
            ' passes; one meeting only one gets 1 and fails.
            If ModCnt = ModBoolT Then
                RWChkList(3, i) = True
            Else
                RWChkList(3, i) = False
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Computes filter row 4: a record passes when its body text contains all four TxtModFM
    ''' fragments.
    ''' </summary>
    Public Sub CheckModF()
        Dim Modstring(3) As String
        Dim i As Integer
        For i = 0 To 3
            ' Wrapping each fragment in * lets Like match it anywhere in the body. An empty field
            ' gives **, which matches any text, so that field drops out of the test. Characters
            ' such as ?, # and [ typed in a field keep their Like pattern meaning.
            Modstring(i) = "*" + TxtModFM(i).Text + "*"
        Next
        For i = 0 To MaxRecord - 1
            Dim Bool1, Bool2, Bool3, Bool4 As Boolean
            If RWbody(i) Like Modstring(0) Then
                Bool1 = True
            Else
                Bool1 = False
            End If

            If RWbody(i) Like Modstring(1) Then
                Bool2 = True
            Else
                Bool2 = False
            End If

            If RWbody(i) Like Modstring(2) Then
                Bool3 = True
            Else
                Bool3 = False
            End If

            If RWbody(i) Like Modstring(3) Then
                Bool4 = True
            Else
                Bool4 = False
            End If

            ' All four matches are required, so with every field empty, every record passes.
            If Bool1 = True And Bool2 = True And Bool3 = True And Bool4 = True Then
                RWChkList(4, i) = True
            Else
                RWChkList(4, i) = False
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Computes filter row 5 from the inclusive level bounds in TxtMin and TxtMax; an empty box
    ''' removes that bound. CInt raises an exception on text that is not numeric. For minimum 10, an
    ''' empty maximum and level 12, both tests hold and the row is True.
    ''' </summary>
    Public Sub CheckLvl()

        For i As Integer = 0 To MaxRecord - 1
            Dim TMin As Boolean
            Dim TMax As Boolean
            If TxtMin.Text = "" Then
                TMin = True
            Else
                If RWLvl(i) >= CInt(TxtMin.Text) Then
                    TMin = True
                Else
                    TMin = False
                End If
            End If

            If TxtMax.Text = "" Then
                TMax = True

            Else
                If RWLvl(i) <= CInt(TxtMax.Text) Then
                    TMax = True
                Else
                    TMax = False
                End If
            End If
            RWChkList(5, i) = TMin And TMax
        Next i

    End Sub

    ''' <summary>
    ''' Outlines, on the active TabMain page, the boxes that match record RWIndex, after painting Br
    ''' over the previous outlines. Drawing goes through CreateGraphics, so the controls do not keep
    ''' the marks and a repaint of a control removes them. Page 0 marks rune boxes and page 1 marks
    ''' base boxes. Any other page draws nothing but still resets PaintFlag.
    ''' </summary>
    Public Sub DrawRectangle()
        Dim Pen1 As Pen
        Dim g1 As Graphics
        Dim pos1 As Point
        Select Case TabMain.SelectedIndex
            Case 0
                Pen1 = New Pen(Color.RoyalBlue, 2)
                g1 = RuneGrp.CreateGraphics()
                pos1.X = 10
                pos1.Y = 10
                ' Fills from (10, 10) to 5 px short of the right and bottom edges, wiping old
                ' outlines inside the rune group.
                g1.FillRectangle(Br, pos1.X, pos1.Y, RuneGrp.Width - 15, RuneGrp.Height - 15)

                ' Outlines are drawn only while a record's body is shown, and RWIndex must then be
                ' a valid record. After AddListView, which empties the text, this pass only
                ' erases.
                If RbodyTxtBox.Text <> "" Then
                    For i As Integer = 0 To 5
                        ' Up to six rune slots are drawn, stopping at the first 0. A code outside
                        ' 0 to 33 matches no case and draws nothing.
                        Select Case RWRune(i, RWIndex)
                            Case 0
                                Exit For
                            ' Runes sit in three columns of 11 boxes. Codes 1 to 11 share the
                            ' column of Chkrune(0), codes 12 to 22 that of Chkrune(11), and codes
                            ' 23 to 33 that of Chkrune(23). Each outline stands at the height of
                            ' its own box, Chkrune(code - 1).
                            Case 1 To 11
                                pos1.X = Chkrune(0).Left - 3
                                pos1.Y = Chkrune(RWRune(i, RWIndex) - 1).Top - 1
                                g1.DrawRectangle(Pen1, pos1.X, pos1.Y, Chkrune(0).Width + 4, Chkrune(0).Height + 2)
                            Case 12 To 22
                                pos1.X = Chkrune(11).Left - 3
                                pos1.Y = Chkrune(RWRune(i, RWIndex) - 1).Top - 1
                                g1.DrawRectangle(Pen1, pos1.X, pos1.Y, Chkrune(11).Width + 4, Chkrune(11).Height + 2)
                            Case 23 To 33
                                pos1.X = Chkrune(23).Left - 3
                                pos1.Y = Chkrune(RWRune(i, RWIndex) - 1).Top - 1
                                g1.DrawRectangle(Pen1, pos1.X, pos1.Y, Chkrune(23).Width + 4, Chkrune(23).Height + 2)
                        End Select
                    Next i
                End If

                ' The Graphics object and pen are disposed at the end of the branch that created
                ' them.
                g1.Dispose()
                Pen1.Dispose()
            Case 1
                Pen1 = New Pen(Color.IndianRed, 2)
                Dim g2 As Graphics = MeleGrp.CreateGraphics()
                Dim g3 As Graphics = MissileGrp.CreateGraphics()
                Dim g4 As Graphics = ArmorGrp.CreateGraphics()

                Dim gT As Graphics = BaseTab.CreateGraphics()

                ' Each group is wiped through its own Graphics object, because its boxes are drawn
                ' on that container's surface.
                g2.FillRectangle(Br, 10, 10, MeleGrp.Width - 15, MeleGrp.Height - 15)
                g3.FillRectangle(Br, 10, 10, MissileGrp.Width - 15, MissileGrp.Height - 15)
                g4.FillRectangle(Br, 10, 10, ArmorGrp.Width - 15, ArmorGrp.Height - 15)
                ' ChkMele(13) sits on BaseTab rather than in a group box, so its area is wiped
                ' separately. With a 2 px pen, the outline covers Left - 4 to Left + Width + 2.
                ' This fill spans exactly that range, and the same holds vertically.
                gT.FillRectangle(Br, ChkMele(13).Left - 4, ChkMele(13).Top - 2, ChkMele(13).Width + 6, ChkMele(13).Height + 4)

                ' Up to five base slots are read, stopping at the first 0.
                If RbodyTxtBox.Text <> "" Then
                    For i As Integer = 0 To 4
                        ' Base codes map to boxes as in BaseCheck: 1 to 9 to ChkMele(0) to
                        ' ChkMele(8), 10 to ChkMele(13) on BaseTab, 11 to 14 to ChkMele(9) to
                        ' ChkMele(12), 15 to 17 to ChkMissile, and 18 to 25 to ChkGear.
                        Select Case RWBase(i, RWIndex)
                            Case 0
                                Exit For
                            Case 1
                                pos1.X = ChkMele(0).Left - 3
                                pos1.Y = ChkMele(0).Top - 1
                                g2.DrawRectangle(Pen1, pos1.X, pos1.Y, ChkMele(0).Width + 4, ChkMele(0).Height + 2)
                            Case 2
                                g2.DrawRectangle(Pen1, ChkMele(1).Left - 3, ChkMele(1).Top - 1, ChkMele(1).Width + 4, ChkMele(1).Height + 2)
                            Case 3
                                g2.DrawRectangle(Pen1, ChkMele(2).Left - 3, ChkMele(2).Top - 1, ChkMele(2).Width + 4, ChkMele(2).Height + 2)
                            Case 4
                                g2.DrawRectangle(Pen1, ChkMele(3).Left - 3, ChkMele(3).Top - 1, ChkMele(3).Width + 4, ChkMele(3).Height + 2)
                            Case 5
                                g2.DrawRectangle(Pen1, ChkMele(4).Left - 3, ChkMele(4).Top - 1, ChkMele(4).Width + 4, ChkMele(4).Height + 2)
                            Case 6
                                g2.DrawRectangle(Pen1, ChkMele(5).Left - 3, ChkMele(5).Top - 1, ChkMele(5).Width + 4, ChkMele(5).Height + 2)
                            Case 7
                                g2.DrawRectangle(Pen1, ChkMele(6).Left - 3, ChkMele(6).Top - 1, ChkMele(6).Width + 4, ChkMele(6).Height + 2)
                            Case 8
                                g2.DrawRectangle(Pen1, ChkMele(7).Left - 3, ChkMele(7).Top - 1, ChkMele(7).Width + 4, ChkMele(7).Height + 2)
                            Case 9
                                g2.DrawRectangle(Pen1, ChkMele(8).Left - 3, ChkMele(8).Top - 1, ChkMele(8).Width + 4, ChkMele(8).Height + 2)
                            Case 10
                                gT.DrawRectangle(Pen1, ChkMele(13).Left - 3, ChkMele(13).Top - 1, ChkMele(13).Width + 4, ChkMele(13).Height + 2)
                            Case 11
                                g2.DrawRectangle(Pen1, ChkMele(9).Left - 3, ChkMele(9).Top - 1, ChkMele(9).Width + 4, ChkMele(9).Height + 2)
                            Case 12
                                g2.DrawRectangle(Pen1, ChkMele(10).Left - 3, ChkMele(10).Top - 1, ChkMele(10).Width + 4, ChkMele(10).Height + 2)
                            Case 13
                                g2.DrawRectangle(Pen1, ChkMele(11).Left - 3, ChkMele(11).Top - 1, ChkMele(11).Width + 4, ChkMele(11).Height + 2)
                            Case 14
                                g2.DrawRectangle(Pen1, ChkMele(12).Left - 3, ChkMele(12).Top - 1, ChkMele(12).Width + 4, ChkMele(12).Height + 2)
                            Case 15
                                g3.DrawRectangle(Pen1, ChkMissile(0).Left - 3, ChkMissile(0).Top - 1, ChkMissile(0).Width + 4, ChkMissile(0).Height + 2)
                            Case 16
                                g3.DrawRectangle(Pen1, ChkMissile(1).Left - 3, ChkMissile(1).Top - 1, ChkMissile(1).Width + 4, ChkMissile(1).Height + 2)
                            Case 17
                                g3.DrawRectangle(Pen1, ChkMissile(2).Left - 3, ChkMissile(2).Top - 1, ChkMissile(2).Width + 4, ChkMissile(2).Height + 2)
                            Case 18
                                g4.DrawRectangle(Pen1, ChkGear(0).Left - 3, ChkGear(0).Top - 1, ChkGear(0).Width + 4, ChkGear(0).Height + 2)
                            Case 19
                                g4.DrawRectangle(Pen1, ChkGear(1).Left - 3, ChkGear(1).Top - 1, ChkGear(1).Width + 4, ChkGear(1).Height + 2)
                            Case 20
                                g4.DrawRectangle(Pen1, ChkGear(2).Left - 3, ChkGear(2).Top - 1, ChkGear(2).Width + 4, ChkGear(2).Height + 2)
                            Case 21
                                g4.DrawRectangle(Pen1, ChkGear(3).Left - 3, ChkGear(3).Top - 1, ChkGear(3).Width + 4, ChkGear(3).Height + 2)
                            Case 22
                                g4.DrawRectangle(Pen1, ChkGear(4).Left - 3, ChkGear(4).Top - 1, ChkGear(4).Width + 4, ChkGear(4).Height + 2)

                            Case 23
                                g4.DrawRectangle(Pen1, ChkGear(5).Left - 3, ChkGear(5).Top - 1, ChkGear(5).Width + 4, ChkGear(5).Height + 2)

                            Case 24
                                g4.DrawRectangle(Pen1, ChkGear(6).Left - 3, ChkGear(6).Top - 1, ChkGear(6).Width + 4, ChkGear(6).Height + 2)
                            Case 25
                                g4.DrawRectangle(Pen1, ChkGear(7).Left - 3, ChkGear(7).Top - 1, ChkGear(7).Width + 4, ChkGear(7).Height + 2)
                            ' Group code 26 outlines exactly the ChkMele and ChkMissile boxes
                            ' whose socket limit in BaseCheck admits the record's socket count.
                            ' With 4 or 5 sockets that means ChkMele(0), (1), (3) to (5) and (9)
                            ' to (12), plus all three missile boxes, because the other boxes allow
                            ' at most 2 or 3 sockets. Socket counts outside 2 to 6 outline
                            ' nothing.
                            Case 26
                                Select Case RWSocket(RWIndex)
                                    Case 2
                                        For j As Integer = 0 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j

                                        For j As Integer = 0 To 2
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j
                                        ' ChkMele(13), limit 3, is outlined on BaseTab only for 2
                                        ' or 3 sockets.
                                        gT.DrawRectangle(Pen1, ChkMele(13).Left - 3, ChkMele(13).Top - 1, ChkMele(13).Width + 4, ChkMele(13).Height + 2)

                                    Case 3
                                        For j As Integer = 0 To 6
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 8 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j

                                        gT.DrawRectangle(Pen1, ChkMele(13).Left - 3, ChkMele(13).Top - 1, ChkMele(13).Width + 4, ChkMele(13).Height + 2)

                                        For j As Integer = 0 To 2
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j

                                    Case 4, 5
                                        For j As Integer = 0 To 1
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 3 To 5
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 9 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j

                                        For j As Integer = 0 To 2
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j
                                    ' With 6 sockets, only the boxes with limit 6 remain:
                                    ' ChkMele(0), (1), (4) and (9) to (12), and ChkMissile(0) and
                                    ' (1).
                                    Case 6
                                        For j As Integer = 0 To 1
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        g2.DrawRectangle(Pen1, ChkMele(4).Left - 3, ChkMele(4).Top - 1, ChkMele(4).Width + 4, ChkMele(4).Height + 2)
                                        For j As Integer = 9 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 0 To 1
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j

                                End Select
                            ' Code 27 follows the same socket cases but stays within the group-box
                            ' ChkMele boxes, leaving out ChkMele(13) and the missile group, as in
                            ' BaseCheck.
                            Case 27
                                Select Case RWSocket(RWIndex)
                                    Case 2
                                        For j As Integer = 0 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                    Case 3
                                        For j As Integer = 0 To 6
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 8 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                    Case 4, 5
                                        For j As Integer = 0 To 1
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 3 To 5
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        For j As Integer = 9 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                    Case 6
                                        For j As Integer = 0 To 1
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                        g2.DrawRectangle(Pen1, ChkMele(4).Left - 3, ChkMele(4).Top - 1, ChkMele(4).Width + 4, ChkMele(4).Height + 2)
                                        For j As Integer = 9 To 12
                                            g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                        Next j
                                End Select
                            ' Code 28 outlines ChkMele(2) to ChkMele(4) regardless of socket
                            ' count.
                            Case 28
                                For j As Integer = 2 To 4
                                    g2.DrawRectangle(Pen1, ChkMele(j).Left - 3, ChkMele(j).Top - 1, ChkMele(j).Width + 4, ChkMele(j).Height + 2)
                                Next j
                            ' ChkMissile(2) allows at most 5 sockets, so at 6 sockets only the
                            ' first two missile boxes are outlined.
                            Case 29
                                Select Case RWSocket(RWIndex)
                                    Case 2, 3, 4, 5
                                        For j As Integer = 0 To 2
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j
                                    Case 6
                                        For j As Integer = 0 To 1
                                            g3.DrawRectangle(Pen1, ChkMissile(j).Left - 3, ChkMissile(j).Top - 1, ChkMissile(j).Width + 4, ChkMissile(j).Height + 2)
                                        Next j
                                End Select
                            ' Code 30 outlines ChkGear(1) to ChkGear(4) regardless of socket
                            ' count.
                            Case 30
                                For j As Integer = 1 To 4
                                    g4.DrawRectangle(Pen1, ChkGear(j).Left - 3, ChkGear(j).Top - 1, ChkGear(j).Width + 4, ChkGear(j).Height + 2)
                                Next j
                            ' ChkGear(7) allows at most 2 sockets and ChkGear(5) and (6) at most
                            ' 4. So 2 sockets outline all three boxes, 3 or 4 sockets outline two,
                            ' and other counts outline none.
                            Case 31
                                Select Case RWSocket(RWIndex)
                                    Case 2
                                        For j As Integer = 5 To 7
                                            g4.DrawRectangle(Pen1, ChkGear(j).Left - 3, ChkGear(j).Top - 1, ChkGear(j).Width + 4, ChkGear(j).Height + 2)
                                        Next j
                                    Case 3, 4
                                        For j As Integer = 5 To 6
                                            g4.DrawRectangle(Pen1, ChkGear(j).Left - 3, ChkGear(j).Top - 1, ChkGear(j).Width + 4, ChkGear(j).Height + 2)
                                        Next j
                                End Select
                        End Select
                    Next i
                End If

                ' All four Graphics objects and the pen are disposed, including gT when no outline
                ' was drawn on BaseTab.
                g2.Dispose()
                g3.Dispose()
                g4.Dispose()
                gT.Dispose()
                Pen1.Dispose()
        End Select

        ' Reset after every pass, whichever page was active.
        PaintFlag = 0

    End Sub

End Module
