''' <summary>
''' Runs the game's main window, whose Load handler loops forever through title screen, setup, play
''' and game end. Four attack buttons add one MyHand value into a ChamiHand slot, wrap past 5,
''' refresh and set PhaseChange. Moving the window keeps myForm docked beneath it.
''' </summary>
Public Class ChamiForm

    Private Sub ChamiForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Music stops before End kills the process, since the Load loop never returns.
        MyMidi.Stopmidi()
        End
    End Sub

    Private Sub ChamiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim asd As New ANSoftDemoDotNet.ANSoftDemoForm
        asd.ShowInTaskbar = False
        asd.SetYear(2006)
        asd.Show()
        asd.Dispose()

        Do
            ChamiSerifForm.Hide()
            myForm.Hide()
            Hide()

            TitleForm.ShowDialog()
            MyMidi.Stopmidi()
            ' Gaming still True after the title dialog closes ends the program instead of starting
            ' a round.
            If Gaming = True Then
                End
            End If
            myForm.Show()
            ' Cumulative each round: Top 300 becomes 200.
            Top = Top * 2 / 3
            Init()
            Show()
            ' Processes pending messages so the form paints before Game runs.
            My.Application.DoEvents()
            Game()
            OverGame()
        Loop
    End Sub

    Private Sub ChamiForm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If WindowState = FormWindowState.Minimized Or MyName = "" Then
            myForm.Hide()
        Else
            myForm.Show()
        End If

        ' Docks myForm 50 pixels left and 5 pixels below this window.
        myForm.Left = Left - 50
        myForm.Top = Top + Height + 5
    End Sub

    Private Sub btnAttackRL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttackRL.Click
        ' Sums above 5 wrap: 3 + 4 = 7 becomes 2, while exactly 5 stays 5.
        ChamiHand(0) += MyHand(1)
        If ChamiHand(0) > 5 Then
            ChamiHand(0) -= 5
        End If
        ChamiHandSet()
        PhaseChange = True
    End Sub

    Private Sub btnAttackLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttackLL.Click
        ChamiHand(0) += MyHand(0)
        If ChamiHand(0) > 5 Then
            ChamiHand(0) -= 5
        End If
        ChamiHandSet()
        PhaseChange = True
    End Sub

    Private Sub btnAttackLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttackLR.Click
        ChamiHand(1) += MyHand(0)
        If ChamiHand(1) > 5 Then
            ChamiHand(1) -= 5
        End If
        ChamiHandSet()
        PhaseChange = True
    End Sub

    Private Sub btnAttackRR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttackRR.Click
        ChamiHand(1) += MyHand(1)
        If ChamiHand(1) > 5 Then
            ChamiHand(1) -= 5
        End If
        ChamiHandSet()
        PhaseChange = True
    End Sub

End Class
