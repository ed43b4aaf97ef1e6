<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LstLang As System.Windows.Forms.ListBox
    Friend WithEvents CmbEnvmt As System.Windows.Forms.ComboBox
    Friend WithEvents GrpEnvmt As System.Windows.Forms.GroupBox
    Friend WithEvents CmbPacth As System.Windows.Forms.ComboBox
    Friend WithEvents ClstPacth As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LstLang = New System.Windows.Forms.ListBox
        Me.CmbEnvmt = New System.Windows.Forms.ComboBox
        Me.GrpEnvmt = New System.Windows.Forms.GroupBox
        Me.ClstPacth = New System.Windows.Forms.CheckedListBox
        Me.CmbPacth = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnOk = New System.Windows.Forms.Button
        Me.GrpEnvmt.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstLang
        '
        Me.LstLang.ItemHeight = 12
        Me.LstLang.Items.AddRange(New Object() {"Japanese", "English"})
        Me.LstLang.Location = New System.Drawing.Point(264, 40)
        Me.LstLang.Name = "LstLang"
        Me.LstLang.Size = New System.Drawing.Size(152, 100)
        Me.LstLang.TabIndex = 0
        '
        'CmbEnvmt
        '
        Me.CmbEnvmt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEnvmt.Items.AddRange(New Object() {"Realm/Ladder", "Realm/NonLadder", "Open/Single"})
        Me.CmbEnvmt.Location = New System.Drawing.Point(8, 24)
        Me.CmbEnvmt.Name = "CmbEnvmt"
        Me.CmbEnvmt.Size = New System.Drawing.Size(121, 20)
        Me.CmbEnvmt.TabIndex = 4
        '
        'GrpEnvmt
        '
        Me.GrpEnvmt.Controls.Add(Me.ClstPacth)
        Me.GrpEnvmt.Controls.Add(Me.CmbPacth)
        Me.GrpEnvmt.Controls.Add(Me.CmbEnvmt)
        Me.GrpEnvmt.Location = New System.Drawing.Point(16, 16)
        Me.GrpEnvmt.Name = "GrpEnvmt"
        Me.GrpEnvmt.Size = New System.Drawing.Size(240, 160)
        Me.GrpEnvmt.TabIndex = 5
        Me.GrpEnvmt.TabStop = False
        Me.GrpEnvmt.Text = "プレイ環境"
        '
        'ClstPacth
        '
        Me.ClstPacth.CheckOnClick = True
        Me.ClstPacth.Items.AddRange(New Object() {"1.09", "1.10", "1.10Realm", "1.10Ladder", "1.11"})
        Me.ClstPacth.Location = New System.Drawing.Point(8, 56)
        Me.ClstPacth.Name = "ClstPacth"
        Me.ClstPacth.Size = New System.Drawing.Size(120, 88)
        Me.ClstPacth.TabIndex = 6
        '
        'CmbPacth
        '
        Me.CmbPacth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPacth.Enabled = False
        Me.CmbPacth.Items.AddRange(New Object() {"1.09", "1.10", "1.11"})
        Me.CmbPacth.Location = New System.Drawing.Point(144, 24)
        Me.CmbPacth.Name = "CmbPacth"
        Me.CmbPacth.Size = New System.Drawing.Size(80, 20)
        Me.CmbPacth.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(264, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "言語"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(344, 152)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(64, 24)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        '
        'BtnOk
        '
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Location = New System.Drawing.Point(280, 152)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(64, 24)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "Ok"
        '
        'Form4
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(432, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpEnvmt)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.LstLang)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form4"
        Me.ShowInTaskbar = False
        Me.Text = "Setting"
        Me.GrpEnvmt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
