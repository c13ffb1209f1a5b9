''' <summary>
''' Test helpers: the program folder prepared as a first run, short silent WAV files, and answers
''' to the program's modal windows.
''' </summary>
Module TestSupport

    Friend Function Civil(ByVal Moment As Date) As Civil_Date
        Return frmMain.ToCivilDate(Moment)
    End Function

    Friend Function Place(ByVal Latitude As Double, ByVal Longitude As Double, ByVal TimeZone As Single, ByVal TimeZoneId As String, ByVal IsIsrael As Boolean) As PlaceProperties
        Place.Latitude = Latitude : Place.Longitude = Longitude : Place.nTimeZone = TimeZone
        Place.TimeZoneId = TimeZoneId : Place.IsIsrael = IsIsrael
    End Function

    Friend ReadOnly Jerusalem As PlaceProperties = Place(31.778, 35.235, 2, "Asia/Jerusalem", True)

    ''' <summary>
    ''' A silent 8 kHz mono 16-bit WAV file of that length.
    ''' </summary>
    Friend Function MakeWav(ByVal FileName As String, ByVal Seconds As Double) As String
        Dim DataBytes As Integer = CInt(Seconds * 8000) * 2
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
        Using w As New IO.BinaryWriter(IO.File.Create(FileName))
            w.Write("RIFF".ToCharArray) : w.Write(36 + DataBytes) : w.Write("WAVEfmt ".ToCharArray)
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000)
            w.Write(CShort(2)) : w.Write(CShort(16)) : w.Write("data".ToCharArray) : w.Write(DataBytes)
            w.Write(New Byte(DataBytes - 1) {})
        End Using
        Return FileName
    End Function

    ''' <summary>
    ''' Runs the action, which opens a modal window, and hands each window that opens meanwhile to
    ''' Answer, which must close it.
    ''' </summary>
    Friend Sub AnswerModal(ByVal Action As Action, ByVal Answer As Action(Of Form))
        Dim Before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                     If Not Before.Contains(f) And f.Visible Then
                                         Before.Add(f)
                                         Answer(f)
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            Action()
        Finally
            tmr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Pumps the message loop for that long, so the program's timers tick.
    ''' </summary>
    Friend Sub Pump(ByVal Seconds As Double)
        Dim EndTime As Date = Now.AddSeconds(Seconds)
        While Now < EndTime
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' The main window as the program makes it (its default instance), shown, with its calendar
    ''' timer stopped so that a test drives the moment.
    ''' </summary>
    Friend Function MainWindow() As frmMain
        Dim frm As frmMain = Smart_Audio_Per_Shabat_2015.My.MyProject.Forms.frmMain
        If Not frm.Visible Then frm.Show() : Application.DoEvents()
        frm.conState = StateEnum.Status_off
        Return frm
    End Function

End Module
