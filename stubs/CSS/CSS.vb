' Stand-in for the maker's calendar library CSS, written from its callers
' (modAudioPerShabat.vb, modChangesFunctions.vb, ucShabatAudio.vb): only the members they use.
Imports System.Math

Namespace CSS

    Public Structure Civil_Date
        Public Year, Month, Day As Short
        Public Hours As Double ' hours of the local day
    End Structure

    Public Structure Hebrew_Date
        Public Year, Month, Day As Short ' months as HebrewCalendar numbers them (Tishrei = 1)
        Public Hours As Double
    End Structure

    Public Structure PlaceProperties
        Public Latitude, Longitude As Double ' degrees, east positive
        Public nTimeZone, nSummer As Single  ' hours east of UTC; summer-time hours
        Public iHeight As Integer            ' metres
        Public ConsiderHeightOnSunset, IsIsrael As Boolean
        Public TimeZoneId As String          ' IANA id, for AutoSummerTime
    End Structure

    Public Structure BaseTime
        Public Num As Double
        Public Type As String
        Public ConsiderLocationAlt As Boolean
    End Structure

    Public Module CSSFunctions
        Private ReadOnly HC As New Globalization.HebrewCalendar
        Private ReadOnly J2000 As New Date(2000, 1, 1, 12, 0, 0) ' JD 2451545.0
        Private Const R As Double = PI / 180
        Private ReadOnly Readings() As String = Split("בראשית,נח,לך לך,וירא,חיי שרה,תולדות,ויצא,וישלח,וישב,מקץ,ויגש,ויחי,שמות,וארא,בא,בשלח,יתרו,משפטים,תרומה,תצוה,כי תשא,ויקהל,פקודי,ויקרא,צו,שמיני,תזריע,מצורע,אחרי מות,קדושים,אמור,בהר,בחקותי,במדבר,נשא,בהעלתך,שלח,קרח,חקת,בלק,פינחס,מטות,מסעי,דברים,ואתחנן,עקב,ראה,שופטים,כי תצא,כי תבוא,נצבים,וילך,האזינו", ",")

        ' ---- dates ----
        Private Function DateToJD(d As Date) As Double
            Return (d - J2000).TotalDays + 2451545
        End Function

        Private Function CivilToDate(d As Civil_Date) As Date
            Return New Date(d.Year, d.Month, d.Day)
        End Function

        Private Function HebToDate(hd As Hebrew_Date) As Date
            Return HC.ToDateTime(hd.Year, hd.Month, hd.Day, 0, 0, 0, 0)
        End Function

        Private Function DateToHeb(d As Date) As Hebrew_Date
            Dim h As Hebrew_Date
            h.Year = HC.GetYear(d) : h.Month = HC.GetMonth(d) : h.Day = HC.GetDayOfMonth(d)
            Return h
        End Function

        ' Month number as in a leap year (Tishrei 1, Nisan 8, Sivan 10, Av 12), whatever the year.
        Private Function LeapMonth(year As Integer, month As Integer) As Integer
            If Not IsLeap(year) And month >= 6 Then Return month + 1
            Return month
        End Function

        ' Civil date of a Hebrew date given with leap-year month numbers.
        Private Function HDate(year As Integer, leapMonth As Integer, day As Integer) As Date
            If Not IsLeap(year) And leapMonth >= 7 Then leapMonth -= 1
            Return HC.ToDateTime(year, leapMonth, day, 0, 0, 0, 0)
        End Function

        Private Function WeekDay1(d As Date) As Short
            Return d.DayOfWeek + 1
        End Function

        Public Function CivilDateToJD(d As Civil_Date, offset As Double) As Double
            Return DateToJD(CivilToDate(d)) + (d.Hours - offset) / 24
        End Function

        Public Function JdToDate(jd As Double, offset As Double) As Date
            Return J2000.AddSeconds(Round((jd - 2451545) * 86400 + offset * 3600))
        End Function

        Public Function JdToDay(jd As Double, offset As Double) As Short
            Return WeekDay1(JdToDate(jd, offset))
        End Function

        Public Function HebDateToDay(hd As Hebrew_Date, offset As Double) As Short
            Return WeekDay1(HebToDate(hd))
        End Function

        Public Function AddDaysToCivilDate(d As Civil_Date, days As Integer) As Civil_Date
            Dim n As Date = CivilToDate(d).AddDays(days)
            d.Year = n.Year : d.Month = n.Month : d.Day = n.Day
            Return d
        End Function

        Public Function CivilDateToHebrew_Date(d As Civil_Date, offset As Double) As Hebrew_Date
            Dim h As Hebrew_Date = DateToHeb(CivilToDate(d))
            h.Hours = d.Hours
            Return h
        End Function

        Public Function HebDateToJd(hd As Hebrew_Date, offset As Double) As Double
            Return DateToJD(HebToDate(hd)) + (hd.Hours - offset) / 24
        End Function

        Public Function IsLeap(year As Integer) As Boolean
            Return HC.IsLeapYear(year)
        End Function

        Public Function HebMonthName(year As Integer, month As Integer) As String
            Dim m As Integer = LeapMonth(year, month)
            If m = 7 And Not IsLeap(year) Then Return "אדר"
            Return Split("תשרי,מרחשוון,כסליו,טבת,שבט,אדר א',אדר ב',ניסן,אייר,סיוון,תמוז,מנחם אב,אלול", ",")(m - 1)
        End Function

        ' ---- place ----
        Public Function IsChool(TP As PlaceProperties) As Boolean
            Return Not TP.IsIsrael
        End Function

        Public Function AutoSummerTime(jd As Double, TP As PlaceProperties) As Single
            If String.IsNullOrEmpty(TP.TimeZoneId) Then Return 0
            Try
                Dim tz As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById(TP.TimeZoneId)
                Return If(tz.IsDaylightSavingTime(Date.SpecifyKind(JdToDate(jd, 0), DateTimeKind.Utc)), 1, 0)
            Catch
                Return 0
            End Try
        End Function

        ' JD (UT) at which the sun's centre passes the altitude (degrees) on the local day of jd.
        Public Function Set_Rise_JD(jd As Double, TP As PlaceProperties, body As String, altitude As Double, riseOrSet As String) As Double
            Dim jd0 As Double = DateToJD(JdToDate(jd, TP.nTimeZone + TP.nSummer).Date)
            Dim sgn As Integer = If(riseOrSet = "Rising", -1, 1)
            Dim lat As Double = TP.Latitude * R
            Dim t As Double = jd0 + 0.5 - TP.Longitude / 360
            For i As Integer = 1 To 20
                Dim T2 As Double = (t - 2451545) / 36525
                Dim L0 As Double = 280.46646 + 36000.76983 * T2
                Dim M As Double = (357.52911 + 35999.05029 * T2) * R
                Dim C As Double = (1.914602 - 0.004817 * T2) * Sin(M) + 0.019993 * Sin(2 * M) + 0.000289 * Sin(3 * M)
                Dim om As Double = (125.04 - 1934.136 * T2) * R
                Dim lam As Double = (L0 + C - 0.00569 - 0.00478 * Sin(om)) * R
                Dim eps As Double = (23.439291 - 0.0130042 * T2 + 0.00256 * Cos(om)) * R
                Dim dec As Double = Asin(Sin(eps) * Sin(lam))
                Dim ra As Double = Atan2(Cos(eps) * Sin(lam), Cos(lam)) / R
                Dim eot As Double = 4 * (((L0 - 0.0057183 - ra - 0.00478 * Sin(om) * Cos(eps)) Mod 360 + 540) Mod 360 - 180) ' minutes
                Dim cosH As Double = (Sin(altitude * R) - Sin(lat) * Sin(dec)) / (Cos(lat) * Cos(dec))
                Dim tn As Double = jd0 + (720 - 4 * TP.Longitude - eot + sgn * 4 * Acos(Max(-1, Min(1, cosH))) / R) / 1440
                If Abs(tn - t) < 0.000001 Then Return tn
                t = tn
            Next
            Return t
        End Function

        ' ---- festivals and readings ----
        Public Function HagNameByDate(hd As Hebrew_Date, chool As Boolean) As String
            Select Case LeapMonth(hd.Year, hd.Month) * 100 + hd.Day
                Case 101 : Return "א׳ דר״ה"
                Case 102 : Return "ב׳ דר״ה"
                Case 110 : Return "יוה״כ"
                Case 115 : Return "א׳ דסוכות"
                Case 116 : If chool Then Return "ב׳ דסוכות"
                Case 122 : Return "שמיני עצרת"
                Case 123 : If chool Then Return "שמחת תורה"
                Case 815 : Return "א׳ דפסח"
                Case 816 : If chool Then Return "ב׳ דפסח"
                Case 821 : Return "ז׳ דפסח"
                Case 822 : If chool Then Return "אחרון של פסח"
                Case 1006 : Return "א׳ דשבועות"
                Case 1007 : If chool Then Return "ב׳ דשבועות"
            End Select
            Return ""
        End Function

        Private Function ChagOrShabat(d As Date, chool As Boolean) As String
            If d.DayOfWeek = DayOfWeek.Saturday Or HagNameByDate(DateToHeb(d), chool) <> "" Then Return "חג-שבת"
            Return "חול"
        End Function

        Public Function Chag_Shabat_By_CivilDate(jd As Double, TP As PlaceProperties) As String
            Dim d As Date = JdToDate(jd, TP.nTimeZone).Date
            Return ChagOrShabat(d, IsChool(TP)) & "&" & ChagOrShabat(d.AddDays(1), IsChool(TP))
        End Function

        ' Name of a Shabbat that has no weekly reading (festival or chol hamoed), else "".
        Private Function ShabatWithoutReading(d As Date, chool As Boolean) As String
            Dim h As Hebrew_Date = DateToHeb(d)
            Dim s As String = HagNameByDate(h, chool)
            If s <> "" Then Return s
            Select Case LeapMonth(h.Year, h.Month) * 100 + h.Day
                Case 116 To 121 : Return "שבת חוה״מ סוכות"
                Case 816 To 820 : Return "שבת חוה״מ פסח"
            End Select
            Return ""
        End Function

        Public Function Parasha(friday As Hebrew_Date, chool As Boolean) As String
            Dim sat As Date = HebToDate(friday).AddDays(1)
            Dim name As String = ShabatWithoutReading(sat, chool)
            If name <> "" Then Return name
            ' The cycle runs from Sukkot of year y to the Shabbat before the next Sukkot.
            Dim h As Hebrew_Date = DateToHeb(sat)
            Dim y As Integer = h.Year
            If h.Month = 1 And h.Day < 15 Then y -= 1
            Dim leap As Boolean = IsLeap(y)
            Dim rh As Date = HDate(y + 1, 1, 1)
            ' Periods: end (exclusive), last reading (-1 = in order, none combined), pairs that may be combined, in order.
            Dim ends() As Date = {HDate(y, 8, 15), HDate(y, 10, 6), HDate(y, 12, 10), rh, HDate(y + 1, 1, 15)}
            Dim lasts() As Integer = {If(leap, -1, 24), If(leap, -1, 33), 43, If(rh.DayOfWeek = DayOfWeek.Thursday Or rh.DayOfWeek = DayOfWeek.Saturday, 51, 50), 52}
            Dim pairs()() As Integer = {New Integer() {21}, New Integer() {26, 28, 31}, New Integer() {41, 38}, New Integer() {50}, New Integer() {}}
            Dim s As Date = HDate(y, 1, 15)
            s = s.AddDays((6 - s.DayOfWeek + 7) Mod 7)
            Dim nxt As Integer = 0
            For p As Integer = 0 To 4
                Dim list As New List(Of Date)
                While s < ends(p)
                    If ShabatWithoutReading(s, chool) = "" Then list.Add(s)
                    s = s.AddDays(7)
                End While
                Dim need As Integer = If(lasts(p) < 0, 0, lasts(p) - nxt + 1 - list.Count)
                For Each d As Date In list
                    name = Readings(nxt)
                    Dim k As Integer = Array.IndexOf(pairs(p), nxt)
                    nxt += 1
                    If k >= 0 And k < need Then name &= "-" & Readings(nxt) : nxt += 1
                    If d = sat Then Return name
                Next
            Next
            Return ""
        End Function

    End Module

End Namespace
