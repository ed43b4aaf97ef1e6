' Starts the application by running a new MainForm, and holds form-level state: a mouse flag, two
' image fields, two helper forms created with the form, and a background brush.
Option Strict Off


Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  Dim Mpoint As Boolean = False   'マウス移動フラグ
  Dim oriImg As System.Drawing.Image   'オリジナル画像
  Dim fullImg As System.Drawing.Image  '最大化用コピー画像
  Dim FlagLstView As Boolean = False

  Dim AboutForm As New Form3
  Dim FrmSeting As New Form4

  ''' <summary>
  ''' The brush takes BackColor when fields initialize, before InitializeComponent runs in the
  ''' constructor.
  ''' </summary>
  Dim DrawBrush As New System.Drawing.SolidBrush(Me.BackColor)

  'Windows フォーム デザイナで必要です。

  <System.STAThread()> _
  Public Shared Sub Main()
    System.Windows.Forms.Application.Run(New MainForm())
  End Sub

  Public Sub New()
    InitializeComponent()
  End Sub

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The components container is disposed only during an explicit Dispose, and only when it is
    ' not Nothing.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

End Class
