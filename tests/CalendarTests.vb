''' <summary>
''' The Shabbat or festival found for an eve, and candle time from sunset, through the program's
''' modAudioPerShabat.
''' </summary>
<TestFixture>
Public Class CalendarTests

    ''' <summary>
    ''' Loading the table once, before any test, lets ParashaOn and the sunset checks read through
    ''' modAudioPerShabat. Resetting pSettings puts every test in this fixture on the same settings.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub LoadTable()
        LoadAudioPerShabat()
        pSettings.Reset()
    End Sub

    ''' <summary>
    ''' Only the name that CheckAudioPerShabat writes back through MyParasha is used, and its return
    ''' value is dropped. The name stays "" when the day is no eve, as the test at 320 relies on.
    ''' </summary>
    Private Function ParashaOn(ByVal Day As Date, ByVal TP As PlaceProperties) As String
        Dim MyParasha As String = ""
        CheckAudioPerShabat(Round_Previous, Civil(Day), TP, MyParasha)
        Return MyParasha
    End Function

    <Test>
    Public Sub WeeklyReadingDiffersInIsraelAndAbroad()
        ' Abroad differs from Jerusalem only in IsIsrael, so any change in the expected name comes
        ' from the Israel rule alone.
        Dim Abroad As PlaceProperties = Jerusalem
        Abroad.IsIsrael = False
        ' Abroad, the second day of Shavuot fell on Shabbat earlier that summer, so the readings
        ' there lag a week and catch up by joining Chukat and Balak on this Shabbat, while Israel
        ' reads Balak alone.
        Assert.That(ParashaOn(#6/30/2023#, Jerusalem), [Is].EqualTo("בלק"))
        Assert.That(ParashaOn(#6/30/2023#, Abroad), [Is].EqualTo("חקת-בלק"))
        ' This Friday's Shabbat is the first one after Simchat Torah, which opens the cycle again
        ' with Bereshit.
        Assert.That(ParashaOn(#10/25/2024#, Jerusalem), [Is].EqualTo("בראשית"))
    End Sub

    <Test>
    Public Sub FestivalEveTakesTheFestivalName()
        ' Yom Kippur on a Thursday; Rosh Hashana on a Thursday needs eruv tavshilin the day before.
        Assert.That(ParashaOn(#10/1/2025#, Jerusalem), [Is].EqualTo("יוה״כ"))
        Assert.That(ParashaOn(#10/2/2024#, Jerusalem), [Is].EqualTo("ר״ה עירוב תבשילין"))
        ' A weekday that is no eve plays nothing and names nothing.
        Dim MyParasha As String = ""
        ' This Thursday afternoon is neither a Friday nor a festival eve, so the call returns
        ' NoAudio.
        Assert.That(CheckAudioPerShabat(Round_Previous, Civil(#12/17/2026 4:00:00 PM#), Jerusalem, MyParasha), [Is].EqualTo(NoAudio))
        Assert.That(MyParasha, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub MonthCasesHoldInLeapAndCommonYears()
        ' These cases cover month-keyed names in a leap year and in a common year. HebrewCalendar
        ' numbers Adar II 7 and Nisan 8 in a leap year, but Adar 6 and Nisan 7 in a common year.
        ' Each message gives the Hebrew date of the Friday itself.
        Assert.That(ParashaOn(#3/22/2024#, Jerusalem), [Is].EqualTo("ויקרא"), "12 Adar II 5784")
        Assert.That(ParashaOn(#4/12/2024#, Jerusalem), [Is].EqualTo("שבת ריש ניסן"), "4 Nisan 5784, a leap year")
        Assert.That(ParashaOn(#2/26/2021#, Jerusalem), [Is].EqualTo("שבת פורים"), "14 Adar 5781")
    End Sub

    <Test>
    Public Sub SunsetAtJerusalemWithSummerTime()
        ' The December and June results differ by the summer hour only under cClock.Auto. Each
        ' value allows a minute either way.
        pSettings.Clock = cClock.Auto
        Assert.That(GetSecondsSetting(Round_With_Seconds, Civil(#12/18/2026#), Jerusalem), [Is].EqualTo(16 * 3600 + 37 * 60 + 56).Within(60))
        Assert.That(GetSecondsSetting(Round_With_Seconds, Civil(#6/18/2027#), Jerusalem), [Is].EqualTo(19 * 3600 + 46 * 60 + 53).Within(60))
        ' Without the automatic clock no summer hour is added.
        pSettings.Clock = cClock.Winter
        Assert.That(GetSecondsSetting(Round_With_Seconds, Civil(#6/18/2027#), Jerusalem), [Is].EqualTo(18 * 3600 + 46 * 60 + 53).Within(60))
        pSettings.Clock = cClock.Auto
    End Sub

    <Test>
    Public Sub RoundingRulesMoveCandleTime()
        Dim Exact As Integer = GetSecondsSetting(Round_With_Seconds, Civil(#12/18/2026#), Jerusalem)
        Dim Down As Integer = Exact - Exact Mod 60
        Assert.That(Exact Mod 60, [Is].Not.EqualTo(0))
        Assert.That(GetSecondsSetting(Round_Previous, Civil(#12/18/2026#), Jerusalem), [Is].EqualTo(Down))
        Assert.That(GetSecondsSetting(Round_Next, Civil(#12/18/2026#), Jerusalem), [Is].EqualTo(Down + 60))
        Assert.That(GetSecondsSetting(Round_Closest, Civil(#12/18/2026#), Jerusalem), [Is].EqualTo(If(Exact Mod 60 < 30, Down, Down + 60)))
    End Sub

    <Test>
    Public Sub HeightDelaysSunset()
        Dim High As PlaceProperties = Jerusalem
        ' With height taken into account, the sun at 754 metres sets later than at ground level.
        ' The test only bounds the delay between 3 and 6 minutes.
        High.iHeight = 754 : High.ConsiderHeightOnSunset = True
        Dim Delay As Integer = GetSecondsSetting(Round_With_Seconds, Civil(#12/18/2026#), High) - GetSecondsSetting(Round_With_Seconds, Civil(#12/18/2026#), Jerusalem)
        Assert.That(Delay, [Is].InRange(3 * 60, 6 * 60))
    End Sub

    <Test>
    Public Sub NightfallAtEightAndAHalfDegreesComesAfterSunset()
        ' -0.833 degrees is the usual sunset altitude (refraction plus the sun's semi-diameter).
        ' The nightfall altitude comes from Temp8_5's Num.
        Dim JD As Double = CivilDateToJD(Civil(#12/18/2026#), Jerusalem.nTimeZone)
        Dim Sunset As Double = Set_Rise_JD(JD, Jerusalem, "Sun", -0.833, "Setting")
        Dim Nightfall As Double = Set_Rise_JD(JD, Jerusalem, "Sun", Temp8_5(Jerusalem).Num, "Setting")
        Assert.That((Nightfall - Sunset) * 24 * 60, [Is].InRange(30, 45))
    End Sub

    <Test>
    Public Sub LongTextSplitsIntoThreeWords()
        Dim a As String = "", b As String = "", c As String = ""
        ' The fourth argument gets the first word and the third gets the second word. The second
        ' argument gets the rest with its inner space kept, and the extra spaces around the words
        ' are dropped.
        LongTo3("  ערב   שבת קודש שלום ", c, b, a)
        Assert.That(New String() {a, b, c}, [Is].EqualTo(New String() {"ערב", "שבת", "קודש שלום"}))
    End Sub

End Class
