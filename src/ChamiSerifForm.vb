''' <summary>
''' Chami's speech balloon window, whose ChamiSerif control shows her lines.
''' </summary>
Public Class ChamiSerifForm

End Class
