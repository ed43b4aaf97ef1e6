''' <summary>
''' Shows text in RTxtModBody2 with a context menu that copies the selection to the clipboard, and
''' fades the window out on close. The Popup handler enables the copy item only when a selection
''' exists. The Closing handler lowers Opacity once, only on Windows NT with major version 5, and
''' then sets Faded.
''' </summary>
Public Class Form2
    Private Faded As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ContextMenuFrm2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuFrm2.Popup
        '選択範囲がないならコピーを無効にする
        If (RTxtModBody2.SelectedText = "") Then
            ConTxtFrm2.Enabled = False
        Else
            ConTxtFrm2.Enabled = True
        End If
    End Sub

    Private Sub ConTxtFrm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConTxtFrm2.Click
        'テキストボックスの選択範囲をクリップボードへコピー
        'クリップボードにデータを設定
        Clipboard.SetDataObject(RTxtModBody2.SelectedText, True)
    End Sub

    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'OSにあったエフェクト
        Dim i As Double
        ' Faded records that the fade has run, so a later Closing does not repeat it.
        If Faded = False Then
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                If Environment.OSVersion.Version.Major = 5 Then
                    ' Opacity steps from 1 toward 0 by 0.02, about fifty synchronous assignments,
                    ' before closing goes on.
                    For i = 1 To 0 Step -0.02
                        Opacity = i
                    Next
                    Faded = True
                End If
            End If
        End If
    End Sub
End Class
