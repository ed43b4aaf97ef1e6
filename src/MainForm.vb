' Declares every control of the main window as a field: 33 numbered rune check boxes plus
' ChkRuneMain and a rune combo box, item-type check boxes next to three group boxes, socket-count
' radio buttons, modifier check boxes with value text boxes and labels, and context menus whose
' items carry numbers in their names. Each control field is Friend WithEvents, so any code in the
' assembly can reach it and methods can attach to its events with Handles clauses. Three further
' fields hold a list-view comparer, a settings object and a font for the form's lifetime.
' Declaration order here decides neither layout, tab order nor which menu owns an item.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' All numbered rune check boxes from 1 to 33 appear in this region but out of sequence, with
    ''' 22 first and 21 last; reflection over fields gives no guaranteed order, so a loop over them
    ''' should key on the number in the name.
    ''' </summary>
    Friend WithEvents ChkRune22 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune11 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune10 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune9 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune8 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune7 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune6 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune5 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRuneMain As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' While no entry is selected, a ComboBox reports SelectedIndex as -1 and SelectedItem as
    ''' Nothing, so any reader of CmbRune has to allow for that case.
    ''' </summary>
    Friend WithEvents CmbRune As System.Windows.Forms.ComboBox
    Friend WithEvents ChkRune1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declaring a field creates no control; each stays Nothing until assigned, and a TabPage shows
    ''' only once it is in TabControl1's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ChkRune20 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune19 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune18 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune17 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune16 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune15 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune14 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune13 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune12 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune33 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune32 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune31 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune30 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune29 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune28 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune27 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune26 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune25 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune24 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRune23 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBaseMain As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAxe As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSword As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox also disables each control it contains.
    ''' </summary>
    Friend WithEvents GrpMele As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDagger As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWand As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAsnClow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMace As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPolearm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSpear As System.Windows.Forms.CheckBox
    Friend WithEvents ChkStaf As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAmaSpear As System.Windows.Forms.CheckBox
    Friend WithEvents GrpMissile As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCrsbow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAmaBow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPalShield As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHelm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShield As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDruHelm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBrbHelm As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArmor As System.Windows.Forms.CheckBox
    Friend WithEvents GrpArmor As System.Windows.Forms.GroupBox
    Friend WithEvents ChkNecShield As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSirclet As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSocketNum As System.Windows.Forms.CheckBox
    Friend WithEvents GrpSocketNum As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share a parent container are mutually exclusive, so at most one of these
    ''' five can be checked at a time.
    ''' </summary>
    Friend WithEvents RdoSocketNum2 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoSocketNum3 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoSocketNum4 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoSocketNum5 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoSocketNum6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' One ToolTip component can hold hint text for many controls, each set through SetToolTip with
    ''' the control as key.
    ''' </summary>
    Friend WithEvents PopHint As System.Windows.Forms.ToolTip
    Friend WithEvents GrpRune As System.Windows.Forms.GroupBox
    Friend WithEvents LblRune As System.Windows.Forms.Label
    Friend WithEvents ChkHammer As System.Windows.Forms.CheckBox
    Friend WithEvents ChkScepter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkClub As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Of the modifier check boxes, only EDam, Ias, EDef, Resi, Fcr and EleDam have a TextBox and
    ''' Label field of the same suffix; Ls, Cs, Cb, Skill, 0Skill, Zod, EAura, SkillC and WA have no
    ''' value field here.
    ''' </summary>
    Friend WithEvents ChkModEDam As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModIas As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModLs As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModCs As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModCb As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModEDef As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModResi As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModSkill As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMod0Skill As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModFcr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModZod As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModEAura As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModSkillC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModWA As System.Windows.Forms.CheckBox
    Friend WithEvents GrpMod As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a String and is empty rather than Nothing when cleared, so any
    ''' numeric use of these values must parse the text and handle empty or non-numeric input.
    ''' </summary>
    Friend WithEvents TxtModEDam As System.Windows.Forms.TextBox
    Friend WithEvents TxtModIas As System.Windows.Forms.TextBox
    Friend WithEvents TxtModEDef As System.Windows.Forms.TextBox
    Friend WithEvents TxtModResi As System.Windows.Forms.TextBox
    Friend WithEvents TxtModFcr As System.Windows.Forms.TextBox
    Friend WithEvents LblModEDam As System.Windows.Forms.Label
    Friend WithEvents LblModIas As System.Windows.Forms.Label
    Friend WithEvents LblModEDef As System.Windows.Forms.Label
    Friend WithEvents LblModResi As System.Windows.Forms.Label
    Friend WithEvents LblModFcr As System.Windows.Forms.Label
    Friend WithEvents ChkModEleDam As System.Windows.Forms.CheckBox
    Friend WithEvents LblModEleDam As System.Windows.Forms.Label
    Friend WithEvents TxtModEleDam As System.Windows.Forms.TextBox
    Friend WithEvents ChkModMain As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Four free-text boxes with no paired check box or label field, declared just before the
    ''' GrpModFree group box.
    ''' </summary>
    Friend WithEvents TxtModFree1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtModFree2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtModFree3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtModFree4 As System.Windows.Forms.TextBox
    Friend WithEvents GrpModFree As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ContextMenu and MenuItem are the older WinForms menu classes; a ContextMenu opens only on a
    ''' control whose ContextMenu property refers to it.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ContxtEDam As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' These shortcut entries are MenuItem objects, not TextBoxes. Their Click events fire on the
    ''' menu item, and the target TextBox has to be reached some other way.
    ''' </summary>
    Friend WithEvents MenuEd150 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' In a MenuItem Click handler the sender is the MenuItem; GetContextMenu returns the
    ''' ContextMenu that holds it, and that menu's SourceControl is the control it was opened on.
    ''' </summary>
    Friend WithEvents MenuEd200 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEd250 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextEleDam As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuEledam200 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEledam600 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEledam800 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextIas As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuIas20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuIas30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuIas40 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuIas50 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuIas60 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextEDef As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuEdef100 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEdef150 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEdef200 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextResi As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuResi50 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResi100 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResi150 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResi200 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResi250 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuResi300 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MenuEdef250, MenuEd300 to MenuEd400, MenuEledam400 and MenuEledam1000 are declared away from
    ''' the items whose names they share, but a menu's item order comes from its MenuItems
    ''' collection, so this placement changes nothing on screen.
    ''' </summary>
    Friend WithEvents MenuEdef250 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEd300 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEd350 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEd400 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEledam400 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEledam1000 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents ContexFcr As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuFcr10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ChkRune21 is declared here, at the end of the region, rather than between ChkRune20 and
    ''' ChkRune22; being a field, it behaves the same wherever it is declared.
    ''' </summary>
    Friend WithEvents ChkRune21 As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region
    ''' <summary>
    ''' Held as a field rather than a local, so the same comparer instance lasts across calls; being
    ''' Private, only this class can reach or replace it.
    ''' </summary>
    Private listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Public and without an initializer, so it is Nothing until assigned and any code holding the
    ''' form can read or swap the settings object.
    ''' </summary>
    Public AppConf As SaveObject
    ''' <summary>
    ''' Also Nothing until assigned, so code that applies it to controls must run only after a Font
    ''' has been stored here.
    ''' </summary>
    Public myFont As Font

End Class
