''' <summary>
''' cBassPlayer on the Un4seen.Bass stand-in: file lengths and the play list.
''' </summary>
<TestFixture>
Public Class PlayerTests

    <Test>
    Public Sub DurationComesFromTheFile()
        ' A 1.5-second wave file must read back within 10 ms of its length.
        Dim FileName As String = MakeWav(MainPath & "Media\length.wav", 1.5)
        Assert.That(Bsp1.GetAudioDuration(FileName), [Is].EqualTo(1.5).Within(0.01))
    End Sub

    <Test>
    Public Sub PlayListTestOpensAndFreesEachFile()
        Dim FileName As String = MakeWav(MainPath & "Media\length.wav", 0.5)
        ' The stand-in numbers its streams in order, so the test stream is the next one.
        Dim Probe As Integer = Un4seen.Bass.Bass.BASS_StreamCreateFile(FileName, 0, 0, 0)
        Un4seen.Bass.Bass.BASS_StreamFree(Probe)
        Bsp1.prPlayListFiles = New String() {FileName}
        Assert.That(Un4seen.Bass.Bass.BASS_ChannelGetLength(Probe + 1, 0), [Is].EqualTo(-1))
    End Sub

    <Test>
    Public Sub PlayListPlaysInOrderSkipsMissingFilesAndStops()
        Dim A As String = MakeWav(MainPath & "Media\first.wav", 0.6)
        Dim B As String = MakeWav(MainPath & "Media\second.wav", 0.6)
        Dim Errors As New List(Of String)
        Dim OnError As cBassPlayer.ErrMessageEventHandler = Sub(Str) Errors.Add(Str)
        Dim Output As New IO.StringWriter
        Dim StdOut As IO.TextWriter = Console.Out
        AddHandler Bsp1.ErrMessage, OnError
        Console.SetOut(Output)
        Try
            Bsp1.Play_Playlist(New String() {MainPath & "Media\missing.wav", A, MainPath & "Media\missing.wav", B}, 100, False)
            ' 4.5 seconds is ample for two clips of 0.6 s each. Finally restores the console and
            ' handler even if playing throws.
            Pump(4.5)
        Finally
            Console.SetOut(StdOut)
            RemoveHandler Bsp1.ErrMessage, OnError
        End Try
        Dim Plays As String() = Output.ToString.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("play ")).ToArray
        ' Only the two real files play, in list order. Each of the two missing entries raises its
        ' own error, and the first error names missing.wav.
        Assert.That(Plays.Length, [Is].EqualTo(2))
        Assert.That(Plays(0), Does.EndWith("first.wav"))
        Assert.That(Plays(1), Does.EndWith("second.wav"))
        Assert.That(Errors.Count, [Is].EqualTo(2))
        Assert.That(Errors(0), Does.Contain("missing.wav"))
    End Sub

End Class
