''' <summary>
''' Hides and shows the pages of a TabControl. A TabPage has no working Visible, so hiding takes the
''' page out of the control's TabPages and showing puts the same page back at its place.
''' </summary>
Public Class TabPageManager
    Private _tabControl As TabControl
    Private _tabPages() As TabPage

    Public Sub New(ByVal tabControl As TabControl)
        _tabControl = tabControl
        ReDim _tabPages(tabControl.TabPages.Count - 1)
        For i As Integer = 0 To _tabPages.Length - 1
            _tabPages(i) = tabControl.TabPages(i)
        Next
    End Sub

    ''' <summary>
    ''' index is the page's place when every page is shown.
    ''' </summary>
    Public Sub ChangeTabPageVisible(ByVal index As Integer, ByVal visible As Boolean)
        If _tabControl.TabPages.Contains(_tabPages(index)) = visible Then Exit Sub
        If visible Then
            ' The page goes back after the pages before it that are shown now.
            Dim pos As Integer = 0
            For i As Integer = 0 To index - 1
                If _tabControl.TabPages.Contains(_tabPages(i)) Then pos += 1
            Next
            _tabControl.TabPages.Insert(pos, _tabPages(index))
        Else
            _tabControl.TabPages.Remove(_tabPages(index))
        End If
    End Sub
End Class
