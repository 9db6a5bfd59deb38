Public Class TitleForm

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' OverGame says goodbye differently to the default name.
        MyName = txtName.Text
        If MyName = "" Then
            MyName = "きみ"
        End If
    End Sub

    Private Sub TitleForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The dialog is shown again before every game; the last game's start must not count.
        If Visible Then
            DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub TitleForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any close but start's, by quit or by the window's own button, ends the program in
        ' ChamiForm_Load.
        If DialogResult <> System.Windows.Forms.DialogResult.OK Then
            Gaming = True
        End If
    End Sub

End Class
