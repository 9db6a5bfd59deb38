Public Class myForm

    ' Each button moves fingers between the player's own hands and ends the turn: btnMove1 and
    ' BtnMove2 move 1 and 2 from the right hand to the left, btnMove3 and BtnMove4 from the left to
    ' the right. A hand above 5 wraps by subtracting 5 once, as in ChamiForm's attacks.
    Private Sub btnMove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove1.Click
        MyHand(1) -= 1
        MyHand(0) += 1
        If MyHand(0) > 5 Then
            MyHand(0) -= 5
        End If
        MyHandSet()
        PhaseChange = True
    End Sub

    Private Sub BtnMove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMove2.Click
        MyHand(1) -= 2
        MyHand(0) += 2
        If MyHand(0) > 5 Then
            MyHand(0) -= 5
        End If
        MyHandSet()
        PhaseChange = True
    End Sub

    Private Sub btnMove3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove3.Click
        MyHand(0) -= 1
        MyHand(1) += 1
        If MyHand(1) > 5 Then
            MyHand(1) -= 5
        End If
        MyHandSet()
        PhaseChange = True
    End Sub

    Private Sub BtnMove4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMove4.Click
        MyHand(0) -= 2
        MyHand(1) += 2
        If MyHand(1) > 5 Then
            MyHand(1) -= 5
        End If
        MyHandSet()
        PhaseChange = True
    End Sub

End Class
