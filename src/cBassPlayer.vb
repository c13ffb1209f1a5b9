' Plays audio files through the BASS library and manages a playlist of them. The constructor
' starts BASS on the default output device, lists the output and recording devices, creates a 500
' ms timer and sets up the playlist table. Setting prMusicDir scans a folder, sorts what it finds
' and passes the result to prPlayListFiles, which test-opens each file and marks it enabled or
' disabled. Play moves to the next playlist row and opens and plays it into the one shared stream
' handle. Timer1_Tick calls Play again when that channel stops, so playback moves through the list
' without other calls. Failures reach the caller through the ErrMessage event, or through showMsg
' by way of ErrorReport, which reads BASS's last error code.
Imports Un4seen.Bass
Imports Un4seen.Bass.Bass
Public Class cBassPlayer

    ''' <summary>
    ''' Master output volume in percent. prVolume caps it at 100 and divides it by 100 for BASS, so
    ''' 75 becomes 0.75.
    ''' </summary>
    Private myVolume As Int32 = 100
    Private myMicOnOff As Boolean = True
    Private myMicVolume As Single = 1
    ''' <summary>
    ''' Row in dtPlayList of the current item. Play adds one before using it, so a value of -1 makes
    ''' the next Play start at row 0.
    ''' </summary>
    Private myAudioFilesIndex As Integer

    Dim bErr As Boolean 'returned error condition from BASS()

    ''' <summary>
    ''' Handle of the single current BASS stream, 0 when none is open. OpenMediaFile and
    ''' GetAudioDuration free it before making a new one, and prBASS_ACTIVE, CloseClip and
    ''' getDuration act on whatever it holds.
    ''' </summary>
    Dim stream As Int32 = 0

    ''' <summary>
    ''' Set by prMusicDir to whether its scan found no file with a listed audio extension.
    ''' </summary>
    Friend EmptyDir As Boolean = False

    Private Const col_Filename As String = "Filename"
    Private Const col_Enable As String = "Enable"

    ''' <summary>
    ''' IsReady is False only while the prPlayListFiles setter is building and checking the table.
    ''' </summary>
    Public AutoStart As Boolean, IsReady As Boolean = True
    Private Timer1 As Timer
    ''' <summary>
    ''' One row per playlist file, with the Filename and Enable columns added in New. Play reads it
    ''' by myAudioFilesIndex.
    ''' </summary>
    Private dtPlayList As DataTable = New DataTable
    ''' <summary>
    ''' Output device names. Slot i holds BASS device i + 1, which is why every BASS_Init on a
    ''' chosen device passes myDeviceIndex + 1. Stays Nothing when no device was found.
    ''' </summary>
    Private DevArr() As String
    ''' <summary>
    ''' Recording device names, where slot i holds BASS recording device i.
    ''' </summary>
    Private Microphones() As String

    Private Media_Position As Double
    Private Media_Duration As Double
    Private myPlaylistFiles() As String
    Private myMusicDir As String = ""
    Private isLoop As Boolean = False, isAudioOnly As Boolean = False, isFullScreen As Boolean = False

    Dim myBASS_ACTIVE As BASSActive = 0

    Private mediaPosition As Int64

    Private currentPlaybackRate As Double = 1.0

    'DVD variables
    Dim UseHand As IntPtr
    Dim UseCtrl As Control
    Dim FsDrain As IntPtr = IntPtr.Zero


    Public Event AudioFilesIndexChanged(ByVal Index As Integer)
    Public Event ErrMessage(ByVal Str As String)
    Public Event NormalMessage(ByVal Str As String)

