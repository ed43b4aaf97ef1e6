Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblModLvlMin As System.Windows.Forms.Label
    Friend WithEvents LblModLvlMax As System.Windows.Forms.Label
    Friend WithEvents LblModLvlTo As System.Windows.Forms.Label
    Friend WithEvents ContextEmpty As System.Windows.Forms.ContextMenu
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuSet As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFont As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSetting As System.Windows.Forms.MenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ChkSorOrb As System.Windows.Forms.CheckBox
    Friend WithEvents CmbModClass As System.Windows.Forms.ComboBox

End Class
