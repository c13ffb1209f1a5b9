''' <summary>
''' The main window's jobs: the calendar step that plays the tunes, the simulation clock, the
''' language, the table edit and the place choice.
''' </summary>
<TestFixture>
Public Class MainWindowTests

    ''' <summary>
    ''' One main window serves every test in the fixture, so each test that changes it puts its
    ''' place, row or option back.
    ''' </summary>
    Private frm As frmMain

    <OneTimeSetUp>
    Public Sub StartProgram()
        ' Removing Setting.txt and the table file makes the program start from first-run values
        ' (SunsetMinutes_1 60, SunsetMinutes_2 30, RabenuTamMinutes "72") and rebuild the table.
        ' Jerusalem is set so the times agree with CalendarTests.
        IO.File.Delete(MainPath & "Setting.txt")
        IO.File.Delete(MainPath & "GeneralData\" & AudioPerShabatFileName)
        frm = MainWindow()
        frm.conLocation = Jerusalem
    End Sub

    <SetUp>
    Public Sub ClearPlayList()
        ' The state goes off and the clip closes before the list is emptied. The CheckMoment call
        ' then moves the clock to a Wednesday morning far from any eve, so each test starts from a
        ' moment when nothing is due.
        frm.conState = StateEnum.Status_off
        Bsp1.CloseClip()
        Bsp1.prPlayListFiles = New String() {}
        frm.CheckMoment(#12/16/2026 10:00:00 AM#)
    End Sub

    ''' <summary>
    ''' Seconds after midnight of candle time on that Friday, by the saved rounding rule.
    ''' </summary>
    Private Function CandleSeconds(ByVal Day As Date) As Integer
        ' The saved rule is used rather than a fixed one, so the offsets built on it follow
        ' whatever rounding the settings hold.
        Return GetSecondsSetting(pSettings.Round_Rule_Candles, Civil(Day), frm.conLocation)
    End Function

    <Test>
    Public Sub EveTunesPlayOnceInTheirWindows()
        Dim Friday As Date = #12/18/2026#
        Dim MyParasha As String = ""
        CheckAudioPerShabat(Round_Previous, Civil(Friday), frm.conLocation, MyParasha)
        ' DataView.Find needs a sorted view and gives -1 for a missing name, and indexing with -1
        ' would throw. The name for this Friday must therefore be in the table.
        Dim Row As DataRowView = DvAudioPerShabat(DvAudioPerShabat.Find(MyParasha))
        ' Row A gets two files joined by Sep_String, and row B is emptied to force the default
        ' tune later.
        Row(Audio_FileName_A) = "a1.wav" & Sep_String & "a2.wav" : Row(Audio_Duration_A) = "100"
        Row(Audio_FileName_B) = "" : Row(Audio_Duration_B) = "0"
        pSettings.PlayOnTime2 = True
        Dim Candle As Integer = CandleSeconds(Friday)

        ' Outside both windows nothing plays.
        frm.CheckMoment(Friday.AddSeconds(Candle - pSettings.SunsetMinutes_1 * 60 - 200))
        Assert.That(Bsp1.prPlayListFiles, [Is].Empty)
        ' Window A: the row's A files, once.
        frm.CheckMoment(Friday.AddSeconds(Candle - pSettings.SunsetMinutes_1 * 60 - 50))
        ' Each file is played from the Media folder under MainPath, in the order stored.
        Assert.That(Bsp1.prPlayListFiles, [Is].EqualTo(New String() {MainPath & "Media\a1.wav", MainPath & "Media\a2.wav"}))
        Assert.That(frm.ucShabatAudio1.lblNextShabat.Text, [Is].EqualTo(MyParasha))
        ' After the list is emptied, a later moment in the same window adds nothing, which shows
        ' window A plays only once.
        Bsp1.prPlayListFiles = New String() {}
        frm.CheckMoment(Friday.AddSeconds(Candle - pSettings.SunsetMinutes_1 * 60 - 40))
        Assert.That(Bsp1.prPlayListFiles, [Is].Empty)
        ' Window B of a row with no B file: the default tune.
        frm.CheckMoment(Friday.AddSeconds(Candle - pSettings.SunsetMinutes_2 * 60 - 3))
        Assert.That(Bsp1.prPlayListFiles, [Is].EqualTo(New String() {MainPath & "Media\" & pSettings.DefaultShabatAudioFileName}))
        ' The row and option are restored because DvAudioPerShabat and pSettings are shared with
        ' the other tests.
        pSettings.PlayOnTime2 = False
        Row(Audio_FileName_A) = "" : Row(Audio_Duration_A) = "0"
    End Sub

    <Test>
    Public Sub RabenuTamPlaysTheDefaultTuneAfterShabbat()
        Dim Shabbat As Date = #12/19/2026#
        ' Start is the Rabenu Tam moment, 72 minutes after the rounded time, matching the
        ' first-run RabenuTamMinutes. The clock is moved back before Start with the option still
        ' off, so the next call crosses Start again once the option is on.
        Dim Start As Integer = GetSecondsSetting(pSettings.Round_Rule_RT, Civil(Shabbat), frm.conLocation) + 72 * 60
        pSettings.PlayRabenuTam = False
        frm.CheckMoment(Shabbat.AddSeconds(Start + 2))
        Assert.That(Bsp1.prPlayListFiles, [Is].Empty)
        frm.CheckMoment(Shabbat.AddSeconds(Start - 10))
        pSettings.PlayRabenuTam = True
        frm.CheckMoment(Shabbat.AddSeconds(Start + 2))
        Assert.That(Bsp1.prPlayListFiles, [Is].EqualTo(New String() {MainPath & "Media\" & pSettings.DefaultShabatAudioFileName}))
        pSettings.PlayRabenuTam = False
    End Sub

    <Test>
    Public Sub SimulationClockRunsFromTheCalendar()
        ' The calendar is set to Friday 15:00. The button is made visible and unchecked so the
        ' click turns the simulation on. Pump lets its timer run for 1.5 seconds before the state
        ' is switched off.
        frm.ucAlarms1.ucMonthlyCal1.dtpDate.Value = #12/18/2026#
        frm.ucAlarms1.ucMonthlyCal1.dtpTime.Value = #12/18/2026 3:00:00 PM#
        frm.tsbSimulation.Visible = True
        frm.tsbSimulation.Checked = False
        frm.tsbSimulation.PerformClick()
        Pump(1.5)
        frm.conState = StateEnum.Status_off
        Dim Shown As Civil_Date = frm.ucAlarms1.conCivilDate
        Assert.That(New Date(Shown.Year, Shown.Month, Shown.Day), [Is].EqualTo(#12/18/2026#))
        ' An upper bound of 15.01 hours allows 36 seconds of running, so the clock must start from
        ' the calendar's time.
        Assert.That(Shown.Hours, [Is].InRange(15.0, 15.01))
    End Sub

    <Test>
    Public Sub LanguageChangeRetextsTheWindow()
        frm.ConInterfaceLanguage = eLanguage.English
        Assert.That(frm.Text, [Is].EqualTo("Audio Per Erev Shabat"))
        Assert.That(frm.RightToLeft, [Is].EqualTo(RightToLeft.No))
        ' Every licence check is refused, so the status line reports no valid licence.
        Assert.That(frm.ucAlarms1.lblStatus.Text, Does.Contain("no valid licence"))
        frm.ConInterfaceLanguage = eLanguage.Hebrew_SE
        Assert.That(frm.RightToLeft, [Is].EqualTo(RightToLeft.Yes))
        ' The language is saved in pSettings as a Byte.
        Assert.That(pSettings.InterfaceLanguage, [Is].EqualTo(CByte(eLanguage.Hebrew_SE)))
    End Sub

    <Test>
    Public Sub TableRowIsEditedAndANewRowAddedOnlyOnOk()
        Dim Count As Integer = DtAudioPerShabat.Rows.Count
        Dim Row As DataRow = DvAudioPerShabat(DvAudioPerShabat.Find("נח")).Row
        ' The flag is cleared first so the assertion at 488 shows that OK on the edit set it.
        AudioPerShabatTableChanged = False
        ' AnswerModal runs the first action, which opens a modal dialog, and hands that form to
        ' the second action to fill in and close.
        AnswerModal(Sub() frm.EditShabatRow(Row, False),
                    Sub(f)
                        Dim Edit As frmEditShabatAudioRec = f
                        Edit.txtFileName1.Text = "noach.wav" : Edit.lblDuration1.Text = "42"
                        Edit.btnOK.PerformClick()
                    End Sub)
        Assert.That(Row(Audio_FileName_A), [Is].EqualTo("noach.wav"))
        Assert.That(Row(Audio_Duration_A), [Is].EqualTo("42"))
        Assert.That(AudioPerShabatTableChanged, [Is].True)
        ' Closed without OK, the new row is not added.
        AnswerModal(Sub() frm.EditShabatRow(NewDataRowShabat(), True), Sub(f) f.Close())
        Assert.That(DtAudioPerShabat.Rows.Count, [Is].EqualTo(Count))
        AnswerModal(Sub() frm.EditShabatRow(NewDataRowShabat(), True),
                    Sub(f)
                        CType(f, frmEditShabatAudioRec).txtShabatName.Text = "שבת אחים"
                        CType(f, frmEditShabatAudioRec).btnOK.PerformClick()
                    End Sub)
        Assert.That(DtAudioPerShabat.Rows.Count, [Is].EqualTo(Count + 1))
        Assert.That(DvAudioPerShabat.Find("שבת אחים"), [Is].GreaterThanOrEqualTo(0))
    End Sub

    <Test>
    Public Sub ChosenPlaceGivesItsSunset()
        AnswerModal(Sub() frm.ucShabatAudio1.btnLocation.PerformClick(),
                    Sub(f)
                        Dim List As FrmLocationsList = f
                        List.lstPlaces.SelectedIndex = List.lstPlaces.FindStringExact("ניו יורק")
                        List.btnOK.PerformClick()
                    End Sub)
        Assert.That(pSettings.PlaceName, [Is].EqualTo("ניו יורק"))
        Assert.That(frm.ucShabatAudio1.lblPlaceName.Text, [Is].EqualTo("ניו יורק"))
        ' New York's December and June sunsets are about four hours of UTC apart from Jerusalem's
        ' and shift with its own summer time; each value allows a minute either way.
        Assert.That(GetSecondsSetting(Round_With_Seconds, Civil(#12/18/2026#), frm.conLocation), [Is].EqualTo(16 * 3600 + 30 * 60 + 29).Within(60))
        Assert.That(GetSecondsSetting(Round_With_Seconds, Civil(#6/18/2027#), frm.conLocation), [Is].EqualTo(20 * 3600 + 29 * 60 + 57).Within(60))
        ' A saved name that is not in the list gives the first place.
        FrmLocationsList.GetPlace("?")
        Assert.That(pSettings.PlaceName, [Is].EqualTo("תל אביב"))
        frm.conLocation = Jerusalem
    End Sub

End Class