#Region "Properties"

    Private myDeviceIndex As Byte = 0
    Private myMicIndex As Byte = 0
    Private myMusicDeviceIndex As Byte = 0
    Private InterfaceLanguage As Byte
    Private myFilename As String = ""
    Private myEvent_Type As Byte

    Private myMusicOrder As Byte
    Private myWinInt As Integer

    ''' <summary>
    ''' Channel state of the current stream, which Timer1_Tick compares against the BASSActive
    ''' values.
    ''' </summary>
    Public ReadOnly Property prBASS_ACTIVE As Integer
        Get
            Return BASS_ChannelIsActive(stream)
        End Get
    End Property

    ''' <summary>
    ''' Play_Playlist sets this to -1 so that the following Play starts at the first row.
    ''' </summary>
    Public Property prAudioFilesIndex As Integer
        Get
            Return myAudioFilesIndex
        End Get
        Set(ByVal value As Integer)
            myAudioFilesIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Number passed to BASS_Init as the window handle whenever BASS is started again on a chosen
    ''' device.
    ''' </summary>
    Public Property prWinInt As Int32
        Get
            Return Me.myWinInt
        End Get
        Set(ByVal value As Int32)
            Me.myWinInt = value
        End Set
    End Property
#End Region

    Sub New()

        ' Registration is done before any other BASS call in the constructor.
        BassNet.Registration("registered.user@mail.example", "YOUR-BASS-REGISTRATION-KEY")

        ' Loading the WMA plugin lets BASS_StreamCreateFile open the .wma files that prMusicDir
        ' accepts.
        bErr = Bass.BASS_PluginLoad("basswma.dll")
        ' Device -1 is the BASS default device. prAudioDeviceIndex and the buffer-lost path in
        ' Play later start BASS again on a chosen device.
        bErr = Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero)

        ' False keeps both lists from raising ErrMessage during construction, before any handler
        ' can be attached.
        Refresh_Audio_DeviceList(False)
        Refresh_Microphones_DeviceList(False)

        ' The timer stays off until Play turns it on. CloseClip, the playlist setters and the end
        ' of a non-looping list turn it off.
        Timer1 = New Timer
        Timer1.Interval = 500
        AddHandler Timer1.Tick, AddressOf Timer1_Tick

        ' prPlayListFiles and Play look up these two columns by name.
        dtPlayList.Columns.Add(col_Filename, GetType(String))
        dtPlayList.Columns.Add(col_Enable, GetType(Boolean))

    End Sub

    Public Property prEvent_Type As Byte
        Get
            Return myEvent_Type
        End Get
        Set(ByVal value As Byte)
            myEvent_Type = value
        End Set
    End Property

    Public Property prMusicOrder As Byte
        Get
            Return myMusicOrder
        End Get
        Set(ByVal value As Byte)
            myMusicOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Stops the channel but keeps its handle, which OpenMediaFile frees later. Turning the timer
    ''' off matters: otherwise the next tick would see a stopped channel and start the next file.
    ''' </summary>
    Sub CloseClip()
        Try
            ' True for any nonzero handle, including one that reads as negative in an Int32.
            If Math.Abs(stream) > 0 Then

                bErr = BASS_ChannelStop(stream)
                Timer1.Enabled = False

            End If


        Catch ex As Exception
            ' MainPath is removed from the file name so that the message shows the shorter path.
            Dim msg As String = myFilename.Replace(MainPath, "") & vbCrLf & ex.Message
            showMsg(msg, pSettings.InterfaceLanguage, "CloseClip")
            Timer1.Enabled = False
        End Try
    End Sub

    Property prPlayListFiles() As String()
        Get
            Return myPlaylistFiles
        End Get
        Set(ByVal value() As String)
            ' Play and callers can check IsReady to see that the table is being rebuilt.
            IsReady = False
            Try
                myPlaylistFiles = value
                dtPlayList.Rows.Clear()
                ' The timer is stopped so that no tick calls Play while rows are being removed and
                ' added again.
                Timer1.Enabled = False

                Dim i As Int16
                ' Rows are added in the same order as the array, so row i always matches
                ' myPlaylistFiles(i). A Nothing array throws at Length, the catch reports it, and
                ' the table is left empty.
                For i = 0 To myPlaylistFiles.Length - 1
                    Dim Err_Str As String
                    dtPlayList.Rows.Add()
                    With dtPlayList.Rows(i)
                        .Item(col_Filename) = myPlaylistFiles(i)

                        Dim fi As New IO.FileInfo(myPlaylistFiles(i))
                        ' A missing file or a zero-length file still gets a row, but with Enable
                        ' False, so indexes stay aligned with the array.
                        If Not fi.Exists Then
                            If pSettings.InterfaceLanguage = eLanguage.Hebrew_SE Then
                                Err_Str = fi.Name & vbCrLf & "הקובץ אינו קיים"
                            Else
                                Err_Str = fi.Name & vbCrLf & "File not exist"
                            End If
                            RaiseEvent ErrMessage(Err_Str)
                            .Item(col_Enable) = False
                        Else

                            If fi.Length = 0 Then
                                If pSettings.InterfaceLanguage = eLanguage.Hebrew_SE Then
                                    Err_Str = fi.Name & vbCrLf & "הקובץ ריק"
                                Else
                                    Err_Str = fi.Name & vbCrLf & "Empty File"
                                End If

                                RaiseEvent ErrMessage(Err_Str)
                                dtPlayList.Rows(i).Item(col_Enable) = False
                            Else
                                ' Each file is test-opened here and the test stream freed. Only files
                                ' that BASS can open are marked Enable, and Play skips the rest.
                                Dim str As Integer = Bass.BASS_StreamCreateFile(fi.FullName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT)
                                If str = 0 Then
                                    Me.ErrorReport("OpenMediaFile", "BASS_StreamCreateFile")
                                    dtPlayList.Rows(i).Item(col_Enable) = False
                                Else
                                    Bass.BASS_StreamFree(str)
                                    dtPlayList.Rows(i).Item(col_Enable) = True
                                End If
                            End If
                        End If
                    End With
                Next
            Catch ex As Exception
                RaiseEvent ErrMessage(ex.Message)
            End Try
            IsReady = True
        End Set
    End Property

    Property prMusicDir() As String
        Get
            Return myMusicDir
        End Get
        Set(ByVal value As String)
            ' Holds the last missing folder that was reported, so setting the same missing path
            ' again raises no second message.
            Static DirErr As String = "?!?!"

            myMusicDir = value

            Dim dt As New DataTable("Table")
            dt.Columns.Add("FileName", GetType(String))
            dt.Columns.Add("Title", GetType(String))
            dt.Columns.Add("Date", GetType(Date))
            dt.Columns.Add("ID", GetType(Integer))


            ' For a missing folder the playlist is emptied through prPlayListFiles, which also
            ' stops the timer, and the setter returns.
            If My.Computer.FileSystem.DirectoryExists(myMusicDir) = False Then
                If DirErr <> myMusicDir Then
                    Select Case pSettings.InterfaceLanguage
                        Case eLanguage.Hebrew_SE
                            RaiseEvent ErrMessage(myMusicDir & vbCrLf & " התיקייה אינה קיימת" & vbCrLf & "prMusicDir")
                        Case eLanguage.English
                            RaiseEvent ErrMessage(myMusicDir & vbCrLf & " Directory not exist" & vbCrLf & "prMusicDir")
                    End Select

                    DirErr = myMusicDir
                End If

                dtPlayList.Rows.Clear()
                prPlayListFiles = New String() {}

                Exit Property
            End If


            ' GetFiles returns only the files at the top level of the folder. The extension is
            ' lower-cased, so ".MP3" also matches.
            For Each file_ As String In My.Computer.FileSystem.GetFiles(myMusicDir)
                Dim fi As New IO.FileInfo(file_)
                Select Case fi.Extension.ToLower
                    Case ".mp3", ".snd", ".wav", ".wma"

                        Dim row As DataRow = dt.NewRow()

                        row("FileName") = fi.FullName
                        row("Date") = fi.LastWriteTime
                        row("Title") = "None"
                        ' Rnd gives a number from 0 up to 1, so ID runs from 0 to 100000. For
                        ' example, 0.123456 * 100000 = 12345.6, which CInt rounds to 12346.
                        ' Sorting on these IDs gives a shuffled order.
                        Randomize(Now.Ticks)
                        row("ID") = CInt(Rnd() * 100000)

                        dt.Rows.Add(row)
                End Select
            Next
            dt.AcceptChanges()

            ' A folder with no audio files still goes on below and ends up as an empty playlist.
            EmptyDir = dt.Rows.Count = 0
            If EmptyDir = True Then
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.Hebrew_SE
                        RaiseEvent ErrMessage(myMusicDir & vbCrLf & "התיקייה ריקה" & vbCrLf & "prMusicDir")
                    Case eLanguage.English
                        RaiseEvent ErrMessage(myMusicDir & vbCrLf & "Empty directory" & vbCrLf & "prMusicDir")
                End Select
            End If

            Dim dv As DataView = New DataView(dt)

            ' Music_Order_AB sorts by full path, which within one folder is the file name.
            ' Music_Order_Date sorts by last write time. Anything else gives the random ID order.
            Select Case prMusicOrder
                Case Music_Order_AB
                    dv.Sort = "FileName"
                Case Music_Order_Date
                    dv.Sort = "Date"
                Case Else
                    dv.Sort = "ID"
            End Select

            ' With no rows, dv.Count - 1 is -1, and this declares an empty array.
            Dim Files(dv.Count - 1) As String
            dtPlayList.Rows.Clear()
            Timer1.Enabled = False

            Dim i As Int16
            For i = 0 To dv.Count - 1
                ' The rows added here are cleared again and rebuilt by the prPlayListFiles setter
                ' on the next line.
                dtPlayList.Rows.Add()
                Files(i) = dv.Item(i).Item("FileName")
            Next

            ' Passing the sorted paths through the property runs the same existence check and
            ' test-open on every file.
            prPlayListFiles = Files

            dt.Dispose()
            dv.Dispose()
        End Set
    End Property

    Public Property prIsLoop As Boolean
        Get
            Return isLoop
        End Get
        Set(ByVal value As Boolean)
            isLoop = value
        End Set
    End Property

    Public Property prMicOnOff As Boolean
        Get
            Return Me.myMicOnOff
        End Get
        Set(ByVal value As Boolean)
            ' A change takes effect at once, because SetMicVolume is applied on every set.
            Me.myMicOnOff = value
            Call Me.SetMicVolume()
        End Set
    End Property

    Public Sub UpdateInputInfo(input_ As Integer)

        ' update info..
        Dim level As Single
        ' Reads the setting of the given recording input. If that fails (-1) or the level is
        ' negative, the master input (-1) is read instead, and the level falls back to 1.
        Dim i As Long = BASS_RecordGetInput(input_, level)
        Dim t As String
        If i = -1 Or level < 0 Then
            i = BASS_RecordGetInput(-1, level) ' try master input
            If level < 0 Then
                level = 1
            End If
        End If
        ' Masking keeps only the type bits of the returned flags, so an input's on/off flag does
        ' not affect which case matches.
        Select Case (i And BASSInput.BASS_INPUT_TYPE_MASK)
            Case BASSInput.BASS_INPUT_TYPE_DIGITAL
                t = "digital"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_LINE
                t = "line-in"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_MIC
                t = "microphone"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_SYNTH
                t = "midi synth"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_CD
                t = "analog cd"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_PHONE
                t = "telephone"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_SPEAKER
                t = "pc speaker"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_WAVE
                t = "wave/pcm"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_AUX
                t = "aux"
                Exit Select
            Case BASSInput.BASS_INPUT_TYPE_ANALOG
                t = "analog"
                Exit Select
            Case Else
                t = "undefined"
                Exit Select
        End Select

    End Sub

    ''' <summary>
    ''' Switches input 0 of the current recording device on or off at myMicVolume, and does nothing
    ''' when no recording device is listed. Errors are reported only while the microphone is meant
    ''' to be on, so turning it off stays quiet.
    ''' </summary>
    Private Sub SetMicVolume()
        If Microphones.Length > 0 Then
            Select Case Me.myMicOnOff
                Case False
                    bErr = BASS_RecordSetInput(0, BASSInput.BASS_INPUT_OFF, Me.myMicVolume)
                Case True
                    bErr = BASS_RecordSetInput(0, BASSInput.BASS_INPUT_ON, Me.myMicVolume)
            End Select

            ' The error code belongs to the BASS_RecordSetInput call just made. ErrorReport's
            ' table names 8 INIT and 20 ILLPARAM.
            Select Case BASS_ErrorGetCode()
                Case 8
                    ' For INIT, recording is started on myMicIndex and that device is selected,
                    ' and then the input is set again below.
                    bErr = BASS_RecordInit(myMicIndex)
                    bErr = BASS_RecordSetDevice(myMicIndex)
                    If Me.myMicOnOff = True Then
                        If bErr = False Then ErrorReport("SetMicVolume", "BASS_RecordSetDevice")
                    End If
                    ' The input setting is then made again on the initialised device.
                    If bErr Then bErr = BASS_RecordSetInput(0, If(Me.myMicOnOff, BASSInput.BASS_INPUT_ON, BASSInput.BASS_INPUT_OFF), Me.myMicVolume)
                Case 20
                    If Me.myMicOnOff = True Then
                        ErrorReport("SetMicVolume", "This device has a problem." & vbCrLf & "Try another microphone!")
                    End If
                Case Else
                    If Me.myMicOnOff = True Then
                        If bErr = False Then ErrorReport("SetMicVolume", "BASS_RecordSetInput")
                    End If
            End Select

        End If
    End Sub

    Property prMicVolume() As Single
        Get
            Return Me.myMicVolume
        End Get
        Set(ByVal value As Single)
            ' The value is passed as the volume argument of BASS_RecordSetInput. The default of 1
            ' is full level.
            Me.myMicVolume = value
            Call Me.SetMicVolume()
        End Set
    End Property

    Public Property prVolume() As Int32
        Get
            Return myVolume
        End Get
        Set(ByVal value As Int32)
            ' Only the upper end is capped. With no output device the value is still stored and
            ' only ErrMessage is raised.
            If value > 100 Then value = 100
            myVolume = value
            If DevArr Is Nothing Then
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.English
                        RaiseEvent ErrMessage("No audio device is available" & vbCrLf & "prVolume")
                    Case eLanguage.Hebrew_SE
                        RaiseEvent ErrMessage("אין התקני שמע זמינים" & vbCrLf & "prVolume")
                End Select
            Else

                bErr = Bass.BASS_SetVolume(myVolume / 100)
                If bErr = False Then ErrorReport("prVolume", "BASS_SetVolume")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The order matters: CloseClip stops the current file and the timer, the index is set to -1 so
    ''' Play lands on row 0, and the new list is checked before the volume is set and Play starts
    ''' it. prGetDevicesCount itself raises ErrMessage when there is no device.
    ''' </summary>
    Sub Play_Playlist(ByVal Files() As String, ByVal Volume As Byte, ByVal isLoop As Boolean)
        If Me.prGetDevicesCount > 0 Then
            CloseClip()
            Me.prIsLoop = isLoop
            Me.prAudioFilesIndex = -1
            prEvent_Type = Event_Type_Alarm
            prPlayListFiles = Files
            prVolume = Volume
            Play()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next row and plays it. With 3 rows and index 2, the index becomes 3, which is
    ''' at least Rows.Count, so it wraps to 0. With looping on, row 0 then plays. With looping off,
    ''' the timer stops and playback ends.
    ''' </summary>
    Sub Play()
        Dim MediaFile As String = ""

        Try

            myAudioFilesIndex += 1

            RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)

            If myAudioFilesIndex >= dtPlayList.Rows.Count Then
                If isLoop = True Then
                    myAudioFilesIndex = 0 'ResetPlaylistIndex
                    RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)
                Else
                    myAudioFilesIndex = 0 'ResetPlaylistIndex
                    Timer1.Enabled = False
                    RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)
                    Exit Sub
                End If
            End If


            ' Reached with an empty table only when looping is on, because the wrap above leaves
            ' index 0 with no row to read.
            If dtPlayList.Rows.Count = 0 Then Exit Sub
            ' A disabled row returns without opening a stream, with the timer running, so the next
            ' tick finds no active channel and advances past the row.
            If dtPlayList.Rows(myAudioFilesIndex).Item(col_Enable) = False Then Timer1.Enabled = True : Exit Sub

            MediaFile = dtPlayList.Rows(myAudioFilesIndex).Item(col_Filename)
            Dim Fi As New IO.FileInfo(MediaFile)

            RaiseEvent NormalMessage(Fi.DirectoryName & vbCrLf & Fi.Name & vbCrLf & " Index: " & myAudioFilesIndex.ToString)

            ' The static StrErr holds the last file that failed to open. The first failure of a
            ' file stops the timer. A repeated failure of the same file leaves the timer as it is,
            ' and no new stream is played.
            If Not OpenMediaFile(MediaFile) Then
                Static StrErr As String = ""
                If StrErr <> MediaFile Then
                    StrErr = MediaFile
                    Me.Timer1.Enabled = False
                End If
                Exit Sub
            End If

            bErr = BASS_ChannelPlay(stream, False)
            ' The code is read at once, so it comes from BASS_ChannelPlay and not from a later
            ' call.
            Dim err_code As Integer = BASS_ErrorGetCode()
            If bErr = False Then
                Select Case err_code
                    ' Code 4 is BUFLOST in ErrorReport's table. BASS is freed and re-initialised
                    ' on the selected device, then the same file is opened and played again.
                    Case 4
                        BASS_Free()
                        bErr = Bass.BASS_Init(myDeviceIndex + 1, 44100, BASSInit.BASS_DEVICE_DEFAULT, New IntPtr(Me.prWinInt))
                        OpenMediaFile(MediaFile)
                        bErr = BASS_ChannelPlay(stream, False)
                    Case Else
                        ErrorReport("Play", "BASS_ChannelPlay")
                End Select
            End If

            ' The timer is turned on even if the play call failed. The channel then reads as
            ' stopped, and the next tick moves on to the next row.
            Timer1.Enabled = True

        Catch ex As Exception
            If pSettings.InterfaceLanguage = eLanguage.Hebrew_SE Then
                RaiseEvent ErrMessage("יש בעיה בקובץ " & vbCrLf & ex.Message & vbCrLf & MediaFile.Replace(MainPath, "") & vbCrLf & "Sub Play")
            Else
                RaiseEvent ErrMessage("File Problem " & vbCrLf & ex.Message & vbCrLf & MediaFile.Replace(MainPath, "") & vbCrLf & "Sub Play")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Frees the current stream and replaces it with one on FileName, so this also changes the
    ''' stream that Play and the timer are watching. Returns length in bytes converted to seconds.
    ''' For example, a 44100 Hz stereo 16-bit stream uses 176400 bytes per second, so 1764000 bytes
    ''' gives 10 seconds.
    ''' </summary>
    Function GetAudioDuration(ByVal FileName As String) As Single
        Dim mStrErr As String
        If stream <> 0 Then bErr = BASS_StreamFree(stream)
        If bErr = False Then ErrorReport("GetAudioDuration", "BASS_StreamFree")
        stream = BASS_StreamCreateFile(FileName, 0, 0, BASSFlag.BASS_SAMPLE_LOOP)
        Dim Fi As New IO.FileInfo(FileName)
        mStrErr = ""
        ' The empty-file text is only added to the report title. The stream result decides whether
        ' a report is made.
        If Fi.Length = 0 Then
            If pSettings.InterfaceLanguage = eLanguage.Hebrew_SE Then
                mStrErr = "הקובץ ריק"
            Else
                mStrErr = "Empty File"
            End If
        End If
        If stream = 0 Then ErrorReport("GetAudioDuration ," & mStrErr, "FileName=" & Fi.Name & vbCrLf & "BASS_StreamCreateFile ,Length=" & Fi.Length.ToString)

        Dim bytes As Int64 = BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTES)
        Return BASS_ChannelBytes2Seconds(stream, bytes)
    End Function

    ''' <summary>
    ''' Sets the language used by ErrorReport's own messages. The rest of the class reads
    ''' pSettings.InterfaceLanguage instead.
    ''' </summary>
    WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            Me.InterfaceLanguage = value
        End Set
    End Property

    ''' <summary>
    ''' Reads BASS's last error code, so it must be called straight after the failing call, before
    ''' any other BASS call replaces the code. Code 0 returns without a message. Codes 2 and 8 first
    ''' show an extra message in the interface language. Every other nonzero code ends in one
    ''' general report, which has only the prefix text when the code is not in the table.
    ''' </summary>
    Private Sub ErrorReport(ByVal SubName As String, ByVal FuncStr As String)

        Dim mErrCode As Integer = BASS_ErrorGetCode()
        Dim mStrErr As String = ""
        mStrErr &= FuncStr & " / Err=" & mErrCode.ToString & " / "
        Select Case mErrCode
            Case 0 : Exit Sub
            Case 1 : mStrErr &= "MEM"
            Case 2
                mStrErr &= "FILEOPEN"
                Select Case InterfaceLanguage
                    Case eLanguage.Hebrew_SE : showMsg("יש בעיה בפתיחת הקובץ" & vbCrLf & mStrErr, eLanguage.English, SubName)
                    Case eLanguage.English : showMsg("Audio File Problem" & vbCrLf & mStrErr, eLanguage.English, SubName)
                End Select
            Case 3 : mStrErr &= "DRIVER"
            Case 4 : mStrErr &= "BUFLOST"
            Case 5 : mStrErr &= "HANDLE"
            Case 6 : mStrErr &= "FORMAT"
            Case 7 : mStrErr &= "POSITION"
            Case 8
                mStrErr &= "INIT"
                Select Case InterfaceLanguage
                    Case eLanguage.Hebrew_SE : showMsg("יש בעיה בכרטיס הקול" & vbCrLf & mStrErr, eLanguage.English, SubName)
                    Case eLanguage.English : showMsg("Audio Device Problem" & vbCrLf & mStrErr, eLanguage.English, SubName)
                End Select
            Case 9 : mStrErr &= "START"

            Case 14 : mStrErr &= "ALREADY"

            Case 18 : mStrErr &= "NOCHAN"
            Case 19 : mStrErr &= "ILLTYPE"
            Case 20 : mStrErr &= "ILLPARAM"
            Case 21 : mStrErr &= "NO3D"
            Case 22 : mStrErr &= "NOEAX"
            Case 23 : mStrErr &= "DEVICE"
            Case 24 : mStrErr &= "NOPLAY"
            Case 25 : mStrErr &= "FREQ"

            Case 27 : mStrErr &= "NOTFILE"

            Case 29 : mStrErr &= "NOHW"

            Case 31 : mStrErr &= "EMPTY"
            Case 32 : mStrErr &= "NONET"
            Case 33 : mStrErr &= "CREATE"
            Case 34 : mStrErr &= "NOFX"

            Case 37 : mStrErr &= "NOTAVAIL"
            Case 38 : mStrErr &= "DECODE"
            Case 39 : mStrErr &= "DX"
            Case 40 : mStrErr &= "TIMEOUT"
            Case 41 : mStrErr &= "FILEFORM"
            Case 42 : mStrErr &= "SPEAKER"
            Case 43 : mStrErr &= "VERSION"
            Case 44 : mStrErr &= "CODEC"
            Case 45 : mStrErr &= "ENDED"
            Case 46 : mStrErr &= "BUSY"

            Case -1 : mStrErr &= "UNKNOWN"
        End Select
        If mErrCode <> 0 Then
            showMsg(mStrErr, eLanguage.English, SubName & " Error Report")
        End If
    End Sub

    ReadOnly Property prGetMicrophonesNames() As String()
        Get
            ' Each read lists the devices again with messages on, so a newly attached microphone
            ' shows up.
            Call Me.Refresh_Microphones_DeviceList(True)
            Return Microphones
        End Get
    End Property

    ReadOnly Property prGetDeviceNames() As String()
        Get
            Refresh_Audio_DeviceList(True)
            Return DevArr
        End Get
    End Property

    ''' <summary>
    ''' Counts the stored list without listing the devices again, and raises ErrMessage when the
    ''' count is zero.
    ''' </summary>
    ReadOnly Property prGetDevicesCount() As Int16
        Get
            Dim DeviceCount As Int16 = 0
            If DevArr Is Nothing Then
                DeviceCount = 0
            Else
                DeviceCount = DevArr.Length
            End If
            If DeviceCount = 0 Then
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.English : RaiseEvent ErrMessage("No audio device is available" & vbCrLf & "Refresh_Audio_DeviceList")
                    Case eLanguage.Hebrew_SE : RaiseEvent ErrMessage("אין התקני שמע זמינים" & vbCrLf & "Refresh_Audio_DeviceList")
                End Select
            End If
            Return DeviceCount
        End Get
    End Property

    Property prAudioDeviceIndex() As Byte
        Get
            Return myDeviceIndex
        End Get
        Set(ByVal value As Byte)

            ' The clip is stopped before BASS_Free, because freeing BASS ends every channel it
            ' owns.
            CloseClip()

            If Not DevArr Is Nothing Then
                ' An index past the end falls back to 0. For example, with 3 devices a value of 5
                ' selects device 0.
                If value < DevArr.Length Then
                    myDeviceIndex = value
                Else
                    myDeviceIndex = 0
                End If
            Else
                myDeviceIndex = 0
            End If

            BASS_Free()
            If Not DevArr Is Nothing Then

                ' The list index is raised by one to give the BASS device number, and the window
                ' handle comes from prWinInt.
                bErr = Bass.BASS_Init(myDeviceIndex + 1, 44100, BASSInit.BASS_DEVICE_DEFAULT, New IntPtr(Me.prWinInt))
                If bErr = False Then ErrorReport("prAudioDeviceIndex", "BASS_Init")
            Else
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.English
                        RaiseEvent ErrMessage("No audio device is available" & vbCrLf & "prAudioDeviceIndex")
                    Case eLanguage.Hebrew_SE
                        RaiseEvent ErrMessage("אין התקני שמע זמינים" & vbCrLf & "prAudioDeviceIndex")
                End Select
            End If
        End Set
    End Property

    Public Property prMicIndex() As Byte
        Get
            Return myMicIndex
        End Get
        Set(ByVal value As Byte)
            Dim err_code As Int32

            If Not Microphones Is Nothing Then
                ' An out-of-range value falls back to recording device 0, as with the output
                ' device.
                If value < Microphones.Length Then
                    myMicIndex = value
                Else
                    myMicIndex = 0
                End If
            Else
                myMicIndex = 0
            End If

            If Microphones.Length > 0 Then
                bErr = BASS_RecordInit(myMicIndex)
                err_code = BASS_ErrorGetCode()
                ' Error 14 (ALREADY) means the device was already started for recording, so it is
                ' not reported.
                If bErr = False And err_code <> 14 Then ErrorReport("prMicIndex", "BASS_RecordInit")
                bErr = BASS_RecordSetDevice(myMicIndex)
                If bErr = False Then ErrorReport("prMicIndex", "BASS_RecordSetDevice")
            End If

        End Set
    End Property

