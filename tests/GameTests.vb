''' <summary>
''' Checks the finger game's rules: attacks, moves, which buttons the hands allow, Chami's own turn
''' and the end of a game. Each test sets the hands with NewGame and then clicks buttons or runs
''' Game() through PlayGame. Said captures what Chami says along the way.
''' </summary>
Public Class GameTests

    Public Sub New()
        ' Chami's lines include the player's name, so every test fixes it as ゆう.
        MyName = "ゆう"
    End Sub

    <Fact>
    Public Sub AttackButtonsAddTheAttackingHandToChamisTargetAndWrapAboveFive()
        NewGame(1, 1, 2, 4)
        Dim form = Forms.ChamiForm
        ' Player's left 2 onto Chami's left 1 gives 3.
        ClickEndsTurnWith(form.btnAttackLL, ChamiHand, 3, 1)
        ' Player's right 4 onto Chami's right 1 gives exactly 5, which does not wrap.
        ClickEndsTurnWith(form.btnAttackRR, ChamiHand, 3, 5)
        ' Player's left 2 onto Chami's right 5 gives 7, which wraps to 2.
        ClickEndsTurnWith(form.btnAttackLR, ChamiHand, 3, 2)
        ' Player's right 4 onto Chami's left 3 gives 7, which wraps to 2.
        ClickEndsTurnWith(form.btnAttackRL, ChamiHand, 2, 2)
        Assert.Same(form.LH2.Image, form.ChamiLH.Image)
        Assert.Same(form.RH2.Image, form.ChamiRH.Image)
    End Sub

    ' Clicks the button and checks that it ended the player's turn with these hands.
    Private Sub ClickEndsTurnWith(ByVal button As Button, ByVal hands As Short(), ByVal left As Short, ByVal right As Short)
        ' PhaseChange is cleared so the later assertion proves the click itself ended the turn.
        PhaseChange = False
        Click(button)
        ' The hand arrays have three elements, and the third stays 0.
        Assert.Equal(New Short() {left, right, 0}, hands)
        Assert.True(PhaseChange)
    End Sub

    <Fact>
    Public Sub ChamisHandBroughtToFiveIsEmptiedAndTheGameEndsWhenSheHasNone()
        ' Left onto left makes Chami's 4 into 5, which empties it and leaves her with no fingers.
        NewGame(4, 0, 1, 1)
        PlayGame(Sub() Click(Forms.ChamiForm.btnAttackLL))
        ' Once the player has moved, no button takes a second move.
        Assert.False(Forms.ChamiForm.btnAttackLL.Enabled Or Forms.ChamiForm.btnAttackRL.Enabled)
        Assert.Equal(New Short() {0, 0, 0}, ChamiHand)
        Assert.Same(Forms.ChamiForm.LH0.Image, Forms.ChamiForm.ChamiLH.Image)
        ' Overmode is 2 when the player wins and 1 when Chami wins.
        Assert.Equal(2S, Overmode)
        Assert.False(Gaming)
    End Sub

    <Fact>
    Public Sub MoveButtonsMoveFingersBetweenThePlayersHandsAndWrapAboveFive()
        NewGame(1, 1, 1, 3)
        Dim form = Forms.myForm
        ' From (1,3): Move1 gives (2,2), Move3 gives (1,3), Move2 gives (3,1) and Move4 gives
        ' (1,3) again.
        ClickEndsTurnWith(form.btnMove1, MyHand, 2, 2)
        ClickEndsTurnWith(form.btnMove3, MyHand, 1, 3)
        ClickEndsTurnWith(form.BtnMove2, MyHand, 3, 1)
        ClickEndsTurnWith(form.BtnMove4, MyHand, 1, 3)
        MyHand(0) = 4
        ' Left 4 + 2 = 6 wraps to 1, and the right 3 - 2 = 1.
        ClickEndsTurnWith(form.BtnMove2, MyHand, 1, 1)
        Assert.Same(Forms.ChamiForm.LH1.Image, form.myL.Image)
        Assert.Same(Forms.ChamiForm.RH1.Image, form.myR.Image)
    End Sub

    <Fact>
    Public Sub FingerMoveBtnSetEnablesOnlyTheMovesAndAttacksThatTheHandsAllow()
        ' Recomputes the buttons' states and returns the names of the enabled ones, in a fixed
        ' order.
        Dim enabled = Function() As String()
                          FingerMoveBtnSet()
                          Dim buttons As Button() = {Forms.myForm.btnMove1, Forms.myForm.BtnMove2, Forms.myForm.btnMove3, Forms.myForm.BtnMove4,
                              Forms.ChamiForm.btnAttackLL, Forms.ChamiForm.btnAttackLR, Forms.ChamiForm.btnAttackRL, Forms.ChamiForm.btnAttackRR}
                          Return buttons.Where(Function(b) b.Enabled).Select(Function(b) b.Name).ToArray()
                      End Function
        NewGame(0, 2, 2, 0)
        ' With only the player's left hand and Chami's right hand holding fingers, just the
        ' one-finger move to the right and the left-onto-right attack are enabled.
        Assert.Equal({"btnMove3", "btnAttackLR"}, enabled())
        NewGame(2, 0, 0, 2)
        Assert.Equal({"btnMove1", "btnAttackRL"}, enabled())
        NewGame(1, 1, 3, 3)
        ' With every hand holding fingers, all eight buttons are enabled.
        Assert.Equal(8, enabled().Length)
    End Sub

    <Fact>
    Public Sub ChamiMovesHalfOfAHandIntoHerEmptyOne()
        NewGame(0, 3, 1, 1)
        ' Chami's turn comes first. StopGame then ends the game as soon as the player's turn
        ' arrives, so only her one move is seen.
        Phase = WhoPhase.ChamiPhase
        Assert.Contains("いしょくするね。", Said(Sub() PlayGame(AddressOf StopGame)))
        ' Her 3 in the right hand is split as 1 left and 2 right.
        Assert.Equal(New Short() {1, 2, 0}, ChamiHand)
        NewGame(3, 0, 1, 1)
        Phase = WhoPhase.ChamiPhase
        PlayGame(AddressOf StopGame)
        Assert.Equal(New Short() {2, 1, 0}, ChamiHand)
        ' Her move between her own hands leaves the player's hands as they were.
        Assert.Equal(New Short() {1, 1, 0}, MyHand)
    End Sub

    <Fact>
    Public Sub ChamisAttackEmptiesAHandMadeFiveAndTheGameEndsWhenThePlayerHasNone()
        ' Her single finger can't be split, so she attacks with it, at the hand it makes 5.
        NewGame(0, 1, 0, 4)
        Phase = WhoPhase.ChamiPhase
        Dim lines = Said(Sub() PlayGame(AddressOf StopGame))
        ' Chami's right 1 onto the player's right 4 makes 5, which empties the player's last hand.
        Assert.Equal({"ゆうの番だよ。", "茶美の右手で、ゆうの右手をこうげき!!", "やったー!!"}, lines)
        Assert.Equal(New Short() {0, 0, 0}, MyHand)
        Assert.Equal(1S, Overmode)
        Assert.False(Gaming)
    End Sub

    <Fact>
    Public Sub ChamisAttackWrapsAPlayersHandAboveFive()
        ' Whichever hand she attacks, 3 + 3 = 6 wraps to 1 and the other stays 3, so the check
        ' sorts the hands.
        NewGame(3, 3, 3, 3)
        Phase = WhoPhase.ChamiPhase
        PlayGame(AddressOf StopGame)
        Assert.Equal({1S, 3S}, MyHand.Take(2).OrderBy(Function(h) h))
    End Sub

    <Fact>
    Public Sub OverGameCheersWithTwoFingersWhenThePlayerLostAndSaysGoodbyeByName()
        NewGame(0, 0, 0, 0)
        ' Overmode 1 takes the path for a player who lost.
        Overmode = 1
        Dim handsAtCheer = ""
        Dim lines = Said(Sub()
                             ' Keeps Chami's hands only as they were at her first line.
                             Dim record As EventHandler = Sub() handsAtCheer = If(handsAtCheer = "", ChamiHand(0) & "," & ChamiHand(1), handsAtCheer)
                             AddHandler Forms.ChamiSerifForm.ChamiSerif.TextChanged, record
                             OverGame()
                             RemoveHandler Forms.ChamiSerifForm.ChamiSerif.TextChanged, record
                         End Sub)
        Assert.Equal({"わーい、茶美の勝ちだよ!!", "ゆう、また遊ぼうね!"}, lines)
        ' She cheers with two fingers on each hand and ends at five on each.
        Assert.Equal("2,2", handsAtCheer)
        Assert.Equal(New Short() {5, 5, 0}, ChamiHand)
    End Sub

    <Fact>
    Public Sub OverGamePraisesThePlayerWhoWonAndSaysGoodbyeToKimi()
        ' With the default name the goodbye adds a line of praise before the parting words.
        MyName = "きみ"
        NewGame(1, 0, 1, 1)
        Overmode = 2
        Assert.Equal({"わぁ、まけちゃった…", "きみ、強いんだね。", "また遊ぼうね！"}, Said(AddressOf OverGame))
        Assert.Equal(New Short() {5, 5, 0}, ChamiHand)
    End Sub

End Class
