''' <summary>
''' Runs a two-hand finger-counting game between the player and Chami, keeping all game state in
''' module fields shared with the forms and these routines. Init links the twelve finger pictures
''' into Hand, gives each side one finger per hand and starts on the player's phase. Game then
''' loops: on the player's phase it waits until PhaseChange becomes True, and on Chami's phase it
''' picks hands at random and plays her attack or split. Each hand holds a count from 0 to 5 that
''' indexes Hand, and ChamiHandSet and MyHandSet redraw both sides from those counts after every
''' change. When either side's two hands add up to zero, Overmode records the result and the loop
''' ends, and OverGame uses Overmode to choose its closing lines.
''' </summary>
Module MMChami

    Public Enum WhoPhase
        MyPhase
        ChamiPhase
    End Enum

    Public Enum ChamiHyoujyou
        NikoNiko
        PunPun
        Bikkuri
        Waai
    End Enum

    ''' <summary>
    ''' Chooses which branch of Game's loop runs next; each branch sets the other side's phase, so
    ''' turns alternate.
    ''' </summary>
    Public Phase As WhoPhase
    Public Hyoujyou As ChamiHyoujyou
    ''' <summary>
    ''' Game clears this at the start of the player's turn and then spins until it is True, so
    ''' whatever handles the player's move must set it.
    ''' </summary>
    Public PhaseChange As Boolean
    Public Gaming As Boolean
    ''' <summary>
    ''' 1 when the player's hands both reach zero, 2 when Chami's do; if both are zero in the same
    ''' pass, the later check leaves it at 2.
    ''' </summary>
    Public Overmode As Short
    Public MyName As String

    ''' <summary>
    ''' The first index is a finger count from 0 to 5 and the second is 0 for left or 1 for right,
    ''' so any hand value outside 0 to 5 cannot be drawn.
    ''' </summary>
    Private Hand(5, 2) As PictureBox

    ''' <summary>
    ''' Index 0 is the left hand and 1 the right, matching the labels that AttackBlink uses.
    ''' </summary>
    Public MyHand(2) As Short
    Public ChamiHand(2) As Short

#Region "ゲーム関連"

    '---------------------------------------------------------------------------

    '　処理名：　初期処理
    Sub Init()
        ' Seeds Rnd, which Game uses for Chami's choice of attacking hand and target hand.
        Randomize()

        ChamiFace(ChamiHyoujyou.NikoNiko)
        Hand(0, 0) = ChamiForm.LH0
        Hand(0, 1) = ChamiForm.RH0
        Hand(1, 0) = ChamiForm.LH1
        Hand(1, 1) = ChamiForm.RH1
        Hand(2, 0) = ChamiForm.LH2
        Hand(2, 1) = ChamiForm.RH2
        Hand(3, 0) = ChamiForm.LH3
        Hand(3, 1) = ChamiForm.RH3
        Hand(4, 0) = ChamiForm.LH4
        Hand(4, 1) = ChamiForm.RH4
        Hand(5, 0) = ChamiForm.LH5
        Hand(5, 1) = ChamiForm.RH5

        ' Both sides start with one finger on each hand.
        MyHand(0) = 1
        MyHand(1) = 1
        ChamiHand(0) = 1
        ChamiHand(1) = 1
        Phase = WhoPhase.MyPhase
        Gaming = True
        ChamiHandSet()
        MyHandSet()
        ' Showing and then hiding the disabled speech form loads it before ChamiSerif first moves
        ' and shows it, without leaving it on screen.
        ChamiSerifForm.Enabled = False
        ChamiSerifForm.Show()
        ChamiSerifForm.Hide()
        ChamiSerifForm.Enabled = True
    End Sub

    '　処理名：　茶美の手のセット
    Sub ChamiHandSet()
        ChamiForm.ChamiLH.Image = Hand(ChamiHand(0), 0).Image
        ChamiForm.ChamiRH.Image = Hand(ChamiHand(1), 1).Image
    End Sub

    '　処理名：　私の手のセット
    Sub MyHandSet()
        myForm.myL.Image = Hand(MyHand(0), 0).Image
        myForm.myR.Image = Hand(MyHand(1), 1).Image
    End Sub

    '　処理名：　ゲームメイン
    Sub Game()
        '   おねがい
        ChamiSerif(MyName & "の番だよ。", False)

        Do While Gaming
            '   BGM再生
            MyMidi.MidiName = "chami.mid"
            ' Runs once per pass of the loop, which is once per turn.
            MyMidi.PlayLoopMidi()

            Select Case Phase
                Case WhoPhase.MyPhase
                    FingerMoveBtnSet()
                    PhaseChange = False

                    ' DoEvents keeps the forms responsive, so the player's clicks can run while
                    ' this loop waits.
                    Do While PhaseChange = False
                        My.Application.DoEvents()
                    Loop
                    ' The player has moved: FingerMoveBtnSet turns the buttons on again next turn.
                    myForm.btnMove1.Enabled = False
                    myForm.BtnMove2.Enabled = False
                    myForm.btnMove3.Enabled = False
                    myForm.BtnMove4.Enabled = False
                    ChamiForm.btnAttackLL.Enabled = False
                    ChamiForm.btnAttackLR.Enabled = False
                    ChamiForm.btnAttackRR.Enabled = False
                    ChamiForm.btnAttackRL.Enabled = False
                    '  5の手があいてたら減らす
                    Dim I As Short
                    ' Any Chami hand left at exactly 5 after the player's move drops to 0, e.g. 3
                    ' hit by 2 becomes 5 and is cleared.
                    For I = 0 To 1
                        If ChamiHand(I) = 5 Then
                            ChamiFace(ChamiHyoujyou.Bikkuri)
                            ChamiSerif("うわっ。", True)
                            ChamiHand(I) = 0
                            ChamiHandSet()
                        End If
                    Next I
                    Phase = WhoPhase.ChamiPhase

                Case WhoPhase.ChamiPhase
                    ChamiFace(ChamiHyoujyou.PunPun)
                    ' About 600 ms of pause, with the UI still processing events.
                    Wait(6)
                    ' Set before any Exit Select below, so a split also passes the turn back to
                    ' the player.
                    Phase = WhoPhase.MyPhase
                    '   どっちの手で攻撃するか決める
                    Dim C As Short
                    ' Rnd returns a value in [0, 1), so C is 0 or 1.
                    C = Int(Rnd() * 2)
                    Dim x As Integer
                    '   0と１ならどちらかを与える
                    If ChamiHand(0) = 0 Then
                        C = 1
                        If ChamiHand(1) > 1 Then
                            x = ChamiHand(1) \ 2
                            ChamiHand(0) = x
                            ChamiHand(1) -= x

                            ChamiSerif("うわー、こまったな。", True)
                            ChamiSerif("いしょくするね。", True)
                            ChamiHandSet()
                            Exit Select
                        End If
                    End If
                    ' Mirrors the left-hand case; both hands cannot be zero here, because the end
                    ' check after the player's phase would already have stopped the loop.
                    If ChamiHand(1) = 0 Then
                        C = 0
                        If ChamiHand(0) > 1 Then
                            x = ChamiHand(0) \ 2
                            ChamiHand(1) = x
                            ChamiHand(0) -= x
                            ChamiSerif("うーん、どうしよう。", True)
                            ChamiSerif("いしょくするね。", True)
                            ChamiHandSet()
                            Exit Select
                        End If
                    End If

                    '   どっちの手で攻撃されるか
                    Dim M As Short
                    ' The target hand is random but is moved off an empty hand; the player cannot
                    ' have both hands empty here, because the game would have ended.
                    M = Int(Rnd() * 2)
                    Select Case M
                        Case 0
                            If MyHand(0) = 0 Then
                                M = 1
                            End If
                        Case 1
                            If MyHand(1) = 0 Then
                                M = 0
                            End If
                    End Select
                    '   5になるなら変更
                    If ChamiHand(C) + MyHand(0) = 5 Then
                        M = 0
                    End If
                    If ChamiHand(C) + MyHand(1) = 5 Then
                        M = 1
                    End If
                    '   点滅処理しよう
                    AttackBlink(C, M)
                    '   茶美の顔もどす
                    ChamiFace(ChamiHyoujyou.NikoNiko)
                    ' Sums over 5 wrap by subtracting 5, e.g. 4 + 3 = 7 becomes 2. A sum of
                    ' exactly 5 is handled just below.
                    MyHand(M) += ChamiHand(C)
                    If MyHand(M) > 5 Then
                        MyHand(M) -= 5
                    End If
                    MyHandSet()

                    '   5になったら0にする
                    If MyHand(M) = 5 Then
                        ChamiFace(ChamiHyoujyou.Waai)
                        ChamiSerif("やったー!!", False)
                        MyHand(M) = 0
                        MyHandSet()
                    End If
            End Select
            '   終了チェック(自分)
            If MyHand(0) + MyHand(1) = 0 Then
                Overmode = 1
                Gaming = False
            End If
            '   終了チェック(茶美)
            If ChamiHand(0) + ChamiHand(1) = 0 Then
                Overmode = 2
                Gaming = False
            End If
        Loop
    End Sub

    '　処理名：　点滅
    Sub AttackBlink(ByVal C As Short, ByVal M As Short)

        ' Indexes 0 and 1 give the left and right labels for C and M.
        Dim S(2) As String
        S(0) = "左"
        S(1) = "右"
        ChamiSerif("茶美の" & S(C) & "手で、" & MyName & "の" & S(M) & "手をこうげき!!", False)

        Dim I As Short
        ' Three blinks, each covering both hands with BlinkBox for about 100 ms and then redrawing
        ' the real counts for about 100 ms.
        For I = 1 To 3
            '   黒く塗りつぶして消す・・・
            Select Case C
                Case 0
                    ChamiForm.ChamiLH.Image = ChamiForm.BlinkBox.Image
                Case 1
                    ChamiForm.ChamiRH.Image = ChamiForm.BlinkBox.Image
            End Select
            Select Case M
                Case 0
                    myForm.myL.Image = ChamiForm.BlinkBox.Image
                Case 1
                    myForm.myR.Image = ChamiForm.BlinkBox.Image
            End Select
            Wait(1)
            ChamiHandSet()
            MyHandSet()
            Wait(1)
        Next I

    End Sub

    '　処理名：　動かせる思考をセット
    Sub FingerMoveBtnSet()
        ' Enables everything, then disables moves the current counts don't allow.
        myForm.btnMove1.Enabled = True
        myForm.BtnMove2.Enabled = True
        myForm.btnMove3.Enabled = True
        myForm.BtnMove4.Enabled = True
        ChamiForm.btnAttackLL.Enabled = True
        ChamiForm.btnAttackLR.Enabled = True
        ChamiForm.btnAttackRR.Enabled = True
        ChamiForm.btnAttackRL.Enabled = True
        '   0の手は攻められないし
        If ChamiHand(0) = 0 Then
            ChamiForm.btnAttackRL.Enabled = False
            ChamiForm.btnAttackLL.Enabled = False
        End If
        If ChamiHand(1) = 0 Then
            ChamiForm.btnAttackLR.Enabled = False
            ChamiForm.btnAttackRR.Enabled = False
        End If
        '   自分の右手がいかになっていたら
        Select Case MyHand(1)
            Case 0, 1
                myForm.btnMove1.Enabled = False
                myForm.BtnMove2.Enabled = False
                If MyHand(1) = 0 Then
                    ChamiForm.btnAttackRL.Enabled = False
                    ChamiForm.btnAttackRR.Enabled = False
                End If
            Case 2
                myForm.BtnMove2.Enabled = False
        End Select

        '   自分の左手がいかになっていたら
        Select Case MyHand(0)
            Case 0, 1
                myForm.btnMove3.Enabled = False
                myForm.BtnMove4.Enabled = False
                If MyHand(0) = 0 Then
                    ChamiForm.btnAttackLL.Enabled = False
                    ChamiForm.btnAttackLR.Enabled = False
                End If
            Case 2
                myForm.BtnMove4.Enabled = False
        End Select
    End Sub

    '　処理名：　セリフをしゃべらせる
    Sub ChamiSerif(ByVal S As String, ByVal W As Boolean)
        Dim HPS, WPS As Short
        Dim VPS As Short

        '   表示位置計算
        HPS = ChamiForm.Left
        WPS = ChamiForm.Width
        VPS = ChamiForm.Top

        ChamiSerifForm.Left = HPS + WPS - 50
        ChamiSerifForm.Top = VPS + 50
        ChamiSerifForm.ChamiSerif.Text = S
        ' Hiding before showing puts the speech form up again with the new text even when it is
        ' already visible.
        ChamiSerifForm.Hide()
        ChamiSerifForm.Show()
        If W Then
            ' With W set, the line stays for about 500 ms before the caller goes on.
            Wait(5)
        End If
    End Sub

    '処理名：　茶美の表情を変える
    Sub ChamiFace(ByVal H As ChamiHyoujyou)
        ' Shown first because Waai hides the mouth; any other face must bring it back.
        ChamiForm.ChamiMouth.Show()
        Select Case H
            Case ChamiHyoujyou.NikoNiko
                ChamiForm.ChamiMouth.Image = ChamiForm.ChamiMouth1.Image
            Case ChamiHyoujyou.PunPun
                ChamiForm.ChamiMouth.Image = ChamiForm.ChamiMouth2.Image
            Case ChamiHyoujyou.Bikkuri
                ChamiForm.ChamiMouth.Image = ChamiForm.ChamiMouth3.Image
            Case ChamiHyoujyou.Waai
                ChamiForm.ChamiMouth.Hide()
        End Select
    End Sub

    '　処理名：　ちょっと待つ
    Sub Wait(ByVal J As Short)

        Dim I As Short
        ' Waits J steps of 100 ms, pumping events after each one; with J of 0 or less it returns
        ' at once.
        For I = 1 To J
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        Next I
    End Sub

    '　処理名：　終了処理
    Sub OverGame()
        ' On a player loss Chami shows 2 and 2; any other Overmode value skips straight to the
        ' shared farewell below.
        Select Case Overmode
            Case 1
                ChamiFace(ChamiHyoujyou.Waai)
                ChamiHand(0) = 2
                ChamiHand(1) = 2
                ChamiHandSet()
                ChamiSerif("わーい、茶美の勝ちだよ!!", True)
                Wait(20)
            Case 2
                ChamiFace(ChamiHyoujyou.Bikkuri)
                ChamiSerif("わぁ、まけちゃった…", True)
                Wait(20)
                ChamiFace(ChamiHyoujyou.PunPun)
                ChamiSerif(MyName & "、強いんだね。", True)
                Wait(20)
        End Select
        '   すぐに終わったらまたやりたいだろ
        ChamiHand(0) = 5
        ChamiHand(1) = 5
        ChamiHandSet()
        ChamiFace(ChamiHyoujyou.NikoNiko)
        If MyName = "きみ" Then
            ChamiSerif("また遊ぼうね！", True)
        Else
            ChamiSerif(MyName & "、また遊ぼうね!", True)
        End If
        ' About 3 seconds pass before the music stops.
        Wait(30)
        MyMidi.Stopmidi()
    End Sub

#End Region



End Module
