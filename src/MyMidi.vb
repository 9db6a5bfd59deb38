' Plays and stops MIDI files through the Windows MCI string interface, always under the device
' alias "Midi", so only one file is open at a time. PlayMidi and PlayMidiPath first close that
' alias through Stopmidi, then open the file as a sequencer and play it. GetMidiMode and
' GetMidiLocate query the same alias. PlayLoopMidi replays MidiName whenever the mode check is
' False, so calling it repeatedly loops the tune. When NoMidiMode is True, the play routines do
' nothing, but stopping and the queries still send commands.
Imports Microsoft.VisualBasic.Compatibility

Friend Module MyMidi
        Public MidiName As String
        ''' <summary>
        ''' Checked only by PlayLoopMidi, PlayMidiPath and PlayMidi.
        ''' </summary>
        Public NoMidiMode As Boolean = False

        Declare Function mciSendString Lib "winmm" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
        Declare Function mciGetErrorString Lib "winmm" Alias "mciGetErrorStringA" (ByVal dwError As Integer, ByVal lpstrBuffer As String, ByVal wLength As Integer) As Integer

    Public Function GetMidiLocate() As Integer
        ' The buffer size matches BufferLength, so MCI writes at most 512 characters of reply.
        Dim ReturnString As New VB6.FixedLengthString(512)
        Dim strCommand As String
        Dim BufferLength As Integer
        Dim hwndCallback As Integer
        Dim Scratch As Integer
        BufferLength = 512
        hwndCallback = 0
        strCommand = "Status Midi position"
        ' The fourth argument is the callback window handle; hwndCallback is 0 here, so no window
        ' is notified.
        Scratch = mciSendString(strCommand, ReturnString.Value, BufferLength, hwndCallback)
        ' Val keeps only the leading numeric text of the reply and yields 0 when the reply has
        ' none.
        GetMidiLocate = Val(ReturnString.Value)
    End Function

    Public Function GetMidiMode()
        Dim ReturnString As New VB6.FixedLengthString(512)
        Dim strCommand As String
        Dim BufferLength As Integer
        Dim hwndCallback As Integer
        Dim Scratch As Integer
        BufferLength = 512
        hwndCallback = 0
        strCommand = "Status Midi mode"
        Scratch = mciSendString(strCommand, ReturnString.Value, BufferLength, hwndCallback)
        ' Only the first letter is tested, case-insensitively, so any mode text beginning with P
        ' gives True.
        If UCase(Microsoft.VisualBasic.Left(ReturnString.Value, 1)) = "P" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub PlayLoopMidi()
        If NoMidiMode Then Exit Sub
        If (Not GetMidiMode()) Then
            PlayMidi(MidiName)
        End If
    End Sub

    Public Sub Stopmidi()
        Dim Scratch As Integer
        Dim ReturnString As New VB6.FixedLengthString(1)
        Dim ErrorText As New VB6.FixedLengthString(1024)
        Dim BufferLength As Integer
        Dim hwndCallback As Integer
        BufferLength = 1
        hwndCallback = 0
        ' The return code only goes to mciGetErrorString, so a failed close, for example with
        ' nothing open, does not stop the caller.
        Scratch = mciSendString("close Midi", ReturnString.Value, BufferLength, hwndCallback)
        Scratch = mciGetErrorString(Scratch, ErrorText.Value, 1024)
    End Sub

    Public Sub PlayMidiPath(ByRef MF As String)
        Dim quotedPath As String
        Dim Scratch As Integer
        Dim ErrorText As New VB6.FixedLengthString(1024)
        Dim ReturnString As New VB6.FixedLengthString(512)
        If NoMidiMode Then Exit Sub
        Dim BufferLength As Integer
        Dim hwndCallback As Integer
        BufferLength = 512
        hwndCallback = 0
        ' The quotes keep a path containing spaces as one MCI argument.
        quotedPath = """" + MF + """"
        ' The alias must be released before open can reuse it.
        Call Stopmidi()
        Scratch = mciSendString("open " + quotedPath + " type sequencer alias Midi", ReturnString.Value, BufferLength, hwndCallback)
        Scratch = mciGetErrorString(Scratch, ErrorText.Value, 1024)
        Scratch = mciSendString("play Midi", ReturnString.Value, BufferLength, hwndCallback)
        Scratch = mciGetErrorString(Scratch, ErrorText.Value, 1024)
    End Sub
    Public Sub PlayMidi(ByRef MF As String)
        Dim quotedPath As String
        Dim Scratch As Integer
        Dim ErrorText As New VB6.FixedLengthString(1024)
        Dim ReturnString As New VB6.FixedLengthString(512)
        If NoMidiMode Then Exit Sub
        Dim BufferLength As Integer
        Dim hwndCallback As Integer
        BufferLength = 512
        hwndCallback = 0
        ' MF is taken relative to the current directory, so "a.mid" becomes the quoted CurDir() +
        ' "\a.mid".
        quotedPath = """" + CurDir() + "\" + MF + """"
        Call Stopmidi()
        Scratch = mciSendString("open " + quotedPath + " type sequencer alias Midi", ReturnString.Value, BufferLength, hwndCallback)
        Scratch = mciGetErrorString(Scratch, ErrorText.Value, 1024)
        Scratch = mciSendString("play Midi", ReturnString.Value, BufferLength, hwndCallback)
        Scratch = mciGetErrorString(Scratch, ErrorText.Value, 1024)
    End Sub
        Public Sub StopMidi2()
        Stopmidi()
    End Sub

End Module
