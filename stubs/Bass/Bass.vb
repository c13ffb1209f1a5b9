' Stand-in for the audio library BASS.NET (namespace Un4seen.Bass), written from its caller
' src/cBassPlayer.vb, with a plain stand-in sound device: device 1 "plays" a stream by writing the
' line "play <file>" (and "stop <file>") to standard output. Files are really opened, and their
' format and length really read (WAV through NAudio.Core, MP3 through NLayer).
Imports NAudio.Wave
Imports NLayer

Namespace Un4seen.Bass

    Public NotInheritable Class BassNet
        ''' <summary>
        ''' Does nothing here, whereas BASS.NET records the registration details.
        ''' </summary>
        Public Shared Sub Registration(eMail As String, registrationKey As String)
        End Sub
    End Class

    Public Enum BASSActive
        BASS_ACTIVE_STOPPED = 0
        BASS_ACTIVE_PLAYING = 1
        BASS_ACTIVE_STALLED = 2
        BASS_ACTIVE_PAUSED = 3
    End Enum

    <Flags> Public Enum BASSFlag
        BASS_DEFAULT = 0
        BASS_SAMPLE_LOOP = 4
        BASS_SAMPLE_FLOAT = 256
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    Public Enum BASSMode
        BASS_POS_BYTES = 0
    End Enum

    <Flags> Public Enum BASSInput
        BASS_INPUT_OFF = &H10000
        BASS_INPUT_ON = &H20000
        BASS_INPUT_TYPE_MASK = &HFF000000
        BASS_INPUT_TYPE_DIGITAL = &H1000000
        BASS_INPUT_TYPE_LINE = &H2000000
        BASS_INPUT_TYPE_MIC = &H3000000
        BASS_INPUT_TYPE_SYNTH = &H4000000
        BASS_INPUT_TYPE_CD = &H5000000
        BASS_INPUT_TYPE_PHONE = &H6000000
        BASS_INPUT_TYPE_SPEAKER = &H7000000
        BASS_INPUT_TYPE_WAVE = &H8000000
        BASS_INPUT_TYPE_AUX = &H9000000
        BASS_INPUT_TYPE_ANALOG = &HA000000
    End Enum

    Public Class BASS_DEVICEINFO
        Public name As String = ""
        Public Overrides Function ToString() As String
            Return name
        End Function
    End Class

    Public NotInheritable Class Bass
        Private Sub New()
        End Sub

        ' Error codes, numbered as cBassPlayer.ErrorReport numbers them.
        Private Const ERR_OK = 0, ERR_FILEOPEN = 2, ERR_HANDLE = 5, ERR_INIT = 8, ERR_ALREADY = 14, ERR_ILLPARAM = 20, ERR_DEVICE = 23,
            ERR_NOTAVAIL = 37, ERR_FILEFORM = 41

        ' Device 0 is silent; device 1 is the one output device. There are no recording devices.
        Private Shared ReadOnly DeviceNames() As String = {"No sound", "Stand-in sound device (writes play/stop lines to standard output)"}
        Private Shared ReadOnly Inited(1) As Boolean
        Private Shared current As Integer = 1
        Private Shared ReadOnly Streams As New Dictionary(Of Integer, Channel)
        Private Shared lastHandle As Integer
        <ThreadStatic> Private Shared lastError As Integer

        ' A stream keeps only its format and length, not its data. Clock runs while it plays, so its
        ' elapsed time is the play position.
        Private Class Channel
            Public File As String, Device, Rate, Channels, BytesPerSample As Integer, Frames As Long, Looping As Boolean
            Public ReadOnly Clock As New Stopwatch
            Function Ended() As Boolean
                Return Not Looping AndAlso Clock.Elapsed.TotalSeconds >= Frames / Rate
            End Function
            Function Playing() As Boolean
                Return Clock.IsRunning AndAlso Not Ended()
            End Function
            Sub Say(what As String)
                If Device = 1 Then Console.Out.WriteLine(what & " " & File) : Console.Out.Flush()
            End Sub
        End Class

        ' Sets the last error code; True when it is 0 (OK).
        Private Shared Function Done(code As Integer) As Boolean
            lastError = code
            Return code = ERR_OK
        End Function

        Private Shared Function Find(handle As Integer) As Channel
            Dim ch As Channel = Nothing
            Done(If(Streams.TryGetValue(handle, ch), ERR_OK, ERR_HANDLE))
            Return ch
        End Function

        Public Shared Function BASS_ErrorGetCode() As Integer
            Return lastError
        End Function

        Public Shared Function BASS_PluginLoad(file As String) As Integer
            ' Always fails with ERR_FILEOPEN and returns 0, whereas BASS loads the plug-in and
            ' returns its handle.
            Done(ERR_FILEOPEN) ' no plug-ins here
            Return 0
        End Function

        Public Shared Function BASS_Init(device As Integer, freq As Integer, flags As BASSInit, win As IntPtr) As Boolean
            If device = -1 Then device = 1
            If device < 0 OrElse device > 1 Then Return Done(ERR_DEVICE)
            If Inited(device) Then Return Done(ERR_ALREADY)
            Inited(device) = True
            current = device
            Return Done(ERR_OK)
        End Function

        ' Frees the current device and its streams.
        Public Shared Function BASS_Free() As Boolean
            If Not Inited(current) Then Return Done(ERR_INIT)
            For Each h In Streams.Where(Function(p) p.Value.Device = current).Select(Function(p) p.Key).ToList()
                BASS_StreamFree(h)
            Next
            Inited(current) = False
            Return Done(ERR_OK)
        End Function

        Public Shared Function BASS_GetDeviceInfo(device As Integer, info As BASS_DEVICEINFO) As Boolean
            If device < 0 OrElse device > 1 Then Return Done(ERR_DEVICE)
            If info Is Nothing Then Return Done(ERR_ILLPARAM)
            info.name = DeviceNames(device)
            Return Done(ERR_OK)
        End Function

        Public Shared Function BASS_SetVolume(volume As Single) As Boolean
            If Not Inited(current) Then Return Done(ERR_INIT)
            ' Checks only that the volume is between 0 and 1 and then discards it, whereas BASS
            ' sets the device's output volume.
            Return Done(If(volume >= 0 AndAlso volume <= 1, ERR_OK, ERR_ILLPARAM))
        End Function

        ' The whole file is always used (the caller passes offset 0, length 0).
        Public Shared Function BASS_StreamCreateFile(file As String, offset As Long, length As Long, flags As BASSFlag) As Integer
            If Not Inited(current) Then Done(ERR_INIT) : Return 0
            Dim ch As New Channel With {.Device = current, .Looping = (flags And BASSFlag.BASS_SAMPLE_LOOP) <> 0,
                .BytesPerSample = If((flags And BASSFlag.BASS_SAMPLE_FLOAT) <> 0, 4, 2)}
            Dim fs As FileStream
            Try
                fs = New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Catch
                Done(ERR_FILEOPEN) : Return 0
            End Try
            Using fs
                ch.File = fs.Name
                If Not ReadFormat(fs, ch) Then Done(ERR_FILEFORM) : Return 0
            End Using
            lastHandle += 1
            Streams(lastHandle) = ch
            Done(ERR_OK)
            Return lastHandle
        End Function

        ' Reads sample rate, channels and length in sample frames: a RIFF file as WAV (PCM or float),
        ' anything else as MPEG audio (MP3), which must hold at least one frame.
        Private Shared Function ReadFormat(fs As FileStream, ch As Channel) As Boolean
            Try
                Dim head(3) As Byte
                fs.Read(head, 0, 4)
                fs.Position = 0
                If Text.Encoding.ASCII.GetString(head) = "RIFF" Then
                    Using w As New WaveFileReader(fs)
                        Dim f = w.WaveFormat
                        If f.Encoding <> WaveFormatEncoding.Pcm AndAlso f.Encoding <> WaveFormatEncoding.IeeeFloat AndAlso
                            f.Encoding <> WaveFormatEncoding.Extensible Then Return False
                        ch.Rate = f.SampleRate : ch.Channels = f.Channels : ch.Frames = w.Length \ f.BlockAlign
                    End Using
                Else
                    If Not IsMpegAudio(fs) Then Return False
                    fs.Position = 0
                    Using m As New MpegFile(fs)
                        ch.Rate = m.SampleRate : ch.Channels = m.Channels : ch.Frames = m.Length \ (4 * m.Channels)
                    End Using
                    If ch.Frames <= 0 Then Return False
                End If
                Return ch.Rate > 0 AndAlso ch.Channels > 0
            Catch
                Return False
            End Try
        End Function

        ' MPEG audio must start (after an ID3v2 tag and zero bytes) with a valid frame header: NLayer
        ' alone would find stray frame headers in any binary file.
        Private Shared Function IsMpegAudio(fs As FileStream) As Boolean
            Dim b(4095) As Byte, n = fs.Read(b, 0, 10), i = 0
            If n = 10 AndAlso b(0) = &H49 AndAlso b(1) = &H44 AndAlso b(2) = &H33 Then ' "ID3"
                fs.Position = 10 + ((b(6) And 127) << 21 Or (b(7) And 127) << 14 Or (b(8) And 127) << 7 Or (b(9) And 127)) +
                    If((b(5) And &H10) <> 0, 10, 0)
            Else
                fs.Position = 0
            End If
            n = fs.Read(b, 0, b.Length)
            Do While i < n AndAlso b(i) = 0 : i += 1 : Loop
            If i + 4 > n OrElse b(i) <> &HFF OrElse (b(i + 1) And &HE0) <> &HE0 Then Return False
            Dim ver = (b(i + 1) >> 3) And 3, layer = (b(i + 1) >> 1) And 3
            Return ver <> 1 AndAlso layer <> 0 AndAlso (b(i + 2) >> 4) <> 15 AndAlso ((b(i + 2) >> 2) And 3) <> 3
        End Function

        Public Shared Function BASS_StreamFree(handle As Integer) As Boolean
            Dim ch = Find(handle)
            If ch Is Nothing Then Return False
            If ch.Playing Then ch.Say("stop")
            Streams.Remove(handle)
            Return True
        End Function

        ' Starts (or, stopped part-way, resumes) the stream; from the start when restart or ended.
        Public Shared Function BASS_ChannelPlay(handle As Integer, restart As Boolean) As Boolean
            Dim ch = Find(handle)
            If ch Is Nothing Then Return False
            If ch.Playing AndAlso Not restart Then Return True
            If restart OrElse ch.Ended Then ch.Clock.Reset()
            ch.Clock.Start()
            ch.Say("play")
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(handle As Integer) As Boolean
            Dim ch = Find(handle)
            If ch Is Nothing Then Return False
            If ch.Playing Then ch.Say("stop")
            ch.Clock.Stop()
            Return True
        End Function

        Public Shared Function BASS_ChannelIsActive(handle As Integer) As BASSActive
            Dim ch = Find(handle)
            Return If(ch IsNot Nothing AndAlso ch.Playing, BASSActive.BASS_ACTIVE_PLAYING, BASSActive.BASS_ACTIVE_STOPPED)
        End Function

        Public Shared Function BASS_ChannelGetLength(handle As Integer, mode As BASSMode) As Long
            Dim ch = Find(handle)
            If ch Is Nothing Then Return -1
            If mode <> BASSMode.BASS_POS_BYTES Then Done(ERR_NOTAVAIL) : Return -1
            Return ch.Frames * ch.Channels * ch.BytesPerSample
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(handle As Integer, bytes As Long) As Double
            Dim ch = Find(handle)
            If ch Is Nothing Then Return -1
            If bytes < 0 Then Done(ERR_ILLPARAM) : Return -1
            Return bytes / (ch.Rate * ch.Channels * ch.BytesPerSample)
        End Function

        ''' <summary>
        ''' Always reports no recording devices, whereas BASS counts the system's inputs, so every
        ''' recording call below fails here.
        ''' </summary>
        Public Shared Function BASS_RecordGetDeviceCount() As Integer
            Done(ERR_OK)
            Return 0
        End Function

        Public Shared Function BASS_RecordGetDeviceInfo(device As Integer, info As BASS_DEVICEINFO) As Boolean
            Return Done(ERR_DEVICE)
        End Function

        Public Shared Function BASS_RecordInit(device As Integer) As Boolean
            Return Done(ERR_DEVICE)
        End Function

        Public Shared Function BASS_RecordSetDevice(device As Integer) As Boolean
            Return Done(ERR_DEVICE)
        End Function

        ' No recording device is ever initialised.
        Public Shared Function BASS_RecordGetInput(input As Integer, ByRef volume As Single) As Integer
            volume = -1
            Done(ERR_INIT)
            Return -1
        End Function

        Public Shared Function BASS_RecordSetInput(input As Integer, setting As BASSInput, volume As Single) As Boolean
            Return Done(ERR_INIT)
        End Function
    End Class

End Namespace
