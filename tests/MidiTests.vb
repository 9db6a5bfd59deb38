''' <summary>
''' Checks MIDI playback: looping the file named by MidiName, playing nothing for a missing file or
''' in NoMidiMode, and playing a file by its full path.
''' </summary>
Public Class MidiTests

    ' A game test before may leave chami.mid playing.
    Public Sub New()
        Stopmidi()
        ' MidiName is a bare file name, so the working folder must be the one holding chami.mid.
        ChDir(AppDomain.CurrentDomain.BaseDirectory)
        MidiName = "chami.mid"
    End Sub

    <Fact>
    Public Sub PlayLoopMidiPlaysChamiMidFromTheCurrentFolderUntilStopped()
        PlayLoopMidi()
        Assert.True(GetMidiMode())
        Threading.Thread.Sleep(100)
        ' A second call while playing must not restart: after the sleep the position is still at
        ' least 100.
        PlayLoopMidi()
        Assert.InRange(GetMidiLocate(), 100, 10000)
        Stopmidi()
        Assert.False(GetMidiMode())
        ' Stopping also rewinds the position to 0.
        Assert.Equal(0, GetMidiLocate())
    End Sub

    <Fact>
    Public Sub NothingPlaysForAMissingFileOrInNoMidiMode()
        MidiName = "none.mid"
        PlayLoopMidi()
        Assert.False(GetMidiMode())
        MidiName = "chami.mid"
        NoMidiMode = True
        Try
            PlayLoopMidi()
            Assert.False(GetMidiMode())
        Finally
            ' NoMidiMode is restored so that later tests can play.
            NoMidiMode = False
        End Try
    End Sub

    <Fact>
    Public Sub PlayMidiPathPlaysAFileGivenByItsPath()
        PlayMidiPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "chami.mid"))
        Assert.True(GetMidiMode())
        Stopmidi()
    End Sub

End Class
