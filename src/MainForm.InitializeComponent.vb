Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "#Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrpRuneCkmode = New System.Windows.Forms.GroupBox()
        Me.RdoRuneCkmode2 = New System.Windows.Forms.RadioButton()
        Me.RdoRuneCkmode1 = New System.Windows.Forms.RadioButton()
        Me.GrpRune = New System.Windows.Forms.GroupBox()
        Me.BtnRuneExr = New System.Windows.Forms.Button()
        Me.BtnRuneSmr = New System.Windows.Forms.Button()
        Me.BtnRuneCmn = New System.Windows.Forms.Button()
        Me.ChkRune33 = New System.Windows.Forms.CheckBox()
        Me.ChkRune32 = New System.Windows.Forms.CheckBox()
        Me.ChkRune31 = New System.Windows.Forms.CheckBox()
        Me.ChkRune30 = New System.Windows.Forms.CheckBox()
        Me.ChkRune29 = New System.Windows.Forms.CheckBox()
        Me.ChkRune28 = New System.Windows.Forms.CheckBox()
        Me.ChkRune27 = New System.Windows.Forms.CheckBox()
        Me.ChkRune26 = New System.Windows.Forms.CheckBox()
        Me.ChkRune25 = New System.Windows.Forms.CheckBox()
        Me.ChkRune24 = New System.Windows.Forms.CheckBox()
        Me.ChkRune23 = New System.Windows.Forms.CheckBox()
        Me.ChkRune22 = New System.Windows.Forms.CheckBox()
        Me.ChkRune21 = New System.Windows.Forms.CheckBox()
        Me.ChkRune20 = New System.Windows.Forms.CheckBox()
        Me.ChkRune19 = New System.Windows.Forms.CheckBox()
        Me.ChkRune18 = New System.Windows.Forms.CheckBox()
        Me.ChkRune17 = New System.Windows.Forms.CheckBox()
        Me.ChkRune16 = New System.Windows.Forms.CheckBox()
        Me.ChkRune15 = New System.Windows.Forms.CheckBox()
        Me.ChkRune14 = New System.Windows.Forms.CheckBox()
        Me.ChkRune13 = New System.Windows.Forms.CheckBox()
        Me.ChkRune12 = New System.Windows.Forms.CheckBox()
        Me.ChkRune11 = New System.Windows.Forms.CheckBox()
        Me.ChkRune10 = New System.Windows.Forms.CheckBox()
        Me.ChkRune9 = New System.Windows.Forms.CheckBox()
        Me.ChkRune8 = New System.Windows.Forms.CheckBox()
        Me.ChkRune7 = New System.Windows.Forms.CheckBox()
        Me.ChkRune6 = New System.Windows.Forms.CheckBox()
        Me.ChkRune5 = New System.Windows.Forms.CheckBox()
        Me.ChkRune4 = New System.Windows.Forms.CheckBox()
        Me.ChkRune3 = New System.Windows.Forms.CheckBox()
        Me.ChkRune2 = New System.Windows.Forms.CheckBox()
        Me.ChkRune1 = New System.Windows.Forms.CheckBox()
        Me.LblRune = New System.Windows.Forms.Label()
        Me.CmbRune = New System.Windows.Forms.ComboBox()
        Me.ChkRuneMain = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GrpSocketNum = New System.Windows.Forms.GroupBox()
        Me.ChkSocketNum = New System.Windows.Forms.CheckBox()
        Me.RdoSocketNum2 = New System.Windows.Forms.RadioButton()
        Me.RdoSocketNum3 = New System.Windows.Forms.RadioButton()
        Me.RdoSocketNum4 = New System.Windows.Forms.RadioButton()
        Me.RdoSocketNum5 = New System.Windows.Forms.RadioButton()
        Me.RdoSocketNum6 = New System.Windows.Forms.RadioButton()
        Me.ChkBaseMain = New System.Windows.Forms.CheckBox()
        Me.GrpMissile = New System.Windows.Forms.GroupBox()
        Me.ChkBow = New System.Windows.Forms.CheckBox()
        Me.ChkCrsbow = New System.Windows.Forms.CheckBox()
        Me.ChkAmaBow = New System.Windows.Forms.CheckBox()
        Me.BtnBaseMissile = New System.Windows.Forms.Button()
        Me.GrpArmor = New System.Windows.Forms.GroupBox()
        Me.BtnBaseGear = New System.Windows.Forms.Button()
        Me.BtnBaseShld = New System.Windows.Forms.Button()
        Me.BtnBaseHelm = New System.Windows.Forms.Button()
        Me.ChkSirclet = New System.Windows.Forms.CheckBox()
        Me.ChkNecShield = New System.Windows.Forms.CheckBox()
        Me.ChkPalShield = New System.Windows.Forms.CheckBox()
        Me.ChkHelm = New System.Windows.Forms.CheckBox()
        Me.ChkShield = New System.Windows.Forms.CheckBox()
        Me.ChkDruHelm = New System.Windows.Forms.CheckBox()
        Me.ChkBrbHelm = New System.Windows.Forms.CheckBox()
        Me.ChkArmor = New System.Windows.Forms.CheckBox()
        Me.GrpMele = New System.Windows.Forms.GroupBox()
        Me.ChkClub = New System.Windows.Forms.CheckBox()
        Me.ChkAsnClow = New System.Windows.Forms.CheckBox()
        Me.ChkWand = New System.Windows.Forms.CheckBox()
        Me.ChkDagger = New System.Windows.Forms.CheckBox()
        Me.ChkScepter = New System.Windows.Forms.CheckBox()
        Me.ChkAxe = New System.Windows.Forms.CheckBox()
        Me.ChkSword = New System.Windows.Forms.CheckBox()
        Me.ChkMace = New System.Windows.Forms.CheckBox()
        Me.ChkHammer = New System.Windows.Forms.CheckBox()
        Me.ChkPolearm = New System.Windows.Forms.CheckBox()
        Me.ChkSpear = New System.Windows.Forms.CheckBox()
        Me.ChkStaf = New System.Windows.Forms.CheckBox()
        Me.ChkAmaSpear = New System.Windows.Forms.CheckBox()
        Me.BtnBaseMace = New System.Windows.Forms.Button()
        Me.BtnBaseMele = New System.Windows.Forms.Button()
        Me.ChkSorOrb = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GrpModLvl = New System.Windows.Forms.GroupBox()
        Me.LblModLvlTo = New System.Windows.Forms.Label()
        Me.LblModLvlMax = New System.Windows.Forms.Label()
        Me.TxtModLvlMax = New System.Windows.Forms.TextBox()
        Me.LblModLvlMin = New System.Windows.Forms.Label()
        Me.TxtModLvlMin = New System.Windows.Forms.TextBox()
        Me.ChkModLvl = New System.Windows.Forms.CheckBox()
        Me.GrpMod = New System.Windows.Forms.GroupBox()
        Me.CmbModClass = New System.Windows.Forms.ComboBox()
        Me.LblModMf = New System.Windows.Forms.Label()
        Me.TxtModMf = New System.Windows.Forms.TextBox()
        Me.ContextMf = New System.Windows.Forms.ContextMenu()
        Me.MenuMf20 = New System.Windows.Forms.MenuItem()
        Me.MenuMf40 = New System.Windows.Forms.MenuItem()
        Me.MenuMf60 = New System.Windows.Forms.MenuItem()
        Me.MenuMf80 = New System.Windows.Forms.MenuItem()
        Me.MenuMf100 = New System.Windows.Forms.MenuItem()
        Me.CmbModEleDamUp = New System.Windows.Forms.ComboBox()
        Me.CmbModEResi = New System.Windows.Forms.ComboBox()
        Me.CmbModResi = New System.Windows.Forms.ComboBox()
        Me.CmbModEleDam = New System.Windows.Forms.ComboBox()
        Me.ChkModEleDamUp = New System.Windows.Forms.CheckBox()
        Me.ChkModEResi = New System.Windows.Forms.CheckBox()
        Me.LblModEleDam = New System.Windows.Forms.Label()
        Me.TxtModEleDam = New System.Windows.Forms.TextBox()
        Me.ContextEleDam = New System.Windows.Forms.ContextMenu()
        Me.MenuEledam200 = New System.Windows.Forms.MenuItem()
        Me.MenuEledam400 = New System.Windows.Forms.MenuItem()
        Me.MenuEledam600 = New System.Windows.Forms.MenuItem()
        Me.MenuEledam800 = New System.Windows.Forms.MenuItem()
        Me.MenuEledam1000 = New System.Windows.Forms.MenuItem()
        Me.LblModFcr = New System.Windows.Forms.Label()
        Me.LblModResi = New System.Windows.Forms.Label()
        Me.LblModEDef = New System.Windows.Forms.Label()
        Me.LblModIas = New System.Windows.Forms.Label()
        Me.LblModEDam = New System.Windows.Forms.Label()
        Me.TxtModFcr = New System.Windows.Forms.TextBox()
        Me.ContexFcr = New System.Windows.Forms.ContextMenu()
        Me.MenuFcr10 = New System.Windows.Forms.MenuItem()
        Me.MenuFcr20 = New System.Windows.Forms.MenuItem()
        Me.MenuFcr30 = New System.Windows.Forms.MenuItem()
        Me.MenuFcr40 = New System.Windows.Forms.MenuItem()
        Me.MenuFcr50 = New System.Windows.Forms.MenuItem()
        Me.TxtModResi = New System.Windows.Forms.TextBox()
        Me.ContextResi = New System.Windows.Forms.ContextMenu()
        Me.MenuResi50 = New System.Windows.Forms.MenuItem()
        Me.MenuResi100 = New System.Windows.Forms.MenuItem()
        Me.MenuResi150 = New System.Windows.Forms.MenuItem()
        Me.MenuResi200 = New System.Windows.Forms.MenuItem()
        Me.MenuResi250 = New System.Windows.Forms.MenuItem()
        Me.MenuResi300 = New System.Windows.Forms.MenuItem()
        Me.TxtModEDef = New System.Windows.Forms.TextBox()
        Me.ContextEDef = New System.Windows.Forms.ContextMenu()
        Me.MenuEdef100 = New System.Windows.Forms.MenuItem()
        Me.MenuEdef150 = New System.Windows.Forms.MenuItem()
        Me.MenuEdef200 = New System.Windows.Forms.MenuItem()
        Me.MenuEdef250 = New System.Windows.Forms.MenuItem()
        Me.TxtModIas = New System.Windows.Forms.TextBox()
        Me.ContextIas = New System.Windows.Forms.ContextMenu()
        Me.MenuIas20 = New System.Windows.Forms.MenuItem()
        Me.MenuIas30 = New System.Windows.Forms.MenuItem()
        Me.MenuIas40 = New System.Windows.Forms.MenuItem()
        Me.MenuIas50 = New System.Windows.Forms.MenuItem()
        Me.MenuIas60 = New System.Windows.Forms.MenuItem()
        Me.TxtModEDam = New System.Windows.Forms.TextBox()
        Me.ContxtEDam = New System.Windows.Forms.ContextMenu()
        Me.MenuEd150 = New System.Windows.Forms.MenuItem()
        Me.MenuEd200 = New System.Windows.Forms.MenuItem()
        Me.MenuEd250 = New System.Windows.Forms.MenuItem()
        Me.MenuEd300 = New System.Windows.Forms.MenuItem()
        Me.MenuEd350 = New System.Windows.Forms.MenuItem()
        Me.MenuEd400 = New System.Windows.Forms.MenuItem()
        Me.ChkModEleDam = New System.Windows.Forms.CheckBox()
        Me.ChkModEDam = New System.Windows.Forms.CheckBox()
        Me.ChkModIas = New System.Windows.Forms.CheckBox()
        Me.ChkModLs = New System.Windows.Forms.CheckBox()
        Me.ChkModMf = New System.Windows.Forms.CheckBox()
        Me.ChkModCs = New System.Windows.Forms.CheckBox()
        Me.ChkModCb = New System.Windows.Forms.CheckBox()
        Me.ChkModEDef = New System.Windows.Forms.CheckBox()
        Me.ChkModResi = New System.Windows.Forms.CheckBox()
        Me.ChkModSkill = New System.Windows.Forms.CheckBox()
        Me.ChkMod0Skill = New System.Windows.Forms.CheckBox()
        Me.ChkModFcr = New System.Windows.Forms.CheckBox()
        Me.ChkModZod = New System.Windows.Forms.CheckBox()
        Me.ChkModEAura = New System.Windows.Forms.CheckBox()
        Me.ChkModSkillC = New System.Windows.Forms.CheckBox()
        Me.ChkModWA = New System.Windows.Forms.CheckBox()
        Me.ChkModMain = New System.Windows.Forms.CheckBox()
        Me.GrpModFree = New System.Windows.Forms.GroupBox()
        Me.LblModFree4 = New System.Windows.Forms.Label()
        Me.LblModFree3 = New System.Windows.Forms.Label()
        Me.LblModFree2 = New System.Windows.Forms.Label()
        Me.LblModFree1 = New System.Windows.Forms.Label()
        Me.TxtModFree2 = New System.Windows.Forms.TextBox()
        Me.TxtModFree1 = New System.Windows.Forms.TextBox()
        Me.TxtModFree3 = New System.Windows.Forms.TextBox()
        Me.TxtModFree4 = New System.Windows.Forms.TextBox()
        Me.ContextEmpty = New System.Windows.Forms.ContextMenu()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.PopHint = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TaBody = New System.Windows.Forms.TabControl()
        Me.TabRWBody = New System.Windows.Forms.TabPage()
        Me.RTxtModBody = New System.Windows.Forms.RichTextBox()
        Me.TabRWCmnt = New System.Windows.Forms.TabPage()
        Me.TxtRWCmnt = New System.Windows.Forms.Label()
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuExit = New System.Windows.Forms.MenuItem()
        Me.MenuSet = New System.Windows.Forms.MenuItem()
        Me.MenuFont = New System.Windows.Forms.MenuItem()
        Me.MenuSetting = New System.Windows.Forms.MenuItem()
        Me.MenuAbout = New System.Windows.Forms.MenuItem()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrpRuneCkmode.SuspendLayout()
        Me.GrpRune.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GrpSocketNum.SuspendLayout()
        Me.GrpMissile.SuspendLayout()
        Me.GrpArmor.SuspendLayout()
        Me.GrpMele.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GrpModLvl.SuspendLayout()
        Me.GrpMod.SuspendLayout()
        Me.GrpModFree.SuspendLayout()
        Me.TaBody.SuspendLayout()
        Me.TabRWBody.SuspendLayout()
        Me.TabRWCmnt.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ItemSize = New System.Drawing.Size(73, 17)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(424, 536)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GrpRuneCkmode)
        Me.TabPage1.Controls.Add(Me.GrpRune)
        Me.TabPage1.Controls.Add(Me.LblRune)
        Me.TabPage1.Controls.Add(Me.CmbRune)
        Me.TabPage1.Controls.Add(Me.ChkRuneMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(416, 511)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ルーンで探す"
        '
        'GrpRuneCkmode
        '
        Me.GrpRuneCkmode.Controls.Add(Me.RdoRuneCkmode2)
        Me.GrpRuneCkmode.Controls.Add(Me.RdoRuneCkmode1)
        Me.GrpRuneCkmode.Enabled = False
        Me.GrpRuneCkmode.Location = New System.Drawing.Point(288, 16)
        Me.GrpRuneCkmode.Name = "GrpRuneCkmode"
        Me.GrpRuneCkmode.Size = New System.Drawing.Size(120, 64)
        Me.GrpRuneCkmode.TabIndex = 201
        Me.GrpRuneCkmode.TabStop = False
        Me.GrpRuneCkmode.Text = "検索モード"
        '
        'RdoRuneCkmode2
        '
        Me.RdoRuneCkmode2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoRuneCkmode2.Location = New System.Drawing.Point(8, 40)
        Me.RdoRuneCkmode2.Name = "RdoRuneCkmode2"
        Me.RdoRuneCkmode2.Size = New System.Drawing.Size(104, 16)
        Me.RdoRuneCkmode2.TabIndex = 6
        Me.RdoRuneCkmode2.Text = "部分一致"
        '
        'RdoRuneCkmode1
        '
        Me.RdoRuneCkmode1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoRuneCkmode1.Location = New System.Drawing.Point(8, 16)
        Me.RdoRuneCkmode1.Name = "RdoRuneCkmode1"
        Me.RdoRuneCkmode1.Size = New System.Drawing.Size(104, 16)
        Me.RdoRuneCkmode1.TabIndex = 5
        Me.RdoRuneCkmode1.Text = "全一致"
        '
        'GrpRune
        '
        Me.GrpRune.Controls.Add(Me.BtnRuneExr)
        Me.GrpRune.Controls.Add(Me.BtnRuneSmr)
        Me.GrpRune.Controls.Add(Me.BtnRuneCmn)
        Me.GrpRune.Controls.Add(Me.ChkRune33)
        Me.GrpRune.Controls.Add(Me.ChkRune32)
        Me.GrpRune.Controls.Add(Me.ChkRune31)
        Me.GrpRune.Controls.Add(Me.ChkRune30)
        Me.GrpRune.Controls.Add(Me.ChkRune29)
        Me.GrpRune.Controls.Add(Me.ChkRune28)
        Me.GrpRune.Controls.Add(Me.ChkRune27)
        Me.GrpRune.Controls.Add(Me.ChkRune26)
        Me.GrpRune.Controls.Add(Me.ChkRune25)
        Me.GrpRune.Controls.Add(Me.ChkRune24)
        Me.GrpRune.Controls.Add(Me.ChkRune23)
        Me.GrpRune.Controls.Add(Me.ChkRune22)
        Me.GrpRune.Controls.Add(Me.ChkRune21)
        Me.GrpRune.Controls.Add(Me.ChkRune20)
        Me.GrpRune.Controls.Add(Me.ChkRune19)
        Me.GrpRune.Controls.Add(Me.ChkRune18)
        Me.GrpRune.Controls.Add(Me.ChkRune17)
        Me.GrpRune.Controls.Add(Me.ChkRune16)
        Me.GrpRune.Controls.Add(Me.ChkRune15)
        Me.GrpRune.Controls.Add(Me.ChkRune14)
        Me.GrpRune.Controls.Add(Me.ChkRune13)
        Me.GrpRune.Controls.Add(Me.ChkRune12)
        Me.GrpRune.Controls.Add(Me.ChkRune11)
        Me.GrpRune.Controls.Add(Me.ChkRune10)
        Me.GrpRune.Controls.Add(Me.ChkRune9)
        Me.GrpRune.Controls.Add(Me.ChkRune8)
        Me.GrpRune.Controls.Add(Me.ChkRune7)
        Me.GrpRune.Controls.Add(Me.ChkRune6)
        Me.GrpRune.Controls.Add(Me.ChkRune5)
        Me.GrpRune.Controls.Add(Me.ChkRune4)
        Me.GrpRune.Controls.Add(Me.ChkRune3)
        Me.GrpRune.Controls.Add(Me.ChkRune2)
        Me.GrpRune.Controls.Add(Me.ChkRune1)
        Me.GrpRune.Enabled = False
        Me.GrpRune.Location = New System.Drawing.Point(8, 88)
        Me.GrpRune.Name = "GrpRune"
        Me.GrpRune.Size = New System.Drawing.Size(400, 408)
        Me.GrpRune.TabIndex = 203
        Me.GrpRune.TabStop = False
        Me.GrpRune.Text = "Rune"
        '
        'BtnRuneExr
        '
        Me.BtnRuneExr.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRuneExr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRuneExr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnRuneExr.Location = New System.Drawing.Point(264, 16)
        Me.BtnRuneExr.Name = "BtnRuneExr"
        Me.BtnRuneExr.Size = New System.Drawing.Size(128, 23)
        Me.BtnRuneExr.TabIndex = 9
        Me.BtnRuneExr.Text = "Extremely Rare Runes"
        Me.BtnRuneExr.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BtnRuneSmr
        '
        Me.BtnRuneSmr.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRuneSmr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRuneSmr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnRuneSmr.Location = New System.Drawing.Point(136, 16)
        Me.BtnRuneSmr.Name = "BtnRuneSmr"
        Me.BtnRuneSmr.Size = New System.Drawing.Size(120, 23)
        Me.BtnRuneSmr.TabIndex = 8
        Me.BtnRuneSmr.Text = "Semi-Rare Runes"
        Me.BtnRuneSmr.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BtnRuneCmn
        '
        Me.BtnRuneCmn.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRuneCmn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRuneCmn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnRuneCmn.Location = New System.Drawing.Point(8, 16)
        Me.BtnRuneCmn.Name = "BtnRuneCmn"
        Me.BtnRuneCmn.Size = New System.Drawing.Size(120, 23)
        Me.BtnRuneCmn.TabIndex = 7
        Me.BtnRuneCmn.Text = "Common Runes"
        Me.BtnRuneCmn.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ChkRune33
        '
        Me.ChkRune33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune33.Location = New System.Drawing.Point(280, 368)
        Me.ChkRune33.Name = "ChkRune33"
        Me.ChkRune33.TabIndex = 42
        Me.ChkRune33.Text = "Zod"
        '
        'ChkRune32
        '
        Me.ChkRune32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune32.Location = New System.Drawing.Point(280, 336)
        Me.ChkRune32.Name = "ChkRune32"
        Me.ChkRune32.TabIndex = 41
        Me.ChkRune32.Text = "Cham"
        '
        'ChkRune31
        '
        Me.ChkRune31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune31.Location = New System.Drawing.Point(280, 304)
        Me.ChkRune31.Name = "ChkRune31"
        Me.ChkRune31.TabIndex = 40
        Me.ChkRune31.Text = "Jah"
        '
        'ChkRune30
        '
        Me.ChkRune30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune30.Location = New System.Drawing.Point(280, 272)
        Me.ChkRune30.Name = "ChkRune30"
        Me.ChkRune30.TabIndex = 39
        Me.ChkRune30.Text = "Ber"
        '
        'ChkRune29
        '
        Me.ChkRune29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune29.Location = New System.Drawing.Point(280, 240)
        Me.ChkRune29.Name = "ChkRune29"
        Me.ChkRune29.TabIndex = 38
        Me.ChkRune29.Text = "Sur"
        '
        'ChkRune28
        '
        Me.ChkRune28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune28.Location = New System.Drawing.Point(280, 208)
        Me.ChkRune28.Name = "ChkRune28"
        Me.ChkRune28.TabIndex = 37
        Me.ChkRune28.Text = "Lo"
        '
        'ChkRune27
        '
        Me.ChkRune27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune27.Location = New System.Drawing.Point(280, 176)
        Me.ChkRune27.Name = "ChkRune27"
        Me.ChkRune27.TabIndex = 36
        Me.ChkRune27.Text = "Ohm"
        '
        'ChkRune26
        '
        Me.ChkRune26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune26.Location = New System.Drawing.Point(280, 144)
        Me.ChkRune26.Name = "ChkRune26"
        Me.ChkRune26.TabIndex = 35
        Me.ChkRune26.Text = "Vex"
        '
        'ChkRune25
        '
        Me.ChkRune25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune25.Location = New System.Drawing.Point(280, 112)
        Me.ChkRune25.Name = "ChkRune25"
        Me.ChkRune25.TabIndex = 34
        Me.ChkRune25.Text = "Gul"
        '
        'ChkRune24
        '
        Me.ChkRune24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune24.Location = New System.Drawing.Point(280, 80)
        Me.ChkRune24.Name = "ChkRune24"
        Me.ChkRune24.TabIndex = 33
        Me.ChkRune24.Text = "Ist"
        '
        'ChkRune23
        '
        Me.ChkRune23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune23.Location = New System.Drawing.Point(280, 48)
        Me.ChkRune23.Name = "ChkRune23"
        Me.ChkRune23.TabIndex = 32
        Me.ChkRune23.Text = "Mal"
        '
        'ChkRune22
        '
        Me.ChkRune22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune22.Location = New System.Drawing.Point(152, 368)
        Me.ChkRune22.Name = "ChkRune22"
        Me.ChkRune22.TabIndex = 31
        Me.ChkRune22.Text = "Um"
        '
        'ChkRune21
        '
        Me.ChkRune21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune21.Location = New System.Drawing.Point(152, 336)
        Me.ChkRune21.Name = "ChkRune21"
        Me.ChkRune21.TabIndex = 30
        Me.ChkRune21.Text = "Pul"
        '
        'ChkRune20
        '
        Me.ChkRune20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune20.Location = New System.Drawing.Point(152, 304)
        Me.ChkRune20.Name = "ChkRune20"
        Me.ChkRune20.TabIndex = 29
        Me.ChkRune20.Text = "Lem"
        '
        'ChkRune19
        '
        Me.ChkRune19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune19.Location = New System.Drawing.Point(152, 272)
        Me.ChkRune19.Name = "ChkRune19"
        Me.ChkRune19.TabIndex = 28
        Me.ChkRune19.Text = "Fal"
        '
        'ChkRune18
        '
        Me.ChkRune18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune18.Location = New System.Drawing.Point(152, 240)
        Me.ChkRune18.Name = "ChkRune18"
        Me.ChkRune18.TabIndex = 27
        Me.ChkRune18.Text = "Ko"
        '
        'ChkRune17
        '
        Me.ChkRune17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune17.Location = New System.Drawing.Point(152, 208)
        Me.ChkRune17.Name = "ChkRune17"
        Me.ChkRune17.TabIndex = 26
        Me.ChkRune17.Text = "Lum"
        '
        'ChkRune16
        '
        Me.ChkRune16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune16.Location = New System.Drawing.Point(152, 176)
        Me.ChkRune16.Name = "ChkRune16"
        Me.ChkRune16.TabIndex = 25
        Me.ChkRune16.Text = "Io"
        '
        'ChkRune15
        '
        Me.ChkRune15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune15.Location = New System.Drawing.Point(152, 144)
        Me.ChkRune15.Name = "ChkRune15"
        Me.ChkRune15.TabIndex = 24
        Me.ChkRune15.Text = "Hel"
        '
        'ChkRune14
        '
        Me.ChkRune14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune14.Location = New System.Drawing.Point(152, 112)
        Me.ChkRune14.Name = "ChkRune14"
        Me.ChkRune14.TabIndex = 23
        Me.ChkRune14.Text = "Dol"
        '
        'ChkRune13
        '
        Me.ChkRune13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune13.Location = New System.Drawing.Point(152, 80)
        Me.ChkRune13.Name = "ChkRune13"
        Me.ChkRune13.TabIndex = 22
        Me.ChkRune13.Text = "Shael"
        '
        'ChkRune12
        '
        Me.ChkRune12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune12.Location = New System.Drawing.Point(152, 48)
        Me.ChkRune12.Name = "ChkRune12"
        Me.ChkRune12.TabIndex = 21
        Me.ChkRune12.Text = "Sol"
        '
        'ChkRune11
        '
        Me.ChkRune11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune11.Location = New System.Drawing.Point(24, 368)
        Me.ChkRune11.Name = "ChkRune11"
        Me.ChkRune11.TabIndex = 20
        Me.ChkRune11.Text = "Amn"
        '
        'ChkRune10
        '
        Me.ChkRune10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune10.Location = New System.Drawing.Point(24, 336)
        Me.ChkRune10.Name = "ChkRune10"
        Me.ChkRune10.TabIndex = 19
        Me.ChkRune10.Text = "Thul"
        '
        'ChkRune9
        '
        Me.ChkRune9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune9.Location = New System.Drawing.Point(24, 304)
        Me.ChkRune9.Name = "ChkRune9"
        Me.ChkRune9.TabIndex = 18
        Me.ChkRune9.Text = "Ort"
        '
        'ChkRune8
        '
        Me.ChkRune8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune8.Location = New System.Drawing.Point(24, 272)
        Me.ChkRune8.Name = "ChkRune8"
        Me.ChkRune8.TabIndex = 17
        Me.ChkRune8.Text = "Ral"
        '
        'ChkRune7
        '
        Me.ChkRune7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune7.Location = New System.Drawing.Point(24, 240)
        Me.ChkRune7.Name = "ChkRune7"
        Me.ChkRune7.TabIndex = 16
        Me.ChkRune7.Text = "Tal"
        '
        'ChkRune6
        '
        Me.ChkRune6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune6.Location = New System.Drawing.Point(24, 208)
        Me.ChkRune6.Name = "ChkRune6"
        Me.ChkRune6.TabIndex = 15
        Me.ChkRune6.Text = "Ith"
        '
        'ChkRune5
        '
        Me.ChkRune5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune5.Location = New System.Drawing.Point(24, 176)
        Me.ChkRune5.Name = "ChkRune5"
        Me.ChkRune5.TabIndex = 14
        Me.ChkRune5.Text = "Eth"
        '
        'ChkRune4
        '
        Me.ChkRune4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune4.Location = New System.Drawing.Point(24, 144)
        Me.ChkRune4.Name = "ChkRune4"
        Me.ChkRune4.TabIndex = 13
        Me.ChkRune4.Text = "Nef"
        '
        'ChkRune3
        '
        Me.ChkRune3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune3.Location = New System.Drawing.Point(24, 112)
        Me.ChkRune3.Name = "ChkRune3"
        Me.ChkRune3.TabIndex = 12
        Me.ChkRune3.Text = "Tir"
        '
        'ChkRune2
        '
        Me.ChkRune2.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ChkRune2.ImageIndex = 1
        Me.ChkRune2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune2.Location = New System.Drawing.Point(24, 80)
        Me.ChkRune2.Name = "ChkRune2"
        Me.ChkRune2.TabIndex = 11
        Me.ChkRune2.Text = "Eld"
        '
        'ChkRune1
        '
        Me.ChkRune1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkRune1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRune1.Location = New System.Drawing.Point(24, 48)
        Me.ChkRune1.Name = "ChkRune1"
        Me.ChkRune1.TabIndex = 10
        Me.ChkRune1.Text = "El"
        '
        'LblRune
        '
        Me.LblRune.Enabled = False
        Me.LblRune.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblRune.Location = New System.Drawing.Point(96, 48)
        Me.LblRune.Name = "LblRune"
        Me.LblRune.Size = New System.Drawing.Size(120, 23)
        Me.LblRune.TabIndex = 202
        Me.LblRune.Text = "以下のルーンをチェック"
        Me.LblRune.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbRune
        '
        Me.CmbRune.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRune.Enabled = False
        Me.CmbRune.Items.AddRange(New Object() {"El", "Eld", "Tir", "Nef", "Eth", "Ith", "Tal", "Ral", "Ort", "Thul", "Amn", "Sol", "Shael", "Dol", "Hel", "Io", "Lum", "Ko", "Fal", "Lem", "Pul", "Um", "Mal", "Ist", "Gul", "Vex", "Ohm", "Lo", "Sur", "Ber", "Jar", "Cham", "Zod"})
        Me.CmbRune.Location = New System.Drawing.Point(24, 48)
        Me.CmbRune.Name = "CmbRune"
        Me.CmbRune.Size = New System.Drawing.Size(72, 20)
        Me.CmbRune.TabIndex = 4
        '
        'ChkRuneMain
        '
        Me.ChkRuneMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkRuneMain.Location = New System.Drawing.Point(8, 8)
        Me.ChkRuneMain.Name = "ChkRuneMain"
        Me.ChkRuneMain.Size = New System.Drawing.Size(128, 24)
        Me.ChkRuneMain.TabIndex = 200
        Me.ChkRuneMain.Text = "ルーンで探す"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GrpSocketNum)
        Me.TabPage2.Controls.Add(Me.ChkBaseMain)
        Me.TabPage2.Controls.Add(Me.GrpMissile)
        Me.TabPage2.Controls.Add(Me.GrpArmor)
        Me.TabPage2.Controls.Add(Me.GrpMele)
        Me.TabPage2.Controls.Add(Me.ChkSorOrb)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(416, 511)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ベースで探す"
        '
        'GrpSocketNum
        '
        Me.GrpSocketNum.Controls.Add(Me.ChkSocketNum)
        Me.GrpSocketNum.Controls.Add(Me.RdoSocketNum2)
        Me.GrpSocketNum.Controls.Add(Me.RdoSocketNum3)
        Me.GrpSocketNum.Controls.Add(Me.RdoSocketNum4)
        Me.GrpSocketNum.Controls.Add(Me.RdoSocketNum5)
        Me.GrpSocketNum.Controls.Add(Me.RdoSocketNum6)
        Me.GrpSocketNum.Enabled = False
        Me.GrpSocketNum.Location = New System.Drawing.Point(8, 32)
        Me.GrpSocketNum.Name = "GrpSocketNum"
        Me.GrpSocketNum.Size = New System.Drawing.Size(216, 72)
        Me.GrpSocketNum.TabIndex = 204
        Me.GrpSocketNum.TabStop = False
        Me.GrpSocketNum.Text = "ソケット"
        '
        'ChkSocketNum
        '
        Me.ChkSocketNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkSocketNum.Location = New System.Drawing.Point(8, 16)
        Me.ChkSocketNum.Name = "ChkSocketNum"
        Me.ChkSocketNum.Size = New System.Drawing.Size(112, 24)
        Me.ChkSocketNum.TabIndex = 44
        Me.ChkSocketNum.Text = "ソケット数を指定"
        '
        'RdoSocketNum2
        '
        Me.RdoSocketNum2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoSocketNum2.Location = New System.Drawing.Point(16, 40)
        Me.RdoSocketNum2.Name = "RdoSocketNum2"
        Me.RdoSocketNum2.Size = New System.Drawing.Size(32, 24)
        Me.RdoSocketNum2.TabIndex = 45
        Me.RdoSocketNum2.Text = "２"
        '
        'RdoSocketNum3
        '
        Me.RdoSocketNum3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoSocketNum3.Location = New System.Drawing.Point(56, 40)
        Me.RdoSocketNum3.Name = "RdoSocketNum3"
        Me.RdoSocketNum3.Size = New System.Drawing.Size(32, 24)
        Me.RdoSocketNum3.TabIndex = 46
        Me.RdoSocketNum3.Text = "３"
        '
        'RdoSocketNum4
        '
        Me.RdoSocketNum4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoSocketNum4.Location = New System.Drawing.Point(96, 40)
        Me.RdoSocketNum4.Name = "RdoSocketNum4"
        Me.RdoSocketNum4.Size = New System.Drawing.Size(32, 24)
        Me.RdoSocketNum4.TabIndex = 47
        Me.RdoSocketNum4.Text = "４"
        '
        'RdoSocketNum5
        '
        Me.RdoSocketNum5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoSocketNum5.Location = New System.Drawing.Point(136, 40)
        Me.RdoSocketNum5.Name = "RdoSocketNum5"
        Me.RdoSocketNum5.Size = New System.Drawing.Size(32, 24)
        Me.RdoSocketNum5.TabIndex = 48
        Me.RdoSocketNum5.Text = "５"
        '
        'RdoSocketNum6
        '
        Me.RdoSocketNum6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RdoSocketNum6.Location = New System.Drawing.Point(176, 40)
        Me.RdoSocketNum6.Name = "RdoSocketNum6"
        Me.RdoSocketNum6.Size = New System.Drawing.Size(32, 24)
        Me.RdoSocketNum6.TabIndex = 49
        Me.RdoSocketNum6.Text = "６"
        '
        'ChkBaseMain
        '
        Me.ChkBaseMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkBaseMain.Location = New System.Drawing.Point(8, 8)
        Me.ChkBaseMain.Name = "ChkBaseMain"
        Me.ChkBaseMain.TabIndex = 43
        Me.ChkBaseMain.Text = "ベースで探す"
        '
        'GrpMissile
        '
        Me.GrpMissile.Controls.Add(Me.ChkBow)
        Me.GrpMissile.Controls.Add(Me.ChkCrsbow)
        Me.GrpMissile.Controls.Add(Me.ChkAmaBow)
        Me.GrpMissile.Controls.Add(Me.BtnBaseMissile)
        Me.GrpMissile.Enabled = False
        Me.GrpMissile.Location = New System.Drawing.Point(208, 112)
        Me.GrpMissile.Name = "GrpMissile"
        Me.GrpMissile.Size = New System.Drawing.Size(192, 120)
        Me.GrpMissile.TabIndex = 206
        Me.GrpMissile.TabStop = False
        Me.GrpMissile.Text = "遠距離武器"
        '
        'ChkBow
        '
        Me.ChkBow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkBow.Location = New System.Drawing.Point(32, 48)
        Me.ChkBow.Name = "ChkBow"
        Me.ChkBow.Size = New System.Drawing.Size(104, 16)
        Me.ChkBow.TabIndex = 67
        Me.ChkBow.Text = "弓"
        '
        'ChkCrsbow
        '
        Me.ChkCrsbow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkCrsbow.Location = New System.Drawing.Point(32, 72)
        Me.ChkCrsbow.Name = "ChkCrsbow"
        Me.ChkCrsbow.Size = New System.Drawing.Size(104, 16)
        Me.ChkCrsbow.TabIndex = 68
        Me.ChkCrsbow.Text = "石弓"
        '
        'ChkAmaBow
        '
        Me.ChkAmaBow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkAmaBow.Location = New System.Drawing.Point(32, 96)
        Me.ChkAmaBow.Name = "ChkAmaBow"
        Me.ChkAmaBow.Size = New System.Drawing.Size(104, 16)
        Me.ChkAmaBow.TabIndex = 69
        Me.ChkAmaBow.Text = "アマゾン専用弓"
        '
        'BtnBaseMissile
        '
        Me.BtnBaseMissile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseMissile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseMissile.Location = New System.Drawing.Point(24, 16)
        Me.BtnBaseMissile.Name = "BtnBaseMissile"
        Me.BtnBaseMissile.Size = New System.Drawing.Size(152, 23)
        Me.BtnBaseMissile.TabIndex = 66
        Me.BtnBaseMissile.Text = "遠距離武器を全てチェック"
        Me.BtnBaseMissile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpArmor
        '
        Me.GrpArmor.Controls.Add(Me.BtnBaseGear)
        Me.GrpArmor.Controls.Add(Me.BtnBaseShld)
        Me.GrpArmor.Controls.Add(Me.BtnBaseHelm)
        Me.GrpArmor.Controls.Add(Me.ChkSirclet)
        Me.GrpArmor.Controls.Add(Me.ChkNecShield)
        Me.GrpArmor.Controls.Add(Me.ChkPalShield)
        Me.GrpArmor.Controls.Add(Me.ChkHelm)
        Me.GrpArmor.Controls.Add(Me.ChkShield)
        Me.GrpArmor.Controls.Add(Me.ChkDruHelm)
        Me.GrpArmor.Controls.Add(Me.ChkBrbHelm)
        Me.GrpArmor.Controls.Add(Me.ChkArmor)
        Me.GrpArmor.Enabled = False
        Me.GrpArmor.Location = New System.Drawing.Point(208, 240)
        Me.GrpArmor.Name = "GrpArmor"
        Me.GrpArmor.Size = New System.Drawing.Size(192, 264)
        Me.GrpArmor.TabIndex = 207
        Me.GrpArmor.TabStop = False
        Me.GrpArmor.Text = "防具"
        '
        'BtnBaseGear
        '
        Me.BtnBaseGear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseGear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseGear.Location = New System.Drawing.Point(24, 16)
        Me.BtnBaseGear.Name = "BtnBaseGear"
        Me.BtnBaseGear.Size = New System.Drawing.Size(152, 23)
        Me.BtnBaseGear.TabIndex = 70
        Me.BtnBaseGear.Text = "防具を全てチェック"
        Me.BtnBaseGear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnBaseShld
        '
        Me.BtnBaseShld.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseShld.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseShld.Location = New System.Drawing.Point(24, 184)
        Me.BtnBaseShld.Name = "BtnBaseShld"
        Me.BtnBaseShld.Size = New System.Drawing.Size(24, 56)
        Me.BtnBaseShld.TabIndex = 77
        Me.BtnBaseShld.Text = "盾"
        '
        'BtnBaseHelm
        '
        Me.BtnBaseHelm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseHelm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseHelm.Location = New System.Drawing.Point(24, 80)
        Me.BtnBaseHelm.Name = "BtnBaseHelm"
        Me.BtnBaseHelm.Size = New System.Drawing.Size(24, 80)
        Me.BtnBaseHelm.TabIndex = 72
        Me.BtnBaseHelm.Text = "兜"
        '
        'ChkSirclet
        '
        Me.ChkSirclet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkSirclet.Location = New System.Drawing.Point(56, 104)
        Me.ChkSirclet.Name = "ChkSirclet"
        Me.ChkSirclet.Size = New System.Drawing.Size(104, 16)
        Me.ChkSirclet.TabIndex = 74
        Me.ChkSirclet.Text = "サークレット"
        '
        'ChkNecShield
        '
        Me.ChkNecShield.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkNecShield.Location = New System.Drawing.Point(56, 232)
        Me.ChkNecShield.Name = "ChkNecShield"
        Me.ChkNecShield.Size = New System.Drawing.Size(104, 16)
        Me.ChkNecShield.TabIndex = 80
        Me.ChkNecShield.Text = "ネクロ専用盾"
        '
        'ChkPalShield
        '
        Me.ChkPalShield.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkPalShield.Location = New System.Drawing.Point(56, 208)
        Me.ChkPalShield.Name = "ChkPalShield"
        Me.ChkPalShield.Size = New System.Drawing.Size(112, 16)
        Me.ChkPalShield.TabIndex = 79
        Me.ChkPalShield.Text = "パラディン専用盾"
        '
        'ChkHelm
        '
        Me.ChkHelm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkHelm.Location = New System.Drawing.Point(56, 80)
        Me.ChkHelm.Name = "ChkHelm"
        Me.ChkHelm.Size = New System.Drawing.Size(104, 16)
        Me.ChkHelm.TabIndex = 73
        Me.ChkHelm.Text = "兜"
        '
        'ChkShield
        '
        Me.ChkShield.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkShield.Location = New System.Drawing.Point(56, 184)
        Me.ChkShield.Name = "ChkShield"
        Me.ChkShield.Size = New System.Drawing.Size(104, 16)
        Me.ChkShield.TabIndex = 78
        Me.ChkShield.Text = "盾"
        '
        'ChkDruHelm
        '
        Me.ChkDruHelm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkDruHelm.Location = New System.Drawing.Point(56, 152)
        Me.ChkDruHelm.Name = "ChkDruHelm"
        Me.ChkDruHelm.Size = New System.Drawing.Size(104, 16)
        Me.ChkDruHelm.TabIndex = 76
        Me.ChkDruHelm.Text = "ドルイド専用兜"
        '
        'ChkBrbHelm
        '
        Me.ChkBrbHelm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkBrbHelm.Location = New System.Drawing.Point(56, 128)
        Me.ChkBrbHelm.Name = "ChkBrbHelm"
        Me.ChkBrbHelm.Size = New System.Drawing.Size(120, 16)
        Me.ChkBrbHelm.TabIndex = 75
        Me.ChkBrbHelm.Text = "バーバリアン専用兜"
        '
        'ChkArmor
        '
        Me.ChkArmor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkArmor.Location = New System.Drawing.Point(32, 48)
        Me.ChkArmor.Name = "ChkArmor"
        Me.ChkArmor.Size = New System.Drawing.Size(104, 16)
        Me.ChkArmor.TabIndex = 71
        Me.ChkArmor.Text = "鎧"
        '
        'GrpMele
        '
        Me.GrpMele.Controls.Add(Me.ChkClub)
        Me.GrpMele.Controls.Add(Me.ChkAsnClow)
        Me.GrpMele.Controls.Add(Me.ChkWand)
        Me.GrpMele.Controls.Add(Me.ChkDagger)
        Me.GrpMele.Controls.Add(Me.ChkScepter)
        Me.GrpMele.Controls.Add(Me.ChkAxe)
        Me.GrpMele.Controls.Add(Me.ChkSword)
        Me.GrpMele.Controls.Add(Me.ChkMace)
        Me.GrpMele.Controls.Add(Me.ChkHammer)
        Me.GrpMele.Controls.Add(Me.ChkPolearm)
        Me.GrpMele.Controls.Add(Me.ChkSpear)
        Me.GrpMele.Controls.Add(Me.ChkStaf)
        Me.GrpMele.Controls.Add(Me.ChkAmaSpear)
        Me.GrpMele.Controls.Add(Me.BtnBaseMace)
        Me.GrpMele.Controls.Add(Me.BtnBaseMele)
        Me.GrpMele.Enabled = False
        Me.GrpMele.Location = New System.Drawing.Point(8, 112)
        Me.GrpMele.Name = "GrpMele"
        Me.GrpMele.Size = New System.Drawing.Size(184, 360)
        Me.GrpMele.TabIndex = 205
        Me.GrpMele.TabStop = False
        Me.GrpMele.Text = "近距離武器"
        '
        'ChkClub
        '
        Me.ChkClub.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkClub.Location = New System.Drawing.Point(56, 96)
        Me.ChkClub.Name = "ChkClub"
        Me.ChkClub.Size = New System.Drawing.Size(104, 16)
        Me.ChkClub.TabIndex = 54
        Me.ChkClub.Text = "クラブ"
        Me.PopHint.SetToolTip(Me.ChkClub, "クラブ/スパイク付きクラブ")
        '
        'ChkAsnClow
        '
        Me.ChkAsnClow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkAsnClow.Location = New System.Drawing.Point(32, 240)
        Me.ChkAsnClow.Name = "ChkAsnClow"
        Me.ChkAsnClow.Size = New System.Drawing.Size(104, 16)
        Me.ChkAsnClow.TabIndex = 60
        Me.ChkAsnClow.Text = "アサシン専用爪"
        '
        'ChkWand
        '
        Me.ChkWand.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkWand.Location = New System.Drawing.Point(32, 216)
        Me.ChkWand.Name = "ChkWand"
        Me.ChkWand.Size = New System.Drawing.Size(104, 16)
        Me.ChkWand.TabIndex = 59
        Me.ChkWand.Text = "ワンド"
        '
        'ChkDagger
        '
        Me.ChkDagger.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkDagger.Location = New System.Drawing.Point(32, 192)
        Me.ChkDagger.Name = "ChkDagger"
        Me.ChkDagger.Size = New System.Drawing.Size(104, 16)
        Me.ChkDagger.TabIndex = 58
        Me.ChkDagger.Text = "ダガー"
        '
        'ChkScepter
        '
        Me.ChkScepter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkScepter.Location = New System.Drawing.Point(32, 168)
        Me.ChkScepter.Name = "ChkScepter"
        Me.ChkScepter.Size = New System.Drawing.Size(104, 16)
        Me.ChkScepter.TabIndex = 57
        Me.ChkScepter.Text = "セプター"
        '
        'ChkAxe
        '
        Me.ChkAxe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkAxe.Location = New System.Drawing.Point(32, 48)
        Me.ChkAxe.Name = "ChkAxe"
        Me.ChkAxe.Size = New System.Drawing.Size(104, 16)
        Me.ChkAxe.TabIndex = 51
        Me.ChkAxe.Text = "アックス"
        '
        'ChkSword
        '
        Me.ChkSword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkSword.Location = New System.Drawing.Point(32, 72)
        Me.ChkSword.Name = "ChkSword"
        Me.ChkSword.Size = New System.Drawing.Size(104, 16)
        Me.ChkSword.TabIndex = 52
        Me.ChkSword.Text = "ソード"
        '
        'ChkMace
        '
        Me.ChkMace.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkMace.Location = New System.Drawing.Point(56, 120)
        Me.ChkMace.Name = "ChkMace"
        Me.ChkMace.Size = New System.Drawing.Size(104, 16)
        Me.ChkMace.TabIndex = 55
        Me.ChkMace.Text = "メイス"
        Me.PopHint.SetToolTip(Me.ChkMace, "メイス/モーニングスター/フレイル")
        '
        'ChkHammer
        '
        Me.ChkHammer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkHammer.Location = New System.Drawing.Point(56, 144)
        Me.ChkHammer.Name = "ChkHammer"
        Me.ChkHammer.Size = New System.Drawing.Size(104, 16)
        Me.ChkHammer.TabIndex = 56
        Me.ChkHammer.Text = "ハンマー"
        Me.PopHint.SetToolTip(Me.ChkHammer, "ウォーハンマー/モール/グレートモール")
        '
        'ChkPolearm
        '
        Me.ChkPolearm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkPolearm.Location = New System.Drawing.Point(32, 264)
        Me.ChkPolearm.Name = "ChkPolearm"
        Me.ChkPolearm.Size = New System.Drawing.Size(104, 16)
        Me.ChkPolearm.TabIndex = 61
        Me.ChkPolearm.Text = "ポールアーム"
        '
        'ChkSpear
        '
        Me.ChkSpear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkSpear.Location = New System.Drawing.Point(32, 288)
        Me.ChkSpear.Name = "ChkSpear"
        Me.ChkSpear.Size = New System.Drawing.Size(104, 16)
        Me.ChkSpear.TabIndex = 62
        Me.ChkSpear.Text = "スピア"
        '
        'ChkStaf
        '
        Me.ChkStaf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkStaf.Location = New System.Drawing.Point(32, 312)
        Me.ChkStaf.Name = "ChkStaf"
        Me.ChkStaf.Size = New System.Drawing.Size(104, 16)
        Me.ChkStaf.TabIndex = 63
        Me.ChkStaf.Text = "スタッフ"
        '
        'ChkAmaSpear
        '
        Me.ChkAmaSpear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkAmaSpear.Location = New System.Drawing.Point(32, 336)
        Me.ChkAmaSpear.Name = "ChkAmaSpear"
        Me.ChkAmaSpear.Size = New System.Drawing.Size(104, 16)
        Me.ChkAmaSpear.TabIndex = 64
        Me.ChkAmaSpear.Text = "アマゾン専用槍"
        '
        'BtnBaseMace
        '
        Me.BtnBaseMace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseMace.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseMace.Location = New System.Drawing.Point(24, 96)
        Me.BtnBaseMace.Name = "BtnBaseMace"
        Me.BtnBaseMace.Size = New System.Drawing.Size(24, 56)
        Me.BtnBaseMace.TabIndex = 53
        Me.BtnBaseMace.Text = "メイス"
        '
        'BtnBaseMele
        '
        Me.BtnBaseMele.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBaseMele.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBaseMele.Location = New System.Drawing.Point(24, 16)
        Me.BtnBaseMele.Name = "BtnBaseMele"
        Me.BtnBaseMele.Size = New System.Drawing.Size(144, 23)
        Me.BtnBaseMele.TabIndex = 50
        Me.BtnBaseMele.Text = "近距離武器を全てチェック"
        Me.BtnBaseMele.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkSorOrb
        '
        Me.ChkSorOrb.Enabled = False
        Me.ChkSorOrb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkSorOrb.Location = New System.Drawing.Point(40, 480)
        Me.ChkSorOrb.Name = "ChkSorOrb"
        Me.ChkSorOrb.Size = New System.Drawing.Size(128, 16)
        Me.ChkSorOrb.TabIndex = 65
        Me.ChkSorOrb.Text = "ソーサレス専用オーブ"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GrpModLvl)
        Me.TabPage3.Controls.Add(Me.GrpMod)
        Me.TabPage3.Controls.Add(Me.ChkModMain)
        Me.TabPage3.Controls.Add(Me.GrpModFree)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(416, 511)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "性能で探す"
        '
        'GrpModLvl
        '
        Me.GrpModLvl.Controls.Add(Me.LblModLvlTo)
        Me.GrpModLvl.Controls.Add(Me.LblModLvlMax)
        Me.GrpModLvl.Controls.Add(Me.TxtModLvlMax)
        Me.GrpModLvl.Controls.Add(Me.LblModLvlMin)
        Me.GrpModLvl.Controls.Add(Me.TxtModLvlMin)
        Me.GrpModLvl.Controls.Add(Me.ChkModLvl)
        Me.GrpModLvl.Enabled = False
        Me.GrpModLvl.Location = New System.Drawing.Point(256, 360)
        Me.GrpModLvl.Name = "GrpModLvl"
        Me.GrpModLvl.Size = New System.Drawing.Size(152, 128)
        Me.GrpModLvl.TabIndex = 217
        Me.GrpModLvl.TabStop = False
        Me.GrpModLvl.Text = "必要最小レベル"
        '
        'LblModLvlTo
        '
        Me.LblModLvlTo.Enabled = False
        Me.LblModLvlTo.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LblModLvlTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModLvlTo.Location = New System.Drawing.Point(56, 72)
        Me.LblModLvlTo.Name = "LblModLvlTo"
        Me.LblModLvlTo.Size = New System.Drawing.Size(40, 16)
        Me.LblModLvlTo.TabIndex = 5
        Me.LblModLvlTo.Text = "～"
        Me.LblModLvlTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LblModLvlMax
        '
        Me.LblModLvlMax.Enabled = False
        Me.LblModLvlMax.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LblModLvlMax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModLvlMax.Location = New System.Drawing.Point(112, 96)
        Me.LblModLvlMax.Name = "LblModLvlMax"
        Me.LblModLvlMax.Size = New System.Drawing.Size(32, 16)
        Me.LblModLvlMax.TabIndex = 219
        Me.LblModLvlMax.Text = "以下"
        Me.LblModLvlMax.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TxtModLvlMax
        '
        Me.TxtModLvlMax.Enabled = False
        Me.TxtModLvlMax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModLvlMax.Location = New System.Drawing.Point(80, 96)
        Me.TxtModLvlMax.Name = "TxtModLvlMax"
        Me.TxtModLvlMax.Size = New System.Drawing.Size(32, 19)
        Me.TxtModLvlMax.TabIndex = 118
        Me.TxtModLvlMax.Text = ""
        '
        'LblModLvlMin
        '
        Me.LblModLvlMin.Enabled = False
        Me.LblModLvlMin.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LblModLvlMin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModLvlMin.Location = New System.Drawing.Point(40, 48)
        Me.LblModLvlMin.Name = "LblModLvlMin"
        Me.LblModLvlMin.Size = New System.Drawing.Size(40, 16)
        Me.LblModLvlMin.TabIndex = 218
        Me.LblModLvlMin.Text = "以上"
        Me.LblModLvlMin.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TxtModLvlMin
        '
        Me.TxtModLvlMin.Enabled = False
        Me.TxtModLvlMin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModLvlMin.Location = New System.Drawing.Point(8, 48)
        Me.TxtModLvlMin.Name = "TxtModLvlMin"
        Me.TxtModLvlMin.Size = New System.Drawing.Size(32, 19)
        Me.TxtModLvlMin.TabIndex = 1
        Me.TxtModLvlMin.Text = ""
        '
        'ChkModLvl
        '
        Me.ChkModLvl.Enabled = False
        Me.ChkModLvl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModLvl.Location = New System.Drawing.Point(8, 16)
        Me.ChkModLvl.Name = "ChkModLvl"
        Me.ChkModLvl.TabIndex = 116
        Me.ChkModLvl.Text = "レベルを指定"
        '
        'GrpMod
        '
        Me.GrpMod.Controls.Add(Me.CmbModClass)
        Me.GrpMod.Controls.Add(Me.LblModMf)
        Me.GrpMod.Controls.Add(Me.TxtModMf)
        Me.GrpMod.Controls.Add(Me.CmbModEleDamUp)
        Me.GrpMod.Controls.Add(Me.CmbModEResi)
        Me.GrpMod.Controls.Add(Me.CmbModResi)
        Me.GrpMod.Controls.Add(Me.CmbModEleDam)
        Me.GrpMod.Controls.Add(Me.ChkModEleDamUp)
        Me.GrpMod.Controls.Add(Me.ChkModEResi)
        Me.GrpMod.Controls.Add(Me.LblModEleDam)
        Me.GrpMod.Controls.Add(Me.TxtModEleDam)
        Me.GrpMod.Controls.Add(Me.LblModFcr)
        Me.GrpMod.Controls.Add(Me.LblModResi)
        Me.GrpMod.Controls.Add(Me.LblModEDef)
        Me.GrpMod.Controls.Add(Me.LblModIas)
        Me.GrpMod.Controls.Add(Me.LblModEDam)
        Me.GrpMod.Controls.Add(Me.TxtModFcr)
        Me.GrpMod.Controls.Add(Me.TxtModResi)
        Me.GrpMod.Controls.Add(Me.TxtModEDef)
        Me.GrpMod.Controls.Add(Me.TxtModIas)
        Me.GrpMod.Controls.Add(Me.TxtModEDam)
        Me.GrpMod.Controls.Add(Me.ChkModEleDam)
        Me.GrpMod.Controls.Add(Me.ChkModEDam)
        Me.GrpMod.Controls.Add(Me.ChkModIas)
        Me.GrpMod.Controls.Add(Me.ChkModLs)
        Me.GrpMod.Controls.Add(Me.ChkModMf)
        Me.GrpMod.Controls.Add(Me.ChkModCs)
        Me.GrpMod.Controls.Add(Me.ChkModCb)
        Me.GrpMod.Controls.Add(Me.ChkModEDef)
        Me.GrpMod.Controls.Add(Me.ChkModResi)
        Me.GrpMod.Controls.Add(Me.ChkModSkill)
        Me.GrpMod.Controls.Add(Me.ChkMod0Skill)
        Me.GrpMod.Controls.Add(Me.ChkModFcr)
        Me.GrpMod.Controls.Add(Me.ChkModZod)
        Me.GrpMod.Controls.Add(Me.ChkModEAura)
        Me.GrpMod.Controls.Add(Me.ChkModSkillC)
        Me.GrpMod.Controls.Add(Me.ChkModWA)
        Me.GrpMod.Enabled = False
        Me.GrpMod.Location = New System.Drawing.Point(8, 32)
        Me.GrpMod.Name = "GrpMod"
        Me.GrpMod.Size = New System.Drawing.Size(240, 456)
        Me.GrpMod.TabIndex = 208
        Me.GrpMod.TabStop = False
        Me.GrpMod.Text = "魔法効果"
        '
        'CmbModClass
        '
        Me.CmbModClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModClass.Items.AddRange(New Object() {"全スキル", "アマゾン", "アサシン", "バーバリアン", "ドルイド", "ネクロマンサー", "パラディン", "ソーサレス"})
        Me.CmbModClass.Location = New System.Drawing.Point(128, 232)
        Me.CmbModClass.Name = "CmbModClass"
        Me.CmbModClass.Size = New System.Drawing.Size(88, 20)
        Me.CmbModClass.TabIndex = 99
        Me.CmbModClass.Visible = False
        '
        'LblModMf
        '
        Me.LblModMf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModMf.Location = New System.Drawing.Point(184, 424)
        Me.LblModMf.Name = "LblModMf"
        Me.LblModMf.Size = New System.Drawing.Size(48, 23)
        Me.LblModMf.TabIndex = 215
        Me.LblModMf.Text = "％以上"
        Me.LblModMf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModMf.Visible = False
        '
        'TxtModMf
        '
        Me.TxtModMf.ContextMenu = Me.ContextMf
        Me.TxtModMf.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModMf.Location = New System.Drawing.Point(144, 424)
        Me.TxtModMf.Name = "TxtModMf"
        Me.TxtModMf.Size = New System.Drawing.Size(40, 19)
        Me.TxtModMf.TabIndex = 111
        Me.TxtModMf.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModMf, "右クリック：クイック入力")
        Me.TxtModMf.Visible = False
        '
        'ContextMf
        '
        Me.ContextMf.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMf20, Me.MenuMf40, Me.MenuMf60, Me.MenuMf80, Me.MenuMf100})
        Me.ContextMf.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuMf20
        '
        Me.MenuMf20.Index = 0
        Me.MenuMf20.Text = "20"
        '
        'MenuMf40
        '
        Me.MenuMf40.Index = 1
        Me.MenuMf40.Text = "40"
        '
        'MenuMf60
        '
        Me.MenuMf60.Index = 2
        Me.MenuMf60.Text = "60"
        '
        'MenuMf80
        '
        Me.MenuMf80.Index = 3
        Me.MenuMf80.Text = "80"
        '
        'MenuMf100
        '
        Me.MenuMf100.Index = 4
        Me.MenuMf100.Text = "100"
        '
        'CmbModEleDamUp
        '
        Me.CmbModEleDamUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModEleDamUp.Items.AddRange(New Object() {"炎", "雷", "冷気", "毒"})
        Me.CmbModEleDamUp.Location = New System.Drawing.Point(128, 280)
        Me.CmbModEleDamUp.Name = "CmbModEleDamUp"
        Me.CmbModEleDamUp.Size = New System.Drawing.Size(48, 20)
        Me.CmbModEleDamUp.TabIndex = 103
        Me.CmbModEleDamUp.Visible = False
        '
        'CmbModEResi
        '
        Me.CmbModEResi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModEResi.Items.AddRange(New Object() {"炎", "雷", "冷気", "毒"})
        Me.CmbModEResi.Location = New System.Drawing.Point(128, 256)
        Me.CmbModEResi.Name = "CmbModEResi"
        Me.CmbModEResi.Size = New System.Drawing.Size(48, 20)
        Me.CmbModEResi.TabIndex = 101
        Me.CmbModEResi.Visible = False
        '
        'CmbModResi
        '
        Me.CmbModResi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModResi.Items.AddRange(New Object() {"炎", "雷", "冷気", "毒", "全耐性"})
        Me.CmbModResi.Location = New System.Drawing.Point(112, 208)
        Me.CmbModResi.Name = "CmbModResi"
        Me.CmbModResi.Size = New System.Drawing.Size(48, 20)
        Me.CmbModResi.TabIndex = 96
        Me.CmbModResi.Visible = False
        '
        'CmbModEleDam
        '
        Me.CmbModEleDam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModEleDam.Items.AddRange(New Object() {"炎", "雷", "冷気", "毒", "無属性", "全合計"})
        Me.CmbModEleDam.Location = New System.Drawing.Point(112, 64)
        Me.CmbModEleDam.Name = "CmbModEleDam"
        Me.CmbModEleDam.Size = New System.Drawing.Size(48, 20)
        Me.CmbModEleDam.TabIndex = 87
        Me.CmbModEleDam.Visible = False
        '
        'ChkModEleDamUp
        '
        Me.ChkModEleDamUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEleDamUp.Location = New System.Drawing.Point(16, 280)
        Me.ChkModEleDamUp.Name = "ChkModEleDamUp"
        Me.ChkModEleDamUp.Size = New System.Drawing.Size(112, 24)
        Me.ChkModEleDamUp.TabIndex = 102
        Me.ChkModEleDamUp.Text = "属性ダメージ上昇"
        '
        'ChkModEResi
        '
        Me.ChkModEResi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEResi.Location = New System.Drawing.Point(16, 256)
        Me.ChkModEResi.Name = "ChkModEResi"
        Me.ChkModEResi.TabIndex = 100
        Me.ChkModEResi.Text = "敵レジスト修正"
        '
        'LblModEleDam
        '
        Me.LblModEleDam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModEleDam.Location = New System.Drawing.Point(200, 64)
        Me.LblModEleDam.Name = "LblModEleDam"
        Me.LblModEleDam.Size = New System.Drawing.Size(32, 23)
        Me.LblModEleDam.TabIndex = 211
        Me.LblModEleDam.Text = "以上"
        Me.LblModEleDam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModEleDam.Visible = False
        '
        'TxtModEleDam
        '
        Me.TxtModEleDam.ContextMenu = Me.ContextEleDam
        Me.TxtModEleDam.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModEleDam.Location = New System.Drawing.Point(160, 64)
        Me.TxtModEleDam.Name = "TxtModEleDam"
        Me.TxtModEleDam.Size = New System.Drawing.Size(40, 19)
        Me.TxtModEleDam.TabIndex = 88
        Me.TxtModEleDam.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModEleDam, "最小値と最大値の合計を入力")
        Me.TxtModEleDam.Visible = False
        '
        'ContextEleDam
        '
        Me.ContextEleDam.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuEledam200, Me.MenuEledam400, Me.MenuEledam600, Me.MenuEledam800, Me.MenuEledam1000})
        Me.ContextEleDam.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuEledam200
        '
        Me.MenuEledam200.Index = 0
        Me.MenuEledam200.Text = "200"
        '
        'MenuEledam400
        '
        Me.MenuEledam400.Index = 1
        Me.MenuEledam400.Text = "400"
        '
        'MenuEledam600
        '
        Me.MenuEledam600.Index = 2
        Me.MenuEledam600.Text = "600"
        '
        'MenuEledam800
        '
        Me.MenuEledam800.Index = 3
        Me.MenuEledam800.Text = "800"
        '
        'MenuEledam1000
        '
        Me.MenuEledam1000.Index = 4
        Me.MenuEledam1000.Text = "1000"
        '
        'LblModFcr
        '
        Me.LblModFcr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModFcr.Location = New System.Drawing.Point(184, 328)
        Me.LblModFcr.Name = "LblModFcr"
        Me.LblModFcr.Size = New System.Drawing.Size(48, 23)
        Me.LblModFcr.TabIndex = 214
        Me.LblModFcr.Text = "％以上"
        Me.LblModFcr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModFcr.Visible = False
        '
        'LblModResi
        '
        Me.LblModResi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModResi.Location = New System.Drawing.Point(200, 208)
        Me.LblModResi.Name = "LblModResi"
        Me.LblModResi.Size = New System.Drawing.Size(32, 23)
        Me.LblModResi.TabIndex = 213
        Me.LblModResi.Text = "以上"
        Me.LblModResi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModResi.Visible = False
        '
        'LblModEDef
        '
        Me.LblModEDef.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModEDef.Location = New System.Drawing.Point(184, 184)
        Me.LblModEDef.Name = "LblModEDef"
        Me.LblModEDef.Size = New System.Drawing.Size(48, 23)
        Me.LblModEDef.TabIndex = 212
        Me.LblModEDef.Text = "％以上"
        Me.LblModEDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModEDef.Visible = False
        '
        'LblModIas
        '
        Me.LblModIas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModIas.Location = New System.Drawing.Point(184, 40)
        Me.LblModIas.Name = "LblModIas"
        Me.LblModIas.Size = New System.Drawing.Size(48, 23)
        Me.LblModIas.TabIndex = 210
        Me.LblModIas.Text = "％以上"
        Me.LblModIas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModIas.Visible = False
        '
        'LblModEDam
        '
        Me.LblModEDam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModEDam.Location = New System.Drawing.Point(184, 16)
        Me.LblModEDam.Name = "LblModEDam"
        Me.LblModEDam.Size = New System.Drawing.Size(48, 23)
        Me.LblModEDam.TabIndex = 209
        Me.LblModEDam.Text = "％以上"
        Me.LblModEDam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblModEDam.Visible = False
        '
        'TxtModFcr
        '
        Me.TxtModFcr.ContextMenu = Me.ContexFcr
        Me.TxtModFcr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModFcr.Location = New System.Drawing.Point(144, 328)
        Me.TxtModFcr.Name = "TxtModFcr"
        Me.TxtModFcr.Size = New System.Drawing.Size(40, 19)
        Me.TxtModFcr.TabIndex = 106
        Me.TxtModFcr.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModFcr, "右クリック：クイック入力")
        Me.TxtModFcr.Visible = False
        '
        'ContexFcr
        '
        Me.ContexFcr.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFcr10, Me.MenuFcr20, Me.MenuFcr30, Me.MenuFcr40, Me.MenuFcr50})
        Me.ContexFcr.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuFcr10
        '
        Me.MenuFcr10.Index = 0
        Me.MenuFcr10.Text = "10"
        '
        'MenuFcr20
        '
        Me.MenuFcr20.Index = 1
        Me.MenuFcr20.Text = "20"
        '
        'MenuFcr30
        '
        Me.MenuFcr30.Index = 2
        Me.MenuFcr30.Text = "30"
        '
        'MenuFcr40
        '
        Me.MenuFcr40.Index = 3
        Me.MenuFcr40.Text = "40"
        '
        'MenuFcr50
        '
        Me.MenuFcr50.Index = 4
        Me.MenuFcr50.Text = "50"
        '
        'TxtModResi
        '
        Me.TxtModResi.ContextMenu = Me.ContextResi
        Me.TxtModResi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModResi.Location = New System.Drawing.Point(160, 208)
        Me.TxtModResi.Name = "TxtModResi"
        Me.TxtModResi.Size = New System.Drawing.Size(40, 19)
        Me.TxtModResi.TabIndex = 97
        Me.TxtModResi.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModResi, "右クリック：クイック入力")
        Me.TxtModResi.Visible = False
        '
        'ContextResi
        '
        Me.ContextResi.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuResi50, Me.MenuResi100, Me.MenuResi150, Me.MenuResi200, Me.MenuResi250, Me.MenuResi300})
        Me.ContextResi.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuResi50
        '
        Me.MenuResi50.Index = 0
        Me.MenuResi50.Text = "20"
        '
        'MenuResi100
        '
        Me.MenuResi100.Index = 1
        Me.MenuResi100.Text = "30"
        '
        'MenuResi150
        '
        Me.MenuResi150.Index = 2
        Me.MenuResi150.Text = "40"
        '
        'MenuResi200
        '
        Me.MenuResi200.Index = 3
        Me.MenuResi200.Text = "50"
        '
        'MenuResi250
        '
        Me.MenuResi250.Index = 4
        Me.MenuResi250.Text = "60"
        '
        'MenuResi300
        '
        Me.MenuResi300.Index = 5
        Me.MenuResi300.Text = "70"
        '
        'TxtModEDef
        '
        Me.TxtModEDef.ContextMenu = Me.ContextEDef
        Me.TxtModEDef.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModEDef.Location = New System.Drawing.Point(144, 184)
        Me.TxtModEDef.Name = "TxtModEDef"
        Me.TxtModEDef.Size = New System.Drawing.Size(40, 19)
        Me.TxtModEDef.TabIndex = 94
        Me.TxtModEDef.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModEDef, "右クリック：クイック入力")
        Me.TxtModEDef.Visible = False
        '
        'ContextEDef
        '
        Me.ContextEDef.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuEdef100, Me.MenuEdef150, Me.MenuEdef200, Me.MenuEdef250})
        Me.ContextEDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuEdef100
        '
        Me.MenuEdef100.Index = 0
        Me.MenuEdef100.Text = "100"
        '
        'MenuEdef150
        '
        Me.MenuEdef150.Index = 1
        Me.MenuEdef150.Text = "150"
        '
        'MenuEdef200
        '
        Me.MenuEdef200.Index = 2
        Me.MenuEdef200.Text = "200"
        '
        'MenuEdef250
        '
        Me.MenuEdef250.Index = 3
        Me.MenuEdef250.Text = "250"
        '
        'TxtModIas
        '
        Me.TxtModIas.ContextMenu = Me.ContextIas
        Me.TxtModIas.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModIas.Location = New System.Drawing.Point(144, 40)
        Me.TxtModIas.Name = "TxtModIas"
        Me.TxtModIas.Size = New System.Drawing.Size(40, 19)
        Me.TxtModIas.TabIndex = 85
        Me.TxtModIas.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModIas, "右クリック：クイック入力")
        Me.TxtModIas.Visible = False
        '
        'ContextIas
        '
        Me.ContextIas.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuIas20, Me.MenuIas30, Me.MenuIas40, Me.MenuIas50, Me.MenuIas60})
        Me.ContextIas.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuIas20
        '
        Me.MenuIas20.Index = 0
        Me.MenuIas20.Text = "20"
        '
        'MenuIas30
        '
        Me.MenuIas30.Index = 1
        Me.MenuIas30.Text = "30"
        '
        'MenuIas40
        '
        Me.MenuIas40.Index = 2
        Me.MenuIas40.Text = "40"
        '
        'MenuIas50
        '
        Me.MenuIas50.Index = 3
        Me.MenuIas50.Text = "50"
        '
        'MenuIas60
        '
        Me.MenuIas60.Index = 4
        Me.MenuIas60.Text = "60"
        '
        'TxtModEDam
        '
        Me.TxtModEDam.ContextMenu = Me.ContxtEDam
        Me.TxtModEDam.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtModEDam.Location = New System.Drawing.Point(144, 16)
        Me.TxtModEDam.Name = "TxtModEDam"
        Me.TxtModEDam.Size = New System.Drawing.Size(40, 19)
        Me.TxtModEDam.TabIndex = 83
        Me.TxtModEDam.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModEDam, "右クリック：クイック入力")
        Me.TxtModEDam.Visible = False
        '
        'ContxtEDam
        '
        Me.ContxtEDam.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuEd150, Me.MenuEd200, Me.MenuEd250, Me.MenuEd300, Me.MenuEd350, Me.MenuEd400})
        Me.ContxtEDam.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuEd150
        '
        Me.MenuEd150.Index = 0
        Me.MenuEd150.Text = "150"
        '
        'MenuEd200
        '
        Me.MenuEd200.Index = 1
        Me.MenuEd200.Text = "200"
        '
        'MenuEd250
        '
        Me.MenuEd250.Index = 2
        Me.MenuEd250.Text = "250"
        '
        'MenuEd300
        '
        Me.MenuEd300.Index = 3
        Me.MenuEd300.Text = "300"
        '
        'MenuEd350
        '
        Me.MenuEd350.Index = 4
        Me.MenuEd350.Text = "350"
        '
        'MenuEd400
        '
        Me.MenuEd400.Index = 5
        Me.MenuEd400.Text = "400"
        '
        'ChkModEleDam
        '
        Me.ChkModEleDam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEleDam.Location = New System.Drawing.Point(16, 64)
        Me.ChkModEleDam.Name = "ChkModEleDam"
        Me.ChkModEleDam.Size = New System.Drawing.Size(88, 24)
        Me.ChkModEleDam.TabIndex = 86
        Me.ChkModEleDam.Text = "属性ダメージ"
        '
        'ChkModEDam
        '
        Me.ChkModEDam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEDam.Location = New System.Drawing.Point(16, 16)
        Me.ChkModEDam.Name = "ChkModEDam"
        Me.ChkModEDam.TabIndex = 82
        Me.ChkModEDam.Text = "ダメージ強化"
        '
        'ChkModIas
        '
        Me.ChkModIas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModIas.Location = New System.Drawing.Point(16, 40)
        Me.ChkModIas.Name = "ChkModIas"
        Me.ChkModIas.TabIndex = 84
        Me.ChkModIas.Text = "攻撃速度"
        '
        'ChkModLs
        '
        Me.ChkModLs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModLs.Location = New System.Drawing.Point(16, 88)
        Me.ChkModLs.Name = "ChkModLs"
        Me.ChkModLs.TabIndex = 89
        Me.ChkModLs.Text = "ライフ吸収"
        '
        'ChkModMf
        '
        Me.ChkModMf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModMf.Location = New System.Drawing.Point(16, 424)
        Me.ChkModMf.Name = "ChkModMf"
        Me.ChkModMf.TabIndex = 110
        Me.ChkModMf.Text = "マジックファインド"
        '
        'ChkModCs
        '
        Me.ChkModCs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModCs.Location = New System.Drawing.Point(16, 136)
        Me.ChkModCs.Name = "ChkModCs"
        Me.ChkModCs.TabIndex = 91
        Me.ChkModCs.Text = "致命打"
        '
        'ChkModCb
        '
        Me.ChkModCb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModCb.Location = New System.Drawing.Point(16, 160)
        Me.ChkModCb.Name = "ChkModCb"
        Me.ChkModCb.TabIndex = 92
        Me.ChkModCb.Text = "壊滅打"
        '
        'ChkModEDef
        '
        Me.ChkModEDef.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEDef.Location = New System.Drawing.Point(16, 184)
        Me.ChkModEDef.Name = "ChkModEDef"
        Me.ChkModEDef.TabIndex = 93
        Me.ChkModEDef.Text = "防御力強化"
        '
        'ChkModResi
        '
        Me.ChkModResi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModResi.Location = New System.Drawing.Point(16, 208)
        Me.ChkModResi.Name = "ChkModResi"
        Me.ChkModResi.Size = New System.Drawing.Size(80, 24)
        Me.ChkModResi.TabIndex = 95
        Me.ChkModResi.Text = "レジスト"
        '
        'ChkModSkill
        '
        Me.ChkModSkill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModSkill.Location = New System.Drawing.Point(16, 232)
        Me.ChkModSkill.Name = "ChkModSkill"
        Me.ChkModSkill.TabIndex = 98
        Me.ChkModSkill.Text = "スキル上昇"
        '
        'ChkMod0Skill
        '
        Me.ChkMod0Skill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkMod0Skill.Location = New System.Drawing.Point(16, 304)
        Me.ChkMod0Skill.Name = "ChkMod0Skill"
        Me.ChkMod0Skill.TabIndex = 104
        Me.ChkMod0Skill.Text = "Oスキル"
        '
        'ChkModFcr
        '
        Me.ChkModFcr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModFcr.Location = New System.Drawing.Point(16, 328)
        Me.ChkModFcr.Name = "ChkModFcr"
        Me.ChkModFcr.TabIndex = 105
        Me.ChkModFcr.Text = "詠唱速度"
        '
        'ChkModZod
        '
        Me.ChkModZod.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModZod.Location = New System.Drawing.Point(16, 352)
        Me.ChkModZod.Name = "ChkModZod"
        Me.ChkModZod.Size = New System.Drawing.Size(144, 24)
        Me.ChkModZod.TabIndex = 107
        Me.ChkModZod.Text = "耐久力回復/破壊不能"
        '
        'ChkModEAura
        '
        Me.ChkModEAura.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModEAura.Location = New System.Drawing.Point(16, 376)
        Me.ChkModEAura.Name = "ChkModEAura"
        Me.ChkModEAura.TabIndex = 108
        Me.ChkModEAura.Text = "装備時オーラ"
        '
        'ChkModSkillC
        '
        Me.ChkModSkillC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModSkillC.Location = New System.Drawing.Point(16, 112)
        Me.ChkModSkillC.Name = "ChkModSkillC"
        Me.ChkModSkillC.TabIndex = 90
        Me.ChkModSkillC.Text = "マナ吸収"
        '
        'ChkModWA
        '
        Me.ChkModWA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModWA.Location = New System.Drawing.Point(16, 400)
        Me.ChkModWA.Name = "ChkModWA"
        Me.ChkModWA.Size = New System.Drawing.Size(112, 24)
        Me.ChkModWA.TabIndex = 109
        Me.ChkModWA.Text = "攻撃時魔法投射"
        '
        'ChkModMain
        '
        Me.ChkModMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ChkModMain.Location = New System.Drawing.Point(8, 8)
        Me.ChkModMain.Name = "ChkModMain"
        Me.ChkModMain.TabIndex = 81
        Me.ChkModMain.Text = "性能で探す"
        '
        'GrpModFree
        '
        Me.GrpModFree.Controls.Add(Me.LblModFree4)
        Me.GrpModFree.Controls.Add(Me.LblModFree3)
        Me.GrpModFree.Controls.Add(Me.LblModFree2)
        Me.GrpModFree.Controls.Add(Me.LblModFree1)
        Me.GrpModFree.Controls.Add(Me.TxtModFree2)
        Me.GrpModFree.Controls.Add(Me.TxtModFree1)
        Me.GrpModFree.Controls.Add(Me.TxtModFree3)
        Me.GrpModFree.Controls.Add(Me.TxtModFree4)
        Me.GrpModFree.Enabled = False
        Me.GrpModFree.Location = New System.Drawing.Point(256, 32)
        Me.GrpModFree.Name = "GrpModFree"
        Me.GrpModFree.Size = New System.Drawing.Size(152, 320)
        Me.GrpModFree.TabIndex = 216
        Me.GrpModFree.TabStop = False
        Me.GrpModFree.Text = "自由入力"
        '
        'LblModFree4
        '
        Me.LblModFree4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModFree4.Location = New System.Drawing.Point(8, 240)
        Me.LblModFree4.Name = "LblModFree4"
        Me.LblModFree4.TabIndex = 42
        Me.LblModFree4.Text = "効果４"
        Me.LblModFree4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblModFree3
        '
        Me.LblModFree3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModFree3.Location = New System.Drawing.Point(8, 168)
        Me.LblModFree3.Name = "LblModFree3"
        Me.LblModFree3.TabIndex = 41
        Me.LblModFree3.Text = "効果３"
        Me.LblModFree3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblModFree2
        '
        Me.LblModFree2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModFree2.Location = New System.Drawing.Point(8, 96)
        Me.LblModFree2.Name = "LblModFree2"
        Me.LblModFree2.TabIndex = 40
        Me.LblModFree2.Text = "効果２"
        Me.LblModFree2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblModFree1
        '
        Me.LblModFree1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblModFree1.Location = New System.Drawing.Point(8, 24)
        Me.LblModFree1.Name = "LblModFree1"
        Me.LblModFree1.Size = New System.Drawing.Size(100, 24)
        Me.LblModFree1.TabIndex = 39
        Me.LblModFree1.Text = "効果１"
        Me.LblModFree1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtModFree2
        '
        Me.TxtModFree2.Location = New System.Drawing.Point(8, 120)
        Me.TxtModFree2.Name = "TxtModFree2"
        Me.TxtModFree2.Size = New System.Drawing.Size(128, 19)
        Me.TxtModFree2.TabIndex = 113
        Me.TxtModFree2.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModFree2, "ここに入力した文字列で検索します")
        '
        'TxtModFree1
        '
        Me.TxtModFree1.Location = New System.Drawing.Point(8, 48)
        Me.TxtModFree1.Name = "TxtModFree1"
        Me.TxtModFree1.Size = New System.Drawing.Size(128, 19)
        Me.TxtModFree1.TabIndex = 112
        Me.TxtModFree1.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModFree1, "ここに入力した文字列で検索します")
        '
        'TxtModFree3
        '
        Me.TxtModFree3.Location = New System.Drawing.Point(8, 192)
        Me.TxtModFree3.Name = "TxtModFree3"
        Me.TxtModFree3.Size = New System.Drawing.Size(128, 19)
        Me.TxtModFree3.TabIndex = 114
        Me.TxtModFree3.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModFree3, "ここに入力した文字列で検索します")
        '
        'TxtModFree4
        '
        Me.TxtModFree4.Location = New System.Drawing.Point(8, 264)
        Me.TxtModFree4.Name = "TxtModFree4"
        Me.TxtModFree4.Size = New System.Drawing.Size(128, 19)
        Me.TxtModFree4.TabIndex = 115
        Me.TxtModFree4.Text = ""
        Me.PopHint.SetToolTip(Me.TxtModFree4, "ここに入力した文字列で検索します")
        '
        'ContextEmpty
        '
        Me.ContextEmpty.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        Me.ContextMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "コピー"
        '
        'PopHint
        '
        Me.PopHint.AutoPopDelay = 8000
        Me.PopHint.InitialDelay = 500
        Me.PopHint.ReshowDelay = 400
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(440, 16)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(360, 152)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 1
        Me.PopHint.SetToolTip(Me.ListView1, "ダブルクリックで別ウィンドウに開きます")
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ルーンワード名"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "バージョン"
        Me.ColumnHeader2.Width = 35
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ベース"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ソケット"
        Me.ColumnHeader4.Width = 20
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "構成ルーン"
        Me.ColumnHeader5.Width = 110
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "レベル"
        Me.ColumnHeader6.Width = 30
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(10, 10)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TaBody
        '
        Me.TaBody.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TaBody.Controls.Add(Me.TabRWBody)
        Me.TaBody.Controls.Add(Me.TabRWCmnt)
        Me.TaBody.ItemSize = New System.Drawing.Size(53, 17)
        Me.TaBody.Location = New System.Drawing.Point(440, 176)
        Me.TaBody.Multiline = True
        Me.TaBody.Name = "TaBody"
        Me.TaBody.SelectedIndex = 0
        Me.TaBody.Size = New System.Drawing.Size(360, 368)
        Me.TaBody.TabIndex = 119
        '
        'TabRWBody
        '
        Me.TabRWBody.Controls.Add(Me.RTxtModBody)
        Me.TabRWBody.Location = New System.Drawing.Point(4, 4)
        Me.TabRWBody.Name = "TabRWBody"
        Me.TabRWBody.Size = New System.Drawing.Size(352, 343)
        Me.TabRWBody.TabIndex = 0
        Me.TabRWBody.Text = "RW詳細"
        '
        'RTxtModBody
        '
        Me.RTxtModBody.BackColor = System.Drawing.SystemColors.ControlText
        Me.RTxtModBody.ContextMenu = Me.ContextMenu1
        Me.RTxtModBody.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!)
        Me.RTxtModBody.Location = New System.Drawing.Point(0, 0)
        Me.RTxtModBody.Name = "RTxtModBody"
        Me.RTxtModBody.ReadOnly = True
        Me.RTxtModBody.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RTxtModBody.Size = New System.Drawing.Size(352, 344)
        Me.RTxtModBody.TabIndex = 2
        Me.RTxtModBody.Text = ""
        '
        'TabRWCmnt
        '
        Me.TabRWCmnt.Controls.Add(Me.TxtRWCmnt)
        Me.TabRWCmnt.Location = New System.Drawing.Point(4, 4)
        Me.TabRWCmnt.Name = "TabRWCmnt"
        Me.TabRWCmnt.Size = New System.Drawing.Size(352, 343)
        Me.TabRWCmnt.TabIndex = 1
        Me.TabRWCmnt.Text = "コメント"
        '
        'TxtRWCmnt
        '
        Me.TxtRWCmnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtRWCmnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.TxtRWCmnt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TxtRWCmnt.Location = New System.Drawing.Point(16, 16)
        Me.TxtRWCmnt.Name = "TxtRWCmnt"
        Me.TxtRWCmnt.Size = New System.Drawing.Size(320, 312)
        Me.TxtRWCmnt.TabIndex = 0
        '
        'ContextMenu2
        '
        Me.ContextMenu2.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuExit, Me.MenuSet, Me.MenuAbout})
        '
        'MenuExit
        '
        Me.MenuExit.Index = 0
        Me.MenuExit.Text = "Exit(&X)"
        '
        'MenuSet
        '
        Me.MenuSet.Index = 1
        Me.MenuSet.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFont, Me.MenuSetting})
        Me.MenuSet.Text = "Setting...(&E)"
        '
        'MenuFont
        '
        Me.MenuFont.Index = 0
        Me.MenuFont.Text = "Font...(&F)"
        '
        'MenuSetting
        '
        Me.MenuSetting.Index = 1
        Me.MenuSetting.Text = "Setting...(&S)"
        '
        'MenuAbout
        '
        Me.MenuAbout.Index = 2
        Me.MenuAbout.Text = "About...(&A)"
        '
        'FontDialog1
        '
        Me.FontDialog1.AllowVerticalFonts = False
        Me.FontDialog1.ShowEffects = False
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(810, 547)
        Me.Controls.Add(Me.TaBody)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RuneWordNavi"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GrpRuneCkmode.ResumeLayout(False)
        Me.GrpRune.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GrpSocketNum.ResumeLayout(False)
        Me.GrpMissile.ResumeLayout(False)
        Me.GrpArmor.ResumeLayout(False)
        Me.GrpMele.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GrpModLvl.ResumeLayout(False)
        Me.GrpMod.ResumeLayout(False)
        Me.GrpModFree.ResumeLayout(False)
        Me.TaBody.ResumeLayout(False)
        Me.TabRWBody.ResumeLayout(False)
        Me.TabRWCmnt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
