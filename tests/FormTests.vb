''' <summary>
''' Checks the title dialog, Chami's speech balloon, her face, and the player's hand window that
''' follows hers. Each test works on the default form instances and the module fields directly.
''' Dialogs are shown through ShowDialogAnd, so the clicks happen only once the dialog is up.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub TitleStartSetsTheNameOrKimi()
        Dim title = Forms.TitleForm
        ' Gaming is cleared first because any close other than start sets it, so staying False
        ' proves both start clicks left it alone.
        Gaming = False
        ShowDialogAnd(title, Sub()
                                 title.txtName.Text = "ゆう"
                                 title.btnStart.PerformClick()
                             End Sub)
        Assert.Equal("ゆう", MyName)
        ShowDialogAnd(title, Sub()
                                 ' An empty name falls back to "きみ" in btnStart_Click.
                                 title.txtName.Text = ""
                                 title.btnStart.PerformClick()
                             End Sub)
        Assert.Equal("きみ", MyName)
        Assert.False(Gaming)
    End Sub

    <Fact>
    Public Sub TitleQuitOrAnyOtherCloseEndsTheProgram()
        Dim title = Forms.TitleForm
        Gaming = False
        ShowDialogAnd(title, Sub() title.btnQuit.PerformClick())
        Assert.True(Gaming)
        ' A start before does not make a later close count as start.
        Gaming = False
        ' Start leaves DialogResult at OK, and VisibleChanged resets it to None on the next show,
        ' so the plain Close that follows still counts as a quit.
        ShowDialogAnd(title, Sub() title.btnStart.PerformClick())
        ShowDialogAnd(title, Sub() title.Close())
        Assert.True(Gaming)
    End Sub

    <Fact>
    Public Sub ChamiSerifShowsTheWholeLineInsideChamisTopRight()
        Dim balloon = Forms.ChamiSerifForm
        MyName = "ながいなまえのひと"
        Init()
        Forms.ChamiForm.Location = New Point(100, 120)
        ' The expected line names Chami's left hand attacking the player's right.
        AttackBlink(0, 1)
        Assert.True(balloon.Visible)
        Assert.Equal("茶美の左手で、ながいなまえのひとの右手をこうげき!!", balloon.ChamiSerif.Text)
        ' The balloon sits 50 pixels in from Chami's right edge and 50 below her top: x is 100 +
        ' Width - 50, y is 120 + 50 = 170.
        Assert.Equal(New Point(100 + Forms.ChamiForm.Width - 50, 170), balloon.Location)
        ' A long name must not be cut off, so the client area reaches at least the right edge of
        ' the text.
        Assert.True(balloon.ClientSize.Width >= balloon.ChamiSerif.Right)
    End Sub

    <Fact>
    Public Sub ChamiFaceShowsTheMouthOfEachExpressionAndNoneForWaai()
        Dim form = Forms.ChamiForm
        Dim hidden = 0
        ' Counts each change of the mouth's visibility: Waai hides it (1), and the next expression
        ' shows it again (2).
        AddHandler form.ChamiMouth.VisibleChanged, Sub() hidden += 1
        ChamiFace(ChamiHyoujyou.PunPun)
        Assert.Same(form.ChamiMouth2.Image, form.ChamiMouth.Image)
        ChamiFace(ChamiHyoujyou.Bikkuri)
        Assert.Same(form.ChamiMouth3.Image, form.ChamiMouth.Image)
        ChamiFace(ChamiHyoujyou.Waai)
        Assert.Equal(1, hidden)
        ChamiFace(ChamiHyoujyou.NikoNiko)
        Assert.Same(form.ChamiMouth1.Image, form.ChamiMouth.Image)
        Assert.Equal(2, hidden)
    End Sub

    <Fact>
    Public Sub MovingChamisWindowKeepsThePlayersHandsBelowItWhileThereIsAName()
        Dim form = Forms.ChamiForm
        MyName = "ゆう"
        form.Location = New Point(300, 200)
        ' The player's window is placed 50 pixels left of Chami's and 5 below her bottom edge: 300
        ' - 50 = 250.
        Assert.Equal(New Point(250, 200 + form.Height + 5), Forms.myForm.Location)
        Assert.True(Forms.myForm.Visible)
        ' With no name, moving Chami's window hides the player's hands instead of placing them.
        MyName = ""
        form.Left = 310
        Assert.False(Forms.myForm.Visible)
    End Sub

End Class
