' Stand-in for ANSoftDemoDotNet.ANSoftDemoForm, the maker's own opening form, which is not to be had
' here: a plain form that shows the year it is given.
Namespace Global.ANSoftDemoDotNet

    Public Class ANSoftDemoForm
        Inherits Form

        Private ReadOnly YearLabel As New Label With {.AutoSize = True, .Location = New Point(12, 12)}

        Public Sub New()
            Controls.Add(YearLabel)
        End Sub

        Public Sub SetYear(ByVal year As Integer)
            YearLabel.Text = CStr(year)
        End Sub
    End Class

End Namespace
