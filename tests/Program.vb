Imports System.Reflection

''' <summary>
''' Starts MainForm from the data beside this .exe and acts on it as a user would: its controls are
''' set and their events raised, so the form's own handlers run. Each test gets a new window and
''' app.conf as it was.
''' </summary>
Public Class Program
    Implements IDisposable

    Protected ReadOnly Conf As String = Application.StartupPath & "/data/app.conf"
    Private ReadOnly savedConf As String = File.ReadAllText(Conf)
    Protected Main As MainForm

    Protected Sub Start()
        Main = New MainForm()
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        File.WriteAllText(Conf, savedConf)
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On method, as the control does itself.
    ''' </summary>
    Protected Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' A user's click: a check box or radio button changes its check and raises Click.
    ''' </summary>
    Protected Shared Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs act from inside the modal loop of the dialog that the next step opens.
    ''' </summary>
    Protected Shared Sub OnceModal(ByVal act As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    Protected Function Listed() As String()
        Dim names As New List(Of String)
        For Each item As ListViewItem In Main.ListView1.Items
            names.Add(item.Text)
        Next
        Return names.ToArray()
    End Function

    ''' <summary>
    ''' The list holds just these recipes, in any order.
    ''' </summary>
    Protected Sub AssertListed(ByVal ParamArray names() As String)
        Dim actual() As String = Listed()
        Array.Sort(actual)
        Array.Sort(names)
        Assert.Equal(names, actual)
    End Sub

    Protected Function OpenDetail() As Form2
        For Each f As Form In Application.OpenForms
            If TypeOf f Is Form2 Then Return CType(f, Form2)
        Next
        Return Nothing
    End Function

    Protected Sub SelectRow(ByVal name As String)
        Dim item As ListViewItem = Main.ListView1.FindItemWithText(name)
        item.Focused = True
        item.Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A key pressed on the focused control, handed to it as the message loop does.
    ''' </summary>
    Protected Shared Sub Press(ByVal c As Control, ByVal key As Keys)
        Dim keyDown As Message = Message.Create(c.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        c.PreProcessMessage(keyDown)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The screen shows DrawRectangle's blue outline just left of the box, at its mid-height.
    ''' </summary>
    Protected Shared Function Outlined(ByVal box As Control) As Boolean
        Dim shot As New Bitmap(6, 1)
        Using g As Graphics = Graphics.FromImage(shot)
            g.CopyFromScreen(box.Parent.PointToScreen(New Point(box.Left - 6, box.Top + box.Height \ 2)), Point.Empty, shot.Size)
        End Using
        For x As Integer = 0 To 5
            If shot.GetPixel(x, 0).ToArgb() = Color.RoyalBlue.ToArgb() Then Return True
        Next
        Return False
    End Function

    Protected Function Field(Of T)(ByVal owner As Object, ByVal name As String) As T
        Return CType(owner.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), T)
    End Function
End Class
