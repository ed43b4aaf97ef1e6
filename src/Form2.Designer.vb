Partial Class Form2
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ContextMenuFrm2 As System.Windows.Forms.ContextMenu
    Friend WithEvents ConTxtFrm2 As System.Windows.Forms.MenuItem
    Friend WithEvents TabFrm2 As System.Windows.Forms.TabControl
    Friend WithEvents TabFrm2Bdy As System.Windows.Forms.TabPage
    Friend WithEvents TabFrm2Cmnt As System.Windows.Forms.TabPage
    Friend WithEvents RTxtModBody2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TxtFrm2Cmnt As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.ContextMenuFrm2 = New System.Windows.Forms.ContextMenu()
        Me.ConTxtFrm2 = New System.Windows.Forms.MenuItem()
        Me.TabFrm2 = New System.Windows.Forms.TabControl()
        Me.TabFrm2Bdy = New System.Windows.Forms.TabPage()
        Me.RTxtModBody2 = New System.Windows.Forms.RichTextBox()
        Me.TabFrm2Cmnt = New System.Windows.Forms.TabPage()
        Me.TxtFrm2Cmnt = New System.Windows.Forms.Label()
        Me.TabFrm2.SuspendLayout()
        Me.TabFrm2Bdy.SuspendLayout()
        Me.TabFrm2Cmnt.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuFrm2
        '
        Me.ContextMenuFrm2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConTxtFrm2})
        '
        'ConTxtFrm2
        '
        Me.ConTxtFrm2.Index = 0
        Me.ConTxtFrm2.Text = "コピー"
        '
        'TabFrm2
        '
        Me.TabFrm2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabFrm2.Controls.Add(Me.TabFrm2Bdy)
        Me.TabFrm2.Controls.Add(Me.TabFrm2Cmnt)
        Me.TabFrm2.Location = New System.Drawing.Point(4, 3)
        Me.TabFrm2.Multiline = True
        Me.TabFrm2.Name = "TabFrm2"
        Me.TabFrm2.SelectedIndex = 0
        Me.TabFrm2.Size = New System.Drawing.Size(363, 379)
        Me.TabFrm2.TabIndex = 5
        '
        'TabFrm2Bdy
        '
        Me.TabFrm2Bdy.Controls.Add(Me.RTxtModBody2)
        Me.TabFrm2Bdy.Location = New System.Drawing.Point(4, 4)
        Me.TabFrm2Bdy.Name = "TabFrm2Bdy"
        Me.TabFrm2Bdy.Size = New System.Drawing.Size(355, 354)
        Me.TabFrm2Bdy.TabIndex = 0
        Me.TabFrm2Bdy.Text = "RW詳細"
        '
        'RTxtModBody2
        '
        Me.RTxtModBody2.BackColor = System.Drawing.SystemColors.ControlText
        Me.RTxtModBody2.ContextMenu = Me.ContextMenuFrm2
        Me.RTxtModBody2.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RTxtModBody2.Location = New System.Drawing.Point(0, 0)
        Me.RTxtModBody2.Name = "RTxtModBody2"
        Me.RTxtModBody2.ReadOnly = True
        Me.RTxtModBody2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RTxtModBody2.Size = New System.Drawing.Size(352, 352)
        Me.RTxtModBody2.TabIndex = 5
        Me.RTxtModBody2.Text = ""
        '
        'TabFrm2Cmnt
        '
        Me.TabFrm2Cmnt.Controls.Add(Me.TxtFrm2Cmnt)
        Me.TabFrm2Cmnt.Location = New System.Drawing.Point(4, 4)
        Me.TabFrm2Cmnt.Name = "TabFrm2Cmnt"
        Me.TabFrm2Cmnt.Size = New System.Drawing.Size(355, 354)
        Me.TabFrm2Cmnt.TabIndex = 1
        Me.TabFrm2Cmnt.Text = "コメント"
        '
        'TxtFrm2Cmnt
        '
        Me.TxtFrm2Cmnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFrm2Cmnt.Location = New System.Drawing.Point(16, 16)
        Me.TxtFrm2Cmnt.Name = "TxtFrm2Cmnt"
        Me.TxtFrm2Cmnt.Size = New System.Drawing.Size(320, 320)
        Me.TxtFrm2Cmnt.TabIndex = 0
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(372, 386)
        Me.Controls.Add(Me.TabFrm2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Opacity = 0
        Me.Text = "Form2"
        Me.TabFrm2.ResumeLayout(False)
        Me.TabFrm2Bdy.ResumeLayout(False)
        Me.TabFrm2Cmnt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
