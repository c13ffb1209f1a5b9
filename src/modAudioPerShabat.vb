' Keeps a table that maps each Shabbat or holiday label to an A and a B audio file, each with a
' description and a duration. The table is loaded from a text file under MainPath's GeneralData
' folder and saved back there, and a DataView sorted by label is used for lookups. For a civil
' date and place, CheckAudioPerShabat derives that eve's label, finds its row, and returns a file
' when the current time falls in a window before the rounded sunset from GetSecondsSetting.
' CheckAudioPerRabenuTam does the same after sunset, but uses only the default file.
' LoadAudioPerShabat must run before any lookup, and AudioPerShabatTableChanged tracks unsaved
' edits for the save prompt.
Imports CSS

Module modAudioPerShabat


    ''' <summary>
    ''' Column names of DtAudioPerShabat. ShabatName is the sort and lookup key, A serves the first
    ''' pre-sunset window and B the second, and a FileName field may hold several names joined by
    ''' Sep_String.
    ''' </summary>
    Public Const Audio_FileName_A As String = "FileName_A"
    Public Const Audio_FileName_B As String = "FileName_B"
    Public Const Audio_Description_A As String = "Description_A"
    Public Const Audio_Description_B As String = "Description_B"
    Public Const Audio_ShabatName As String = "ShabatName"
    Public Const Audio_Duration_A As String = "Duration_A"
    Public Const Audio_Duration_B As String = "Duration_B"

    ''' <summary>
    ''' Both are created in LoadAudioPerShabat. The view is sorted on ShabatName so that
    ''' DataView.Find can look up a row by its label.
    ''' </summary>
    Public DtAudioPerShabat As DataTable
    Public DvAudioPerShabat As DataView
    Public Const AudioPerShabatFileName As String = "AudioPerShabat.txt"
    Public ShabatotAudioIndex As Int16

    ''' <summary>
    ''' Rounding rules passed to GetSecondsSetting as Round_Rule.
    ''' </summary>
    Public Const Round_With_Seconds As Byte = 0
    Public Const Round_Closest As Byte = 1
    Public Const Round_Previous As Byte = 2
    Public Const Round_Next As Byte = 3

    Private Property Audio_Minutes_A As Int16

    Public Const AlarmsFormState_Edit As Byte = 0
    Public Const AlarmsFormState_Simulation As Byte = 1
    Public Const AlarmsFormState_RealTime As Byte = 2

    Public Const Music_Order_Random As Byte = 0
    Public Const Music_Order_AB As Byte = 1
    Public Const Music_Order_Date As Byte = 2

    Public Const Event_Type_Alarm As Byte = 0
    Public Const Event_Type_Music As Byte = 1

    ''' <summary>
    ''' NoAudio is the value the Check functions return when nothing should play now.
    ''' </summary>
    Public Const NoAudio As String = "NoAudio"
    Public Const Sep_String As String = "°"

    ''' <summary>
    ''' Builds a detached row with empty text and durations of "0", so Val still parses them. The
    ''' caller must add it to Rows, and the table must already be loaded.
    ''' </summary>
    Public Function NewDataRowShabat() As DataRow
        Dim dr As DataRow = DtAudioPerShabat.NewRow
        With dr
            .Item(Audio_ShabatName) = ""
            .Item(Audio_FileName_A) = ""
            .Item(Audio_Description_A) = ""
            .Item(Audio_Duration_A) = "0"
            .Item(Audio_FileName_B) = ""
            .Item(Audio_Description_B) = ""
            .Item(Audio_Duration_B) = "0"
        End With
        Return dr
    End Function

    ''' <summary>
    ''' Shows a multi-select dialog on MainPath's Media folder. On OK it returns, through the ByRef
    ''' arguments, the chosen bare file names joined by Sep_String and their summed durations. On
    ''' cancel both arguments are left as they were.
    ''' </summary>
    Public Sub Get_Filenames_String_A_Durations_Sum(ByRef FileNameString As String, ByRef FilesDuration As Integer)
        Dim ofd As New System.Windows.Forms.OpenFileDialog()
        With ofd
            .InitialDirectory = MainPath & "Media"
            .Multiselect = True
            .Filter = "Audio Files(*.MP3;*.MP4;*.M4A;*.M4A;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.MP4;*.M4A;*.SND;*.WAV;*.WMA;*.WMV"

            If .ShowDialog = Windows.Forms.DialogResult.OK And .FileNames.Length > 0 Then

                Dim s As String = .FileNames(0)
                Dim iCopy As Boolean = False
                ' Only the first chosen file is checked against the Media folder. If it lies
                ' elsewhere, any answer but Yes leaves the sub with the arguments untouched. For a
                ' language other than the two handled, the files are copied without asking.
                If Not s.Contains(.InitialDirectory) Then
                    Select Case pSettings.InterfaceLanguage
                        Case eLanguage.Hebrew_SE
                            If MsgBox("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxRtlReading, Nothing) <> MsgBoxResult.Yes Then Exit Sub
                        Case eLanguage.English
                            If MsgBox("the select file is from another libary. copy to the Media directory ?", MsgBoxStyle.YesNoCancel, Nothing) <> MsgBoxResult.Yes Then Exit Sub
                    End Select
                    iCopy = True
                End If
                If iCopy Then
                    For i As Int16 = 0 To .FileNames.Length - 1
                        CopyFileToSelectDir(.FileNames(i), .InitialDirectory)
                    Next
                End If

                ' Durations are read from the originally chosen paths, and a missing file is
                ' reported and counts as 0. Example: two files of 120 and 95 give "a.mp3°b.mp3"
                ' and 215.
                FileNameString = ""
                FilesDuration = 0
                Dim d As Integer
                For i As Int16 = 0 To .FileNames.Length - 1

                    Dim fInfo As New System.IO.FileInfo(.FileNames(i))
                    If i > 0 Then FileNameString &= Sep_String
                    FileNameString &= fInfo.Name
                    If fInfo.Exists Then d = CInt(Bsp1.GetAudioDuration(.FileNames(i))) Else showMsg("File not exist. " & fInfo.Name, eLanguage.English, "Get_Filenames_String_A_Durations_Sum") : d = 0
                    FilesDuration += d
                Next

            End If
        End With
    End Sub

    ''' <summary>
    ''' Cleared after each save and load. ShabatotTableAlramAboutChange prompts only while it is
    ''' True.
    ''' </summary>
    Public AudioPerShabatTableChanged As Boolean = False
    ''' <summary>
    ''' If SaveSimpleDataTable throws, the changed flag stays set.
    ''' </summary>
    Public Sub SaveAudioPerShabat()
        Dim fName As String = MainPath & "GeneralData\" & AudioPerShabatFileName
        SaveSimpleDataTable(fName, DtAudioPerShabat)
        AudioPerShabatTableChanged = False
    End Sub

    ''' <summary>
    ''' When the file is missing, a table is built from the embedded list and saved at once, so the
    ''' file exists on the next run. The view is then rebuilt and sorted by label, which Find relies
    ''' on.
    ''' </summary>
    Public Sub LoadAudioPerShabat()
        Dim fName As String = MainPath & "GeneralData\" & AudioPerShabatFileName
        If FileExist(fName) Then
            DtAudioPerShabat = ImportSimpleDataTable(fName)
        Else
            DtAudioPerShabat = CreateNewTable()
            SaveAudioPerShabat()
        End If

        DvAudioPerShabat = DtAudioPerShabat.DefaultView
        DvAudioPerShabat.Sort = Audio_ShabatName
        AudioPerShabatTableChanged = False
    End Sub

    ''' <summary>
    ''' Set by CheckAudioPerRabenuTam to show whether the day itself qualified, whether or not the
    ''' time window matched.
    ''' </summary>
    Public RabenuTamDayAudio As Boolean = False

    ''' <summary>
    ''' Qualifies only when the day label is the reverse of the pairing CheckAudioPerShabat accepts.
    ''' It then returns the default file from pSettings inside the window of
    ''' CheckTimeAudioPerRabenuTam, and NoAudio otherwise; the table is not consulted.
    ''' </summary>
    Public Function CheckAudioPerRabenuTam(ByVal selCivilDate As Civil_Date, ByVal TP As PlaceProperties) As String
        'האם יש שיר לר״ת לפי טבלת השירים הכללית?
        Dim hagName As String

        Dim MyShabat As String = pSettings.DefaultShabatAudioFileName
        Dim DurationSeconds As Int16 = CShort(pSettings.DefaultShabatAudioDuration)
        hagName = Chag_Shabat_By_CivilDate(CivilDateToJD(selCivilDate, TP.nTimeZone), TP)
        If hagName <> "חג-שבת&חול" Then
            RabenuTamDayAudio = False
            Return NoAudio
        End If
        RabenuTamDayAudio = True


        If Not CheckTimeAudioPerRabenuTam(selCivilDate, TP, DurationSeconds) Then Return NoAudio

        Return MyShabat
    End Function

    ''' <summary>
    ''' The window opens RabenuTamMinutes after sunset (rounded by Round_Rule_RT) and lasts
    ''' DurationSeconds, with both ends exclusive. Example: a sunset of 19:00:00 is 68400 s, so 72
    ''' minutes gives AlertTime 72720 and 180 s gives MinTime 72900. A time of 20:12:30 (72750)
    ''' therefore matches.
    ''' </summary>
    Private Function CheckTimeAudioPerRabenuTam(ByVal selCivilDate As Civil_Date, ByVal TP As PlaceProperties, ByVal DurationSeconds As Int16) As Boolean
        Dim T1 As Int32 = CInt(selCivilDate.Hours * 3600)
        Dim CandleSeconds As Int32 = GetSecondsSetting(pSettings.Round_Rule_RT, selCivilDate, TP)


        Dim AlertTime As Int32 = CInt(CandleSeconds + CDbl(pSettings.RabenuTamMinutes) * 60)
        Dim MinTime As Int32 = AlertTime + DurationSeconds

        If (T1 > AlertTime) And (T1 < MinTime) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Derives a label into MyParasha, which is set even when NoAudio is returned. When
    ''' HebDateToDay gives 6 the label is the weekly Parasha, overridden for certain date ranges;
    ''' otherwise it is the next day's holiday name. The label is then looked up, and A then B are
    ''' tried against their pre-sunset windows.
    ''' </summary>
    Public Function CheckAudioPerShabat(ByVal Round_Rule As Byte, ByVal selCivilDate As Civil_Date, ByVal TP As PlaceProperties, ByRef MyParasha As String) As String
        Dim MyShabat As String = ""


        Dim CandleDate As Hebrew_Date = CivilDateToHebrew_Date(selCivilDate, TP.nTimeZone)
        Dim SaturdayHebDate As Hebrew_Date = CivilDateToHebrew_Date(AddDaysToCivilDate(selCivilDate, 1), TP.nTimeZone)
        Dim hagName As String
        Dim MinutesBeforeSunSet As Int16
        Dim DurationSeconds As Int16
        hagName = Chag_Shabat_By_CivilDate(CivilDateToJD(selCivilDate, TP.nTimeZone), TP)
        If hagName <> "חול&חג-שבת" Then Return NoAudio
        If HebDateToDay(CandleDate, TP.nTimeZone) = 6 Then

            MyParasha = Parasha(CandleDate, IsChool(TP))
            ' In a leap year, month numbers from the added month on are one higher, so j subtracts
            ' one to keep the Case values aligned. The Day - 1 offsets make each Case a day range:
            ' under j = 7, day 13 gives 12, and day 15 gives 14, which matches nothing and keeps
            ' the Parasha name.
            Dim j As Int16 = CandleDate.Month
            If IsLeap(CandleDate.Year) Then j -= 1
            Select Case j
                Case 6


                    If CandleDate.Day = 14 Then MyParasha = "שבת פורים"
                Case 7 'ניסן
                    Select Case CandleDate.Day - 1
                        Case 0, 1, 2, 3, 4, 5, 6, 7, 8
                            MyParasha = "שבת ריש ניסן"
                        Case 12
                            MyParasha = "א׳ דפסח"

                        Case 21, 22, 23, 24, 25, 26, 27
                            MyParasha = "ספירת העומר א"
                        Case 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38
                            MyParasha = "ספירת העומר ב"
                    End Select
                Case 8
                    Select Case CandleDate.Day - 1
                        Case 0, 1, 2, 3, 4
                            MyParasha = "ספירת העומר ג"
                        Case 5, 6, 7, 8, 9, 10, 11
                            MyParasha = "ספירת העומר ד"
                        Case 12, 13, 14, 15, 16, 17
                            MyParasha = "ספירת העומר ה"
                        Case 18, 19, 20, 21, 22, 23, 24
                            MyParasha = "ספירת העומר ו"
                        Case 25, 26, 27, 28
                            MyParasha = "ספירת העומר ז"
                    End Select
                Case 9
                    Select Case CandleDate.Day - 1
                        Case 0, 1, 2
                            MyParasha = "ספירת העומר ז"
                        Case 3
                            MyParasha = "שבת ערב שבועות"

                    End Select
                Case 10
                    ' With an offset of 18, Cases 7 to 11 cover days 25 to 29.
                    Select Case CandleDate.Day - 18
                        Case 0, 1, 2, 3, 4, 5, 6 '18-24 אב
                            MyParasha = "בין המצרים א"
                        Case 7, 8, 9, 10, 11
                            MyParasha = "בין המצרים ב"
                    End Select
                Case 11
                    Select Case CandleDate.Day - 1
                        Case 0
                            MyParasha = "בין המצרים ב"
                        Case 1, 2, 3, 4, 5, 6, 7 ' 2-8 אלול
                            MyParasha = "בין המצרים ג"
                    End Select
            End Select

        Else
            MyParasha = HagNameByDate(SaturdayHebDate, IsChool(TP))
            ' When the eve's weekday value is 4 or 5, some holiday names are replaced by variant
            ' labels that the table keys separately.
            Select Case HebDateToDay(CandleDate, TP.nTimeZone) - 4  'erev
                Case 0
                    If MyParasha = "א׳ דר״ה" Then MyParasha = "ר״ה עירוב תבשילין"
                Case 1
                    Select Case MyParasha
                        Case "ז׳ דפסח"
                            MyParasha = "ז׳ דפסח עירוב תבשילין"
                        Case "א׳ דשבועות"
                            MyParasha = "שבועות עירוב תבשילין"
                    End Select
            End Select
        End If
        ' Find returns -1 when the label has no row, which selects the pSettings defaults below. A
        ' row with a blank file name or a zero duration also falls back, field by field.
        Dim MyRowIndex As Int16 = CShort(DvAudioPerShabat.Find(MyParasha))

        DurationSeconds = 0
        ' Pass 0 uses the A columns with SunsetMinutes_1, and pass 1 the B columns with
        ' SunsetMinutes_2 when PlayOnTime2 is on. The first matching window wins, so A takes
        ' precedence where the windows overlap.
        For sabLoop As Int16 = 0 To 1
            If sabLoop = 0 Or pSettings.PlayOnTime2 Then

                Select Case sabLoop
                    Case 0
                        If MyRowIndex >= 0 Then
                            DurationSeconds = CShort(Val(DvAudioPerShabat(MyRowIndex).Item(Audio_Duration_A).ToString))
                            MyShabat = DvAudioPerShabat(MyRowIndex).Item(Audio_FileName_A).ToString
                        Else
                            MyShabat = pSettings.DefaultShabatAudioFileName
                            DurationSeconds = CShort(pSettings.DefaultShabatAudioDuration)
                        End If
                        MinutesBeforeSunSet = CShort(pSettings.SunsetMinutes_1)
                    Case 1
                        If MyRowIndex >= 0 Then
                            DurationSeconds = CShort(Val(DvAudioPerShabat(MyRowIndex).Item(Audio_Duration_B).ToString))
                            MyShabat = DvAudioPerShabat(MyRowIndex).Item(Audio_FileName_B).ToString
                        Else
                            MyShabat = pSettings.DefaultShabatAudioFileName
                            DurationSeconds = CShort(pSettings.DefaultShabatAudioDuration)
                        End If
                        MinutesBeforeSunSet = CShort(pSettings.SunsetMinutes_2)
                End Select

                If MyShabat = "" Then MyShabat = pSettings.DefaultShabatAudioFileName
                If DurationSeconds = 0 Then DurationSeconds = CShort(pSettings.DefaultShabatAudioDuration)

                ' The minutes are turned into seconds inside Int16, so the product must stay
                ' within 32767 (546 minutes).
                If CheckTimeAudioPerShabat(selCivilDate, TP, CShort(MinutesBeforeSunSet * 60), DurationSeconds) Then Return MyShabat
            End If
        Next
        Return NoAudio
    End Function


    ''' <summary>
    ''' The window ends one second before the point SecondsBeforeSunSet ahead of the candle-rounded
    ''' sunset and begins DurationSeconds earlier, with both ends exclusive. Example: 18:30:42
    ''' rounded to 66660 s, with 1200 s, gives 65459; a 240 s duration gives MinTime 65219. So the
    ''' file plays between 18:06:59 and 18:10:59.
    ''' </summary>
    Private Function CheckTimeAudioPerShabat(ByVal selCivilDate As Civil_Date, ByVal TP As PlaceProperties, ByVal SecondsBeforeSunSet As Int16, ByVal DurationSeconds As Int16) As Boolean
        Dim T1 As Int32 = CInt(selCivilDate.Hours * 3600)
        Dim CandleSeconds As Int32 = GetSecondsSetting(pSettings.Round_Rule_Candles, selCivilDate, TP)


        Dim TimeForEndMussaf As Int32 = CandleSeconds - SecondsBeforeSunSet - 1

        Dim MinTime As Int32 = TimeForEndMussaf - DurationSeconds

        If (T1 > MinTime) And (T1 < TimeForEndMussaf) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns sunset in seconds since local midnight, including the summer offset, adjusted by
    ''' Round_Rule. It first sets TP.nSummer from AutoSummerTime when the clock is Auto, and to 0
    ''' otherwise.
    ''' </summary>
    Friend Function GetSecondsSetting(ByVal Round_Rule As Byte, ByVal selCivilDate As Civil_Date, ByVal TP As PlaceProperties) As Int32
        'calculate candle lighting for the date in calendar.
        Dim CandleTime As DateTime
        Dim SecondsSetting As Int16
        Dim Date_NJD As Double
        Dim SunAngle As Single = -0.833
        Dim SunSet_NJD As Double
        Dim HeightCorrection As Single
        ' The -0.833° sunset altitude is lowered by 0.0353·√|height|, keeping the height's sign.
        ' Example: a height of 100 gives 0.353 and an angle of -1.186, which means a later sunset.
        If TP.ConsiderHeightOnSunset Then
            HeightCorrection = CSng(Math.Sign(TP.iHeight) * 0.0353 * Math.Sqrt(Math.Sign(TP.iHeight) * TP.iHeight))
            SunAngle -= HeightCorrection
        End If
        If pSettings.Clock = cClock.Auto Then TP.nSummer = AutoSummerTime(CivilDateToJD(selCivilDate, TP.nTimeZone), TP) Else TP.nSummer = 0
        Date_NJD = CivilDateToJD(selCivilDate, TP.nSummer + TP.nTimeZone)

        SunSet_NJD = Set_Rise_JD(Date_NJD, TP, "Sun", SunAngle, "Setting")
        CandleTime = JdToDate(SunSet_NJD, TP.nSummer + TP.nTimeZone)
        SecondsSetting = CShort(CandleTime.Second)

        ' Example: sunset 18:30:42 stays as is with Round_With_Seconds, becomes 18:31:00 with
        ' Round_Closest (42 ≥ 30), 18:30:00 with Round_Previous, and 18:31:00 with Round_Next. Under
        ' Round_Next, a time already on a whole minute is unchanged.
        Select Case Round_Rule
            Case Round_With_Seconds
                SecondsSetting = 0
            Case Round_Closest
                If SecondsSetting < 30 Then SecondsSetting = -SecondsSetting Else SecondsSetting = 60 - SecondsSetting
            Case Round_Previous
                SecondsSetting = -SecondsSetting
            Case Round_Next
                If SecondsSetting > 0 Then SecondsSetting = -SecondsSetting + 60

        End Select

        Dim t As TimeSpan = CandleTime.TimeOfDay

        Return CInt(t.TotalSeconds + SecondsSetting)


    End Function


    ''' <summary>
    ''' The columns and rows come from whatever the embedded Shabatot_Names_List text holds.
    ''' </summary>
    Friend Function CreateNewTable() As DataTable
        Return ConvertTextToDataTable(My.Resources.Shabatot_Names_List)
    End Function

    ''' <summary>
    ''' Returns Ok when nothing changed or the save succeeded. It returns No when the user declines,
    ''' or when saving throws, after showing the message. Any language other than Hebrew_SE gets the
    ''' English prompt.
    ''' </summary>
    Public Function ShabatotTableAlramAboutChange() As MsgBoxResult
        Dim RetVal As MsgBoxResult = MsgBoxResult.Ok
        If Not AudioPerShabatTableChanged Then Return MsgBoxResult.Ok
        Dim TS As MsgBoxResult
        If pSettings.InterfaceLanguage = eLanguage.Hebrew_SE Then
            TS = MsgBox("AudioPerShabat.txt" & vbNewLine & "קובץ השבתות שונה. האם ברצונך לאחסנו בכונן?",
                     MsgBoxStyle.YesNo, "מנגינות לערב שבת")
        Else
            TS = MsgBox("AudioPerShabat.txt" & vbNewLine & "Shabatot FileName file was changed. to you want to save it?",
                     MsgBoxStyle.YesNo, "Audio Per Erev Shabat")
        End If

        Select Case TS
            Case MsgBoxResult.Yes
                Try
                    SaveAudioPerShabat()
                    RetVal = MsgBoxResult.Ok
                Catch ex As Exception
                    MsgBox(ex.Message)
                    RetVal = MsgBoxResult.No
                End Try
            Case Else
                RetVal = MsgBoxResult.No
        End Select
        Return RetVal
    End Function

End Module
