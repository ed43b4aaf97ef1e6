' Loads the startup settings and sets up the first group of search-filter handlers for a form that
' lists records from a fixed-length data file. MainForm_Load reads the XML settings and fills the
' control arrays that the other handlers index into. It then parses every record into parallel
' arrays keyed by record index and builds the list. Each filter handler writes one or two rows of
' RWChkList, a grid of flags by filter row and record, and then calls AddListView to rebuild the
' list. Row 0 is set by the rune filter, row 1 by socket count, row 2 by base type, and rows 3 and
' 4 are reset by the mod switch.
Imports System.IO
Imports System.Xml.Serialization
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RWChkList can only be sized once RecordNum is known from the data file, so it is built after
    ''' the record loop. CheckVer and AddListView run last, after every array they may read has been
    ''' filled.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As New XmlSerializer(GetType(SaveObject))
        ' The settings file is opened with FileMode.Open, so a missing file raises an exception
        ' here and the rest of the load does not run.
        Using file As New FileStream(Application.StartupPath + "\data\app.conf", FileMode.Open)
            AppConf = CType(reader.Deserialize(file), SaveObject)
        End Using
        Dim str() As String
        ' The font setting is a comma-separated list of Key=Value parts, and each value is
        ' whatever follows the first equals sign. For example, "Name=Arial, Size=9" splits into
        ' "Name=Arial" (length 10, equals at position 5, keeping the right 5 characters "Arial")
        ' and " Size=9" (length 7, equals at 6, keeping "9"). Only the first two parts are read.
        str = Split(AppConf.myFont, ",")
        Dim myName = Strings.Right(str(0), str(0).Length - InStr(str(0), "="))
        Dim mySize = Strings.Right(str(1), str(1).Length - InStr(str(1), "="))
        ' The size is still text at this point and is converted to the numeric font size when it
        ' is passed to the Font constructor.
        myFont = New Font(myName, mySize)
        RTxtModBody.Font = myFont
        FrmSeting.LstLang.SelectedItem = AppConf.Lang
        ' Each entry in AppConf.Pacth is an item index in the settings form's checked list, not a
        ' flag, so only the listed indices get checked.
        For k As Integer = 0 To AppConf.Pacth.Length - 1
            FrmSeting.ClstPacth.SetItemChecked(AppConf.Pacth(k), True)
        Next
        ' The same comparer instance is kept in listViewItemSorter so the filter handlers can
        ' switch its SortEnable flag before each rebuild.
        AddHandler ListView1.ColumnClick, AddressOf ListView1_ColumnClick
        listViewItemSorter = New ListViewItemComparer
        ListView1.ListViewItemSorter = listViewItemSorter

        _tabPageManager = New TabPageManager(TaBody)
        _tabPageManager.ChangeTabPageVisible(1, False)


        ' These control arrays let handlers loop by index. Chkrune(i) holds ChkRune(i+1) for i
        ' from 0 to 32, which CmbRune_SelectedIndexChanged relies on when it checks the first
        ' SelectedIndex+1 boxes.
        Chkrune(0) = ChkRune1
        Chkrune(1) = ChkRune2
        Chkrune(2) = ChkRune3
        Chkrune(3) = ChkRune4
        Chkrune(4) = ChkRune5
        Chkrune(5) = ChkRune6
        Chkrune(6) = ChkRune7
        Chkrune(7) = ChkRune8
        Chkrune(8) = ChkRune9
        Chkrune(9) = ChkRune10
        Chkrune(10) = ChkRune11
        Chkrune(11) = ChkRune12
        Chkrune(12) = ChkRune13
        Chkrune(13) = ChkRune14
        Chkrune(14) = ChkRune15
        Chkrune(15) = ChkRune16
        Chkrune(16) = ChkRune17
        Chkrune(17) = ChkRune18
        Chkrune(18) = ChkRune19
        Chkrune(19) = ChkRune20
        Chkrune(20) = ChkRune21
        Chkrune(21) = ChkRune22
        Chkrune(22) = ChkRune23
        Chkrune(23) = ChkRune24
        Chkrune(24) = ChkRune25
        Chkrune(25) = ChkRune26
        Chkrune(26) = ChkRune27
        Chkrune(27) = ChkRune28
        Chkrune(28) = ChkRune29
        Chkrune(29) = ChkRune30
        Chkrune(30) = ChkRune31
        Chkrune(31) = ChkRune32
        Chkrune(32) = ChkRune33
        ' RdoSocket is offset by two, so index 0 is the 2-socket button and index 4 is the
        ' 6-socket button.
        RdoSocket(0) = RdoSocketNum2
        RdoSocket(1) = RdoSocketNum3
        RdoSocket(2) = RdoSocketNum4
        RdoSocket(3) = RdoSocketNum5
        RdoSocket(4) = RdoSocketNum6
        ChkMele(0) = ChkAxe
        ChkMele(1) = ChkSword
        ChkMele(2) = ChkClub
        ChkMele(3) = ChkMace
        ChkMele(4) = ChkHammer
        ChkMele(5) = ChkScepter
        ChkMele(6) = ChkDagger
        ChkMele(7) = ChkWand
        ChkMele(8) = ChkAsnClow
        ChkMele(9) = ChkPolearm
        ChkMele(10) = ChkSpear
        ChkMele(11) = ChkStaf
        ChkMele(12) = ChkAmaSpear
        ChkMele(13) = ChkSorOrb
        ChkMissile(0) = ChkBow
        ChkMissile(1) = ChkCrsbow
        ChkMissile(2) = ChkAmaBow
        ChkGear(0) = ChkArmor
        ChkGear(1) = ChkHelm
        ChkGear(2) = ChkSirclet
        ChkGear(3) = ChkBrbHelm
        ChkGear(4) = ChkDruHelm
        ChkGear(5) = ChkShield
        ChkGear(6) = ChkPalShield
        ChkGear(7) = ChkNecShield
        ChkModM(0) = ChkModEDam
        ChkModM(1) = ChkModIas
        ChkModM(2) = ChkModEleDam
        ChkModM(3) = ChkModLs
        ChkModM(4) = ChkModCs
        ChkModM(5) = ChkModCb
        ChkModM(6) = ChkModEDef
        ChkModM(7) = ChkModResi
        ChkModM(8) = ChkModSkill
        ChkModM(9) = ChkModEResi
        ChkModM(10) = ChkModEleDamUp
        ChkModM(11) = ChkMod0Skill
        ChkModM(12) = ChkModFcr
        ChkModM(13) = ChkModZod
        ChkModM(14) = ChkModEAura
        ChkModM(15) = ChkModSkillC
        ChkModM(16) = ChkModWA
        ChkModM(17) = ChkModMf
        CmbModM(0) = CmbModEleDam
        CmbModM(1) = CmbModResi
        CmbModM(2) = CmbModEResi
        CmbModM(3) = CmbModEleDamUp
        CmbModM(4) = CmbModClass
        TxtModM(0) = TxtModEDam
        TxtModM(1) = TxtModIas
        TxtModM(2) = TxtModEleDam
        TxtModM(3) = TxtModEDef
        TxtModM(4) = TxtModResi
        TxtModM(5) = TxtModFcr
        TxtModM(6) = TxtModMf
        TxtModFM(0) = TxtModFree1
        TxtModFM(1) = TxtModFree2
        TxtModFM(2) = TxtModFree3
        TxtModFM(3) = TxtModFree4
        ' Copies designer controls into fields so that code elsewhere in the class can reach them
        ' under these names.
        LstView = ListView1
        RbodyTxtBox = RTxtModBody
        ImgLst1 = ImageList1
        TxtCmnt = TxtRWCmnt
        TxtMin = TxtModLvlMin
        TxtMax = TxtModLvlMax
        TabMain = TabControl1
        TabBdy = TaBody
        RuneGrp = GrpRune
        MeleGrp = GrpMele
        MissileGrp = GrpMissile
        ArmorGrp = GrpArmor
        BaseTab = TabPage2
        Br = DrawBrush
        Dim iFileHandle As Integer

        ' The property file is opened in random mode with fixed-size records of RecordLength
        ' bytes, and records are read by 1-based record number.
        iFileHandle = FreeFile()
        FileOpen(iFileHandle, Application.StartupPath + "\data\RWProperty.dat", OpenMode.Random, OpenAccess.Read, , RecordLength)
        ' The record count is the file length divided by the record length; for example, 300 bytes
        ' with 100-byte records gives 3. Every RW array below is sized to that count on its last
        ' dimension.
        RecordNum = LOF(iFileHandle) / RecordLength
        MaxRecord = RecordNum
        Dim b(0 To RecordNum - 1) As RWDB
        ReDim RWName(0 To RecordNum - 1)
        ReDim RWRune(5, 0 To RecordNum - 1)
        ReDim RWSocket(0 To RecordNum - 1)
        ReDim RWBase(4, 0 To RecordNum - 1)
        ReDim RWMod(9, 0 To RecordNum - 1)
        ReDim RWModP(9, 1, 0 To RecordNum - 1)
        ReDim RWver(0 To RecordNum - 1)
        ReDim RWLvl(0 To RecordNum - 1)

        Dim i, j As Integer
        Dim TmpRune() As String
        Dim TmpRuneT() As Integer
        Dim TmpBase() As String
        Dim TmpBaseT() As Integer
        Dim TmpMods() As String
        Dim TmpModsT() As Integer
        Dim TmpModP() As String
        Dim TmpModPT() As String
        ' Record numbers run from 1 to RecordNum while the arrays are 0-based, hence the i - 1
        ' throughout.
        For i = 1 To RecordNum

            FileGet(iFileHandle, b(i - 1), i)
            RWName(i - 1) = RTrim(b(i - 1).RWNames)

            ' Runes are a comma list of integers packed into a fixed six-slot column: "1,5,9"
            ' gives slots 1, 5, 9, 0, 0, 0, and a list longer than six keeps only its first six.
            ' The field is converted without an empty check, so each record needs at least one
            ' number here.
            TmpRune = Split(RTrim(b(i - 1).RWRunes), ",")
            ReDim TmpRuneT(UBound(TmpRune))
            For j = 0 To UBound(TmpRune)
                TmpRuneT(j) = CInt(TmpRune(j))

            Next j
            If UBound(TmpRune) < 5 Then
                For j = 0 To UBound(TmpRuneT)
                    RWRune(j, i - 1) = TmpRuneT(j)
                Next
                For j = UBound(TmpRuneT) + 1 To 5
                    RWRune(j, i - 1) = 0
                Next
            Else
                For j = 0 To 5
                    RWRune(j, i - 1) = TmpRuneT(j)
                Next
            End If
            TmpRune = Nothing
            TmpRuneT = Nothing

            RWSocket(i - 1) = CInt(b(i - 1).RWSockets)

            ' Bases follow the same padding pattern as runes, but with five slots (0 to 4) and the
            ' same need for at least one number.
            TmpBase = Split(RTrim(b(i - 1).RWBases), ",")
            ReDim TmpBaseT(UBound(TmpBase))
            For j = 0 To UBound(TmpBase)
                TmpBaseT(j) = CInt(TmpBase(j))
            Next j
            If UBound(TmpBase) < 4 Then
                For j = 0 To UBound(TmpBaseT)
                    RWBase(j, i - 1) = TmpBaseT(j)
                Next
                For j = UBound(TmpBaseT) + 1 To 4
                    RWBase(j, i - 1) = 0
                Next
            Else
                For j = 0 To 4
                    RWBase(j, i - 1) = TmpBaseT(j)
                Next
            End If
            TmpBase = Nothing
            TmpBaseT = Nothing

            ' Unlike runes and bases, mods are tested for an empty field, because Split of an
            ' empty string returns one empty element that CInt cannot convert. An empty field
            ' gives ten zero slots.
            TmpMods = Split(RTrim(b(i - 1).RWMods), ",")
            If StrComp(RTrim(b(i - 1).RWMods), "") <> 0 Then
                ReDim TmpModsT(UBound(TmpMods))
                For j = 0 To UBound(TmpMods)
                    TmpModsT(j) = CInt(TmpMods(j))
                Next j
                If UBound(TmpModsT) < 9 Then
                    For j = 0 To UBound(TmpModsT)
                        RWMod(j, i - 1) = TmpModsT(j)
                    Next
                    For j = UBound(TmpModsT) + 1 To 9
                        RWMod(j, i - 1) = 0
                    Next
                Else
                    For j = 0 To 9
                        RWMod(j, i - 1) = TmpModsT(j)
                    Next
                End If
            ElseIf StrComp(RTrim(b(i - 1).RWMods), "") = 0 Then
                For j = 0 To 9
                    RWMod(j, i - 1) = 0
                Next
            End If
            TmpModsT = Nothing
            TmpMods = Nothing

            ' Mod parameters are comma-separated pairs joined by a backslash. For example,
            ' "3\10,7\25" stores (3,10) in slot 0 and (7,25) in slot 1, and slots 2 to 9 are
            ' zeroed.
            TmpModP = Split(RTrim(b(i - 1).RWModPs), ",")
            If StrComp(RTrim(b(i - 1).RWModPs), "") <> 0 Then
                For j = 0 To UBound(TmpModP)
                    TmpModPT = Split(TmpModP(j), "\")
                    RWModP(j, 0, i - 1) = CInt(TmpModPT(0))
                    RWModP(j, 1, i - 1) = CInt(TmpModPT(1))
                Next j
                For j = UBound(TmpModP) + 1 To 9
                    RWModP(j, 0, i - 1) = 0
                    RWModP(j, 1, i - 1) = 0
                Next j
            Else
                For j = 0 To 9
                    RWModP(j, 0, i - 1) = 0
                    RWModP(j, 1, i - 1) = 0
                Next j

            End If
            TmpModP = Nothing
            TmpModPT = Nothing

            ' The numeric version code becomes the label stored in RWver. Codes outside 1 to 5
            ' leave the entry unset.
            Select Case b(i - 1).RWVers
                Case 1
                    RWver(i - 1) = "1.09"
                Case 2
                    RWver(i - 1) = "1.10"
                Case 3
                    RWver(i - 1) = "1.10RealmOnly"
                Case 4
                    RWver(i - 1) = "1.10LadderOnly"
                Case 5
                    RWver(i - 1) = "1.11"
            End Select

            RWLvl(i - 1) = CInt(b(i - 1).RWLvls)
        Next i
        FileClose(iFileHandle)
        b = Nothing
        LoadData()
        ' Rows 0 to 5 start True for every record, so each record passes those rows before any
        ' filter is used. Row 6 is not set here.
        ReDim RWChkList(0 To 6, 0 To RecordNum - 1)

        For j = 0 To RecordNum - 1
            For i = 0 To 5
                RWChkList(i, j) = True
            Next i
        Next j
        FileClose(iFileHandle)
        CheckVer()
        AddListView()
    End Sub

    ''' <summary>
    ''' Selecting index n checks the first n+1 rune boxes; for example, index 2 checks ChkRune1 to
    ''' ChkRune3. It then recomputes row 0 for every record by passing RuneCheck that record's six
    ''' rune slots.
    ''' </summary>
    Private Sub CmbRune_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRune.SelectedIndexChanged
        Dim i, j As Integer
        ' intRune is reused across records, and all six slots, including the zero padding, are
        ' overwritten on each pass.
        Dim intRune(5) As Integer
        For i = 0 To 32
            Chkrune(i).Checked = False
        Next i
        For i = 0 To CmbRune.SelectedIndex
            Chkrune(i).Checked = True

        Next i
        For j = 0 To MaxRecord - 1
            For i = 0 To 5
                intRune(i) = RWRune(i, j)
            Next i
            RWChkList(0, j) = RuneCheck(intRune)
        Next j

        listViewItemSorter.SortEnable = False
        AddListView()
    End Sub

    Private Sub ChkRuneMain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRuneMain.CheckedChanged
        Dim i As Integer
        ' Turning the rune filter on clears row 0 for every record and selects the first check
        ' mode. No record passes that row until a rune count is picked in CmbRune.
        If ChkRuneMain.Checked Then
            CmbRune.Enabled = True
            GrpRune.Enabled = True
            LblRune.Enabled = True
            GrpRuneCkmode.Enabled = True
            RdoRuneCkmode1.Checked = True
            For i = 0 To MaxRecord - 1

                RWChkList(0, i) = False

            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        End If

        If ChkRuneMain.Checked = False Then
            CmbRune.Enabled = False
            ' Setting SelectedIndex to -1 can raise CmbRune_SelectedIndexChanged, which recomputes
            ' row 0. The loop below runs afterwards and sets row 0 back to True for all records.
            CmbRune.SelectedIndex = -1
            GrpRune.Enabled = False
            LblRune.Enabled = False
            GrpRuneCkmode.Enabled = False
            RdoRuneCkmode1.Checked = False
            RdoRuneCkmode2.Checked = False
            For i = 0 To 32
                Chkrune(i).Checked = False
            Next i
            For i = 0 To MaxRecord - 1

                RWChkList(0, i) = True

            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    Private Sub ChkBaseMain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBaseMain.CheckedChanged
        Dim i As Integer
        ' The socket radio buttons stay disabled here because only ChkSocketNum enables them, so
        ' base filtering can be on without a socket count.
        If ChkBaseMain.Checked = True Then
            GrpSocketNum.Enabled = True
            For i = 0 To 4
                RdoSocket(i).Enabled = False
            Next i
            GrpMele.Enabled = True
            ChkSorOrb.Enabled = True
            GrpMissile.Enabled = True
            GrpArmor.Enabled = True
            For i = 0 To MaxRecord - 1

                ' Only row 2 is cleared here; row 1, the socket row, is left to ChkSocketNum.
                RWChkList(2, i) = False

            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
        If ChkBaseMain.Checked = False Then
            GrpSocketNum.Enabled = False
            GrpMele.Enabled = False
            ChkSorOrb.Enabled = False
            GrpMissile.Enabled = False
            GrpArmor.Enabled = False
            For i = 0 To 13
                ChkMele(i).Checked = False
            Next i
            ' Unchecking ChkSocketNum raises its own handler, which resets row 1 and rebuilds the
            ' list once. Rows 1 and 2 are then reset below and the list is rebuilt again.
            ChkSocketNum.Checked = False
            For i = 0 To 4
                RdoSocket(i).Enabled = False
                RdoSocket(i).Checked = False
            Next i
            For i = 0 To 2
                ChkMissile(i).Checked = False
            Next i

            For i = 0 To 7
                ChkGear(i).Checked = False
            Next i

            For i = 0 To MaxRecord - 1
                RWChkList(1, i) = True
                RWChkList(2, i) = True
            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' Checking clears row 1 for all records and enables the 2-to-6 socket radios. Unchecking
    ''' clears the radios and makes every record pass row 1 again.
    ''' </summary>
    Private Sub ChkSocketNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSocketNum.CheckedChanged
        Dim i As Integer
        If ChkSocketNum.Checked = True Then
            For i = 0 To 4
                RdoSocket(i).Enabled = True
            Next i
            For i = 0 To MaxRecord - 1
                RWChkList(1, i) = False
            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        Else
            For i = 0 To 4
                RdoSocket(i).Enabled = False
                RdoSocket(i).Checked = False
            Next i
            For i = 0 To MaxRecord - 1
                RWChkList(1, i) = True
            Next i
            listViewItemSorter.SortEnable = False
            AddListView()

        End If
    End Sub

    Private Sub ChkModMain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModMain.CheckedChanged
        Dim i As Integer
        ' Turning mods on only enables the controls. Rows 3 and 4 and the list are not touched in
        ' this branch.
        If ChkModMain.Checked = True Then
            GrpMod.Enabled = True
            GrpModFree.Enabled = True
            For i = 0 To GrpModFree.Controls.Count - 1
                If GrpModFree.Controls(i).Name Like "TxtModFree*" Then
                    GrpModFree.Controls(i).Enabled = True
                End If
            Next i
            GrpModLvl.Enabled = True
            ChkModLvl.Enabled = True
        Else
            ' Controls are matched by name prefix, so a control added to GrpMod is reset here only
            ' if it follows the ChkMod, TxtMod, LblMod or CmbMod naming. Unchecking each ChkMod
            ' box also raises its own handler, which hides its paired controls and clears the text
            ' box.
            GrpMod.Enabled = False
            GrpModFree.Enabled = False
            For i = 0 To GrpMod.Controls.Count - 1
                If GrpMod.Controls(i).Name Like "ChkMod*" Then
                    CType(GrpMod.Controls(i), CheckBox).Checked = False
                ElseIf GrpMod.Controls(i).Name Like "TxtMod*" Then
                    GrpMod.Controls(i).Visible = False
                    GrpMod.Controls(i).Text = ""
                ElseIf GrpMod.Controls(i).Name Like "LblMod*" Then
                    GrpMod.Controls(i).Visible = False
                ElseIf GrpMod.Controls(i).Name Like "CmbMod*" Then
                    GrpMod.Controls(i).Visible = False
                    CType(GrpMod.Controls(i), ComboBox).SelectedIndex = -1
                End If
            Next i
            For i = 0 To GrpModFree.Controls.Count - 1
                If GrpModFree.Controls(i).Name Like "TxtModFree*" Then
                    GrpModFree.Controls(i).Text = ""
                    GrpModFree.Controls(i).Enabled = False
                End If
                GrpModLvl.Enabled = False
                ChkModLvl.Checked = False
            Next i
            For i = 0 To MaxRecord - 1
                RWChkList(3, i) = True
                RWChkList(4, i) = True
            Next i
            listViewItemSorter.SortEnable = False
            AddListView()
        End If
    End Sub

    ''' <summary>
    ''' Each mod check box shows its value box and label and moves focus to the box. Unchecking
    ''' hides them and empties the text so the hidden box holds no value. The handlers below follow
    ''' the same pattern.
    ''' </summary>
    Private Sub ChkModEDam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModEDam.CheckedChanged
        If ChkModEDam.Checked = True Then
            TxtModEDam.Visible = True
            LblModEDam.Visible = True
            TxtModEDam.Focus()
        Else
            TxtModEDam.Visible = False
            TxtModEDam.Text = ""
            LblModEDam.Visible = False
        End If
    End Sub

    Private Sub ChkModIas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModIas.CheckedChanged
        If ChkModIas.Checked = True Then
            TxtModIas.Visible = True
            LblModIas.Visible = True
            TxtModIas.Focus()
        Else
            TxtModIas.Visible = False
            TxtModIas.Text = ""
            LblModIas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The element-damage mod also has a combo box, which is hidden and reset to no selection when
    ''' the box is unchecked.
    ''' </summary>
    Private Sub ChkModEleDam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModEleDam.CheckedChanged
        If ChkModEleDam.Checked = True Then
            TxtModEleDam.Visible = True
            LblModEleDam.Visible = True
            CmbModEleDam.Visible = True
            TxtModEleDam.Focus()
        Else
            TxtModEleDam.Visible = False
            TxtModEleDam.Text = ""
            LblModEleDam.Visible = False
            CmbModEleDam.Visible = False
            CmbModEleDam.SelectedIndex = -1
        End If
    End Sub

    Private Sub ChkModEDef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkModEDef.CheckedChanged
        If ChkModEDef.Checked = True Then
            TxtModEDef.Visible = True
            LblModEDef.Visible = True
            TxtModEDef.Focus()
        Else
            TxtModEDef.Visible = False
            TxtModEDef.Text = ""
            LblModEDef.Visible = False
        End If
    End Sub

End Class
