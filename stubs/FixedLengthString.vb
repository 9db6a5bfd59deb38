' Stand-in for VB6.FixedLengthString of Microsoft.VisualBasic.Compatibility, the VB6 compatibility
' library, which is not to be had here. Only the members that MyMidi calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class FixedLengthString
        Private ReadOnly Length As Integer
        Private Text As String

        Public Sub New(ByVal length As Integer)
            Me.Length = length
            Value = ""
        End Sub

        ' Always exactly Length characters: a longer value is cut, a shorter one padded with spaces.
        Public Property Value() As String
            Get
                Return Text
            End Get
            Set(ByVal newValue As String)
                Text = (newValue & "").PadRight(Length).Substring(0, Length)
            End Set
        End Property
    End Class

End Namespace
