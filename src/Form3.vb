''' <summary>
''' Shows a randomly chosen image from ImageList1 in PctRunes, with a close button and a mail link.
''' RuneNumber takes one Rnd value, maps it through a table of ranges to an image index, makes that
''' image's background transparent and swaps it into the picture box. It runs once on Load and again
''' on each Timer1 tick. Clicking the picture starts or stops the timer, and closing the form stops
''' it.
''' </summary>
Public Class Form3

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starting a mailto URI passes it to the shell, which opens the default mail client with
        ' the recipient filled in.
        System.Diagnostics.Process.Start("mailto:feedback@runenavi.example")
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '基本引数：RuneNumber
        Call RuneNumber()
    End Sub

    ''' <summary>
    ''' Randomize reseeds from the system timer on every call, so each draw, including each timer
    ''' tick, starts from a new seed.
    ''' </summary>
    Private Sub RuneNumber()
        '現在時刻をシードとしたランダムな整数を発生
        Randomize()
        'ルーン画像の透過色
        Dim TransColor As Color
        'ルーンイメージのインスタンス
        Dim RuneImg As Bitmap
        '1回だけランダムの数から選択抽選関数を作動する
        Dim PTrune As Single
        ' Rnd returns a Single in [0, 1), so this one draw decides the image.
        PTrune = Rnd()
        'ルーンのイメージリストのインデックス
        Dim Number As Integer
        '分岐処理
        Select Case PTrune
            ' Neighbouring ranges share their end points and Select Case takes the first match, so
            ' a value on a boundary goes to the earlier case. Each band's width is the chance of
            ' its index. For example, 0.3 lies between 0.21560001 and 0.35933337 and gives 1,
            ' while anything below 0.005 gives 33.
            Case 0.0F To 0.005F
                Number = 33
            Case 0.005F To 0.21560001F 'El
                Number = 0
            Case 0.21560001F To 0.35933337F 'Eld
                Number = 1
            Case 0.35933337F To 0.47911116F 'Tir
                Number = 2
            Case 0.47911116F To 0.558963F 'Nef
                Number = 3
            Case 0.558963F To 0.6428075F 'Eth
                Number = 4
            Case 0.6428075F To 0.69870377F 'Ith
                Number = 5
            Case 0.69870377F To 0.7685742F 'Tal
                Number = 6
            Case 0.7685742F To 0.8151544F 'Ral
                Number = 7
            Case 0.8151544F To 0.8640637F 'Ort
                Number = 8
            Case 0.8640637F To 0.89666986F 'Thul
                Number = 9
            Case 0.89666986F To 0.92655885F 'Amn
                Number = 10
            Case 0.92655885F To 0.9464848F 'Sol
                Number = 11
            Case 0.9464848F To 0.9622596F 'Shael
                Number = 12
            Case 0.9622596F To 0.97277606F 'Dol
                Number = 13
            Case 0.97277606F To 0.9808825F 'Hel
                Number = 14
            Case 0.9808825F To 0.9862869F 'Io
                Number = 15
            Case 0.9862869F To 0.9903964F 'Lum
                Number = 16
            Case 0.9903964F To 0.9931361F 'Ko
                Number = 17
            Case 0.9931361F To 0.9952051F 'Fal
                Number = 18
            Case 0.9952051F To 0.9965845F 'Lem
                Number = 19
            Case 0.9965845F To 0.9976226F 'Pul
                Number = 20
            Case 0.9976226F To 0.9983147F 'Um
                Number = 21
            Case 0.9983147F To 0.9988346F 'Mal
                Number = 22
            Case 0.9988346F To 0.9991813F 'Ist
                Number = 23
            Case 0.9991813F To 0.99944144F 'Gul
                Number = 24
            Case 0.99944144F To 0.9996149F 'Vex
                Number = 25
            Case 0.9996149F To 0.9997451F 'Ohm
                Number = 26
            Case 0.9997451F To 0.99983186F 'Lo
                Number = 27
            Case 0.99983186F To 0.99989694F 'Sur
                Number = 28
            Case 0.99989694F To 0.99994034F 'Ber
                Number = 29
            Case 0.99994034F To 0.9999729F 'Jah
                Number = 30
            Case 0.9999729F To 0.9999946F 'Cham
                Number = 31
            ' Rnd never returns 1, so this last band covers values from 0.9999946 up to just below
            ' 1.
            Case 0.9999946F To 1.0F 'Zod
                Number = 32
        End Select
        RuneImg = ImageList1.Images.Item(Number) 'ビットマップの作成と代入
        ' The pixel at (1, 1) is taken as the background colour, and every pixel of that colour
        ' becomes transparent.
        TransColor = RuneImg.GetPixel(1, 1) 'ビットマップの透過色を取り出す
        RuneImg.MakeTransparent(TransColor) '取り出した透過色を背景色を透過色として設定
        ' The previous image is disposed before it is replaced, so repeated timer ticks do not
        ' keep old bitmaps alive.
        If PctRunes.Image IsNot Nothing Then PctRunes.Image.Dispose()
        PctRunes.Image = RuneImg '画像のセット
    End Sub

    Private Sub PctRunes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctRunes.Click
        'Timer1が有効なら無効にするし、無効なら有効にする
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        Else
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call RuneNumber()
    End Sub

    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stopping the timer keeps RuneNumber from running again while the form closes.
        Timer1.Enabled = False
    End Sub

End Class
