''' <summary>
''' Keeps a five-item checked list in step with two combo boxes. Choosing an environment clears the
''' patch combo and every check, then checks a fixed set of items and enables or disables the patch
''' combo. Choosing a patch clears every check, then checks a growing set of items. The environment
''' handler sets CmbPacth.SelectedIndex itself, so the patch handler runs in the middle of it.
''' </summary>
Public Class Form4

#Region "△GrpEnvmt内設定"

    '***********************************************************
    '機能：環境種別コンボ選択したら、それに従って自動的にチェック
    '***********************************************************
    Private Sub CmbEnvmt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEnvmt.SelectedIndexChanged
        Dim i As Integer

        ' Setting -1 fires the patch handler when the index actually changes; no case there
        ' matches -1, so it only clears the checks.
        CmbPacth.SelectedIndex = -1
        ' The list must hold at least five items, because indices 0 to 4 are addressed directly
        ' here and in the patch handler.
        For i = 0 To 4
            ClstPacth.SetItemChecked(i, False)
        Next

        Select Case CmbEnvmt.SelectedIndex
            Case 0 'Realm/Ladder
                CmbPacth.Enabled = False
                For i = 0 To 4
                    ClstPacth.SetItemChecked(i, True)
                Next
            Case 1 'Realm/NonLadder
                CmbPacth.Enabled = False
                For i = 0 To 2
                    ClstPacth.SetItemChecked(i, True)
                Next
                ' Index 3 stays unchecked, so the checked set is items 0, 1, 2 and 4.
                ClstPacth.SetItemChecked(4, True) '1.11にチェック
            Case 2 'Open/Single
                CmbPacth.Enabled = True
                ' This assignment runs the patch handler first, which already checks items 0–2 and
                ' 4; the loop below checks the same set again.
                CmbPacth.SelectedIndex = 2 '1.11を選択
                For i = 0 To 2
                    ClstPacth.SetItemChecked(i, True)
                Next
                ClstPacth.SetItemChecked(4, True) '1.11にチェック
        End Select
    End Sub


    '***********************************************************
    '機能：パッチコンボ選択したら、それに従って自動的にチェック
    '***********************************************************
    Private Sub CmbPacth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPacth.SelectedIndexChanged

        Dim i As Integer
        For i = 0 To 4
            ClstPacth.SetItemChecked(i, False)
        Next

        ' Index 0 checks item 0, index 1 checks items 0–1, and index 2 checks items 0–2 plus 4;
        ' any other index, including -1, leaves everything unchecked.
        Select Case CmbPacth.SelectedIndex
            Case 0 '1.09
                ClstPacth.SetItemChecked(0, True)
            Case 1 '1.10
                For i = 0 To 1
                    ClstPacth.SetItemChecked(i, True)
                Next
            Case 2 '1.11
                For i = 0 To 2
                    ClstPacth.SetItemChecked(i, True)
                Next
                ClstPacth.SetItemChecked(4, True) '1.11にチェック
        End Select
    End Sub


#End Region

#Region "△設定ボタンを押してしまった場合の処理"

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
    End Sub


#End Region

End Class
