''' <summary>
''' Settings.txt and the Shabbat table, as the program loads and saves them.
''' </summary>
<TestFixture>
Public Class SettingsTests

    ''' <summary>
    ''' A separate file keeps these round trips away from the program's own Setting.txt.
    ''' </summary>
    Private ReadOnly SettingFile As String = MainPath & "TestSetting.txt"

    <Test>
    Public Sub SettingsReadBackAsSaved()
        Dim s As New cSettings
        s.PlaceName = "ניו יורק" : s.SunsetMinutes_1 = 25 : s.Round_Rule_Candles = Round_Next
        s.PlayRabenuTam = True : s.RabenuTamMinutes = "90" : s.Location = New Point(10, 20)
        s.MeSize = New Size(800, 600) : s.Mic_Volume = 0.5 : s.InternetConnection = True
        ' The settings file stores lines as name~type~value, so a comment holding a line break and
        ' a "~" checks that both survive the round trip.
        s.Comments = "שורה ראשונה" & vbCrLf & "שנייה ~ 2"
        s.SaveSettings(SettingFile)
        Dim r As New cSettings
        r.LoadSettingFromFile(SettingFile)
        Assert.That(r.PlaceName, [Is].EqualTo("ניו יורק"))
        Assert.That(r.SunsetMinutes_1, [Is].EqualTo(25))
        Assert.That(r.Round_Rule_Candles, [Is].EqualTo(Round_Next))
        Assert.That(r.PlayRabenuTam And r.InternetConnection, [Is].True)
        Assert.That(r.RabenuTamMinutes, [Is].EqualTo("90"))
        Assert.That(r.Location, [Is].EqualTo(New Point(10, 20)))
        Assert.That(r.MeSize, [Is].EqualTo(New Size(800, 600)))
        Assert.That(r.Mic_Volume, [Is].EqualTo(0.5F))
        Assert.That(r.Comments, [Is].EqualTo(s.Comments))
    End Sub

    <Test>
    Public Sub MissingOrShortFileGivesFirstRunValues()
        IO.File.Delete(SettingFile)
        ' Nothing stands for no file at all, deleted just before. The other text is a short file
        ' of only two lines. The values are first changed away from their first-run values so each
        ' assertion shows the load reset them.
        For Each Text As String In New String() {Nothing, "AlarmDeviceIndex~Byte~0" & vbCrLf & "useless13~Byte~0"}
            If Text IsNot Nothing Then IO.File.WriteAllText(SettingFile, Text)
            Dim s As New cSettings
            s.SunsetMinutes_1 = 5 : s.RabenuTamMinutes = "80" : s.PlaceName = Nothing
            s.LoadSettingFromFile(SettingFile)
            Assert.That(s.SunsetMinutes_1, [Is].EqualTo(60))
            Assert.That(s.SunsetMinutes_2, [Is].EqualTo(30))
            Assert.That(s.RabenuTamMinutes, [Is].EqualTo("72"))
            Assert.That(s.Round_Rule_Candles, [Is].EqualTo(Round_Previous))
            Assert.That(s.InterfaceLanguage, [Is].EqualTo(CByte(eLanguage.Hebrew_SE)))
            ' Every String has a value, so the settings can be saved at once.
            Assert.DoesNotThrow(Sub() s.SaveSettings(SettingFile))
        Next
    End Sub

    <Test>
    Public Sub TableIsBuiltFromTheResourceAndReadBackAsSaved()
        Dim FileName As String = MainPath & "GeneralData\" & AudioPerShabatFileName
        ' The table file is deleted so LoadAudioPerShabat must build it from the resource and
        ' write it to disk.
        IO.File.Delete(FileName)
        LoadAudioPerShabat()
        Assert.That(IO.File.Exists(FileName), [Is].True)
        Dim i As Integer = DvAudioPerShabat.Find("בראשית")
        Assert.That(i, [Is].GreaterThanOrEqualTo(0))
        DvAudioPerShabat(i)(Audio_FileName_A) = "a.wav" & Sep_String & "b.wav"
        DvAudioPerShabat(i)(Audio_Duration_A) = "95"
        Dim NewRow As DataRow = NewDataRowShabat()
        NewRow(Audio_ShabatName) = "שבת בדיקה"
        DtAudioPerShabat.Rows.Add(NewRow)
        SaveAudioPerShabat()
        ' Clearing the in-memory table makes the values checked next come back through the load of
        ' the saved file.
        DtAudioPerShabat = Nothing
        LoadAudioPerShabat()
        i = DvAudioPerShabat.Find("בראשית")
        ' Sep_String is stored as "°" between the file names.
        Assert.That(DvAudioPerShabat(i)(Audio_FileName_A), [Is].EqualTo("a.wav°b.wav"))
        Assert.That(DvAudioPerShabat(i)(Audio_Duration_A), [Is].EqualTo("95"))
        Assert.That(DvAudioPerShabat.Find("שבת בדיקה"), [Is].GreaterThanOrEqualTo(0))
        ' The test file is removed and the table rebuilt, so later tests see the resource table
        ' without the added row.
        IO.File.Delete(FileName)
        LoadAudioPerShabat()
    End Sub

    <Test>
    Public Sub EveryEveOfThreeYearsFindsItsRow()
        LoadAudioPerShabat()
        Dim Abroad As PlaceProperties = Jerusalem
        Abroad.IsIsrael = False
        Dim Missing As New List(Of String)
        ' Every day of three years is checked for both Israel and abroad. Names that are found but
        ' missing from the table are collected with their day, so one failure lists every gap.
        For Each TP As PlaceProperties In New PlaceProperties() {Jerusalem, Abroad}
            Dim Day As Date = #9/1/2023#
            While Day < #10/1/2026#
                Dim MyParasha As String = ""
                CheckAudioPerShabat(Round_Previous, Civil(Day), TP, MyParasha)
                If MyParasha <> "" And DvAudioPerShabat.Find(MyParasha) < 0 Then Missing.Add(Day.ToString("yyyy-MM-dd") & " " & MyParasha)
                Day = Day.AddDays(1)
            End While
        Next
        Assert.That(Missing, [Is].Empty)
    End Sub

End Class