#Region "Open Clip"


    ''' <summary>
    ''' Stops and frees the current stream, then opens Filename as a float stream and returns True
    ''' when the handle is nonzero. The static Err_Str makes the failure report and the explicit
    ''' False happen only the first time a given file name is tried. A repeat of the same name
    ''' returns whatever the handle check gives.
    ''' </summary>
    Private Function OpenMediaFile(ByVal Filename As String) As Boolean
        Static Err_Str As String = ""

        If Math.Abs(stream) > 0 Then bErr = BASS_ChannelStop(stream)

        bErr = BASS_StreamFree(stream)

        stream = BASS_StreamCreateFile(Filename, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT)
        If Err_Str <> Filename Then
            Err_Str = Filename
            If stream = 0 Then
                Me.ErrorReport("OpenMediaFile", Filename & vbCrLf & "BASS_StreamCreateFile")
                Return False
            End If
        End If
        Return Math.Abs(stream) > 0
    End Function

    Private Sub Refresh_Microphones_DeviceList(Optional ByVal ShowErr As Boolean = True)
        Dim device As Int16
        Dim di As New BASS_DEVICEINFO()
        ' BASS recording devices are numbered from 0, so the count sets the array size directly.
        device = BASS_RecordGetDeviceCount()

        ' The no-microphone message appears only when a message is wanted and no list has been
        ' built yet.
        If device = 0 And ShowErr = True Then
            If Microphones Is Nothing Then
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.English
                        RaiseEvent ErrMessage("No microphone is available" & vbCrLf & "Refresh_Microphones_DeviceList")
                    Case eLanguage.Hebrew_SE
                        RaiseEvent ErrMessage("אין מיקרופונים זמינים" & vbCrLf & "Refresh_Microphones_DeviceList")
                End Select
            End If
        End If

        ' A count of 0 gives an empty array, so after the first call Microphones is never Nothing.
        ' Preserve keeps existing names when the list grows.
        ReDim Preserve Microphones(device - 1)

        For i As Integer = 0 To device - 1
            ' If a device's info cannot be read, its slot keeps its old value, or stays Nothing.
            If BASS_RecordGetDeviceInfo(i, di) Then
                Microphones(i) = di.ToString
            End If
        Next
    End Sub

    Private Sub Refresh_Audio_DeviceList(Optional ByVal ShowErr As Boolean = True)
        Dim ad As New BASS_DEVICEINFO()

        ' Probes BASS output devices 1 to 5. Device 0 in BASS is the no-sound device. Each device
        ' found grows DevArr to length i, so devices 1 and 2 give length 2, while a gap before a
        ' found device leaves an earlier slot Nothing.
        For i As Integer = 1 To 5
            If Bass.BASS_GetDeviceInfo(i, ad) Then
                ReDim Preserve DevArr(i - 1)
                DevArr(i - 1) = ad.ToString()
            End If
        Next

        If ShowErr = True Then
            If DevArr Is Nothing Then
                Select Case pSettings.InterfaceLanguage
                    Case eLanguage.English
                        RaiseEvent ErrMessage("No audio device is available" & vbCrLf & "Refresh_Audio_DeviceList")
                    Case eLanguage.Hebrew_SE
                        RaiseEvent ErrMessage("אין התקני שמע זמינים" & vbCrLf & "Refresh_Audio_DeviceList")
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lists the devices again and returns the index of an exact name match. With no match, the
    ''' ByRef name is changed to the first device's name and 0 is returned. With no devices, 0 is
    ''' returned and the name is left as it is.
    ''' </summary>
    Public Function GetAudioIndexByName(ByRef AudioName As String) As Int16
        Dim ArrAudio() As String = prGetDeviceNames
        If ArrAudio Is Nothing Then Return 0

        Dim i As Int16
        For i = 0 To ArrAudio.Length - 1
            If AudioName = ArrAudio(i) Then Return i
        Next

        AudioName = ArrAudio(0)
        Return 0
    End Function

    Public Function getDuration() As Double
        ' Uses whatever stream is current, so the result describes the last file opened by
        ' OpenMediaFile or GetAudioDuration.
        Dim bytes As Int64 = Bass.BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTES)
        Return Bass.BASS_ChannelBytes2Seconds(stream, bytes)
    End Function

    ''' <summary>
    ''' Playback advances only through this 500 ms poll: once the channel reports stopped, Play
    ''' moves to the next row. A paused or playing channel is left alone, and CloseClip disables the
    ''' timer so a stop there does not advance.
    ''' </summary>
    Private Sub Timer1_Tick()

        ' AddHandler in New attaches this parameterless Sub to Tick by relaxed delegate
        ' conversion.
        Select Case prBASS_ACTIVE
            Case BASSActive.BASS_ACTIVE_STOPPED
                Play()
            Case BASSActive.BASS_ACTIVE_PLAYING
            Case BASSActive.BASS_ACTIVE_PAUSED
        End Select
    End Sub

#End Region

End Class
