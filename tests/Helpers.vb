' The player's clicks and Game()'s turns, as the tests drive them. The game's state is in module
' fields and its forms are the default instances of this one thread.
Module Helpers

    ' Raises a button's Click as the player's click does. PerformClick needs the form on screen,
    ' and showing ChamiForm starts the program's own loop, which ends in End.
    Sub Click(ByVal button As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    ' Starts a game with these hands, on the player's turn.
    Sub NewGame(ByVal chamiLeft As Short, ByVal chamiRight As Short, ByVal myLeft As Short, ByVal myRight As Short)
        Init()
        ChamiHand(0) = chamiLeft
        ChamiHand(1) = chamiRight
        MyHand(0) = myLeft
        MyHand(1) = myRight
        ChamiHandSet()
        MyHandSet()
    End Sub

    ' Runs Game(), doing the player's move each time it waits for one.
    Sub PlayGame(ByVal move As Action)
        Using turn As New Timer With {.Interval = 20}
            AddHandler turn.Tick, Sub()
                                      If Phase = WhoPhase.MyPhase AndAlso Not PhaseChange Then move()
                                  End Sub
            PhaseChange = True
            turn.Start()
            Game()
        End Using
    End Sub

    ' The player's move that ends the game where it stands.
    Sub StopGame()
        Gaming = False
        PhaseChange = True
    End Sub

    ' The lines that Chami says in her balloon while the action runs.
    Function Said(ByVal action As Action) As List(Of String)
        Dim lines As New List(Of String)
        Dim balloon = Forms.ChamiSerifForm.ChamiSerif
        Dim record As EventHandler = Sub() lines.Add(balloon.Text)
        balloon.Text = ""
        AddHandler balloon.TextChanged, record
        Try
            action()
        Finally
            RemoveHandler balloon.TextChanged, record
        End Try
        Return lines
    End Function

    ' Shows a dialog and, once it is up, does the action on it.
    Sub ShowDialogAnd(ByVal dialog As Form, ByVal action As Action)
        Using shown As New Timer With {.Interval = 100}
            AddHandler shown.Tick, Sub()
                                       shown.Stop()
                                       action()
                                   End Sub
            shown.Start()
            dialog.ShowDialog()
        End Using
    End Sub

End Module
