' Calendar and text helpers: they convert Julian day values to clock dates and weekdays using zone
' plus summer offset, and Hebrew dates to Julian days. They also turn time strings into fractions
' of a day and convert between hex text and UTF-16 characters. Hag classifies a Hebrew date by
' month and day, LongTo3 splits a string into up to three parts, and CreateNewDtPersonal builds an
' empty month-by-day grid.
Imports CSS

Module ModChangesFunctions
    Public Function NjdToDateTime(ByVal JD As Double, ByVal TP As PlaceProperties) As Date
        Return JdToDate(JD, TP.nSummer + TP.nTimeZone)
    End Function


    ''' <summary>
    ''' The result goes out through JD, and Hrs is the time of day in hours.
    ''' </summary>
    Public Sub HDTNJD(ByRef JD As Double, ByVal TimeZone As Single, ByVal Summer As Int16, ByVal Hy As Int16, ByVal Hm As Int16, ByVal Hd As Int16, ByVal Hrs As Single)
        Dim HD1 As Hebrew_Date
        With HD1
            .Year = Hy
            .Month = Hm
            .Day = Hd
            .Hours = Hrs
        End With
        JD = HebDateToJd(HD1, TimeZone + Summer)
    End Sub

    Public Function NjdToDay(ByVal JD As Double, ByVal TP As PlaceProperties)
        Return JdToDay(JD, TP.nSummer + TP.nTimeZone)
    End Function

    ''' <summary>
    ''' Each colon-separated field i is divided by 24·60^i, so the result is a fraction of a day,
    ''' not hours. Example: "18:30" gives 18/24 + 30/1440 = 0.7708, and a non-numeric field counts
    ''' as 0 through Val.
    ''' </summary>
    Public Function TimeString_To_Hours(ByVal MyTimeString As String) As Single
        Dim MyStringAry() As String = Split(MyTimeString, ":")
        Dim i As Int16

        Dim RetVal As Single = 0
        For i = 0 To UBound(MyStringAry)
            RetVal += Val(MyStringAry(i)) / 24 / 60 ^ i
        Next
        Return RetVal


    End Function

    ''' <summary>
    ''' The result is filled through the function's implicit return variable: Num -8.5 under the
    ''' type label "Nightfall 8.5", with location altitude ignored.
    ''' </summary>
    Public Function Temp8_5(ByVal TP As PlaceProperties) As BaseTime
        With Temp8_5
            .Num = -8.5
            .Type = "Nightfall 8.5"
            .ConsiderLocationAlt = False
        End With

    End Function

    ''' <summary>
    ''' Reads four-character groups as hex codes, and a leftover tail shorter than four is ignored.
    ''' Codes 1524 and 94 become 34 (double quote) and 1523 becomes 39 (apostrophe); for example,
    ''' "0041" gives "A".
    ''' </summary>
    Public Function HexToUnicode(ByRef H As String) As String
        Dim j As Int16
        Dim Out As String = ""
        Dim H1 As String
        For i As Int16 = 0 To Len(H) - 4 Step 4

            H1 = "&H" & Mid(H, i + 1, 4)
            j = CShort(Val(H1))
            If j = 1524 Then j = 34
            If j = 1523 Then j = 39
            If j = 94 Then j = 34

            Out &= ChrW(j)

        Next
        Return Out

    End Function

    ''' <summary>
    ''' Each character becomes its hex code, left-padded with spaces to four characters, so "A"
    ''' gives "  41". Val in HexToUnicode skips those spaces, so the two functions round-trip.
    ''' </summary>
    Public Function UnicodeToHex(ByRef t As String) As String

        Dim H As String
        Dim out As String = ""
        For i As Int16 = 1 To Len(t)
            H = Mid(t, i, 1)
            H = Hex(AscW(H))
            H = Space(4 - Len(H)) & H
            out &= H
        Next

        Return out

    End Function

    ''' <summary>
    ''' Returns one of three labels, the third being the default. Chool adds a festival day after
    ''' the first and the last festival day. Example: Tishrei 16 gives Hd - 1 = 15, which is the
    ''' festival label with Chool and the intermediate label without.
    ''' </summary>
    Friend Function Hag(ByVal Hy As Int16, ByVal Hm As Int16, ByVal Hd As Int16, ByVal Chool As Boolean) As String
        Dim RetVal As String = "חול"
        Select Case HebMonthName(Hy, Hm)
            Case "תשרי"
                Select Case Hd - 1
                    Case 0, 1
                        RetVal = "חג"
                    Case 8
                        RetVal = "חול"
                    Case 9
                        RetVal = "חג"
                    Case 13
                        RetVal = "חול"
                    Case 14 : RetVal = "חג"

                    Case 15
                        If Chool Then RetVal = "חג" Else RetVal = "חוה^מ"
                    Case 16, 17, 18, 19, 20
                        RetVal = "חוה^מ"
                    Case 21 : RetVal = "חג"
                    Case 22
                        If Chool Then RetVal = "חג"
                End Select
            Case "ניסן"
                Select Case Hd - 14
                    Case 0
                        RetVal = "חול"
                    Case 1 : RetVal = "חג"
                    Case 2
                        If Chool Then RetVal = "חג" Else RetVal = "חוה^מ"
                    Case 3, 4, 5, 6
                        RetVal = "חוה^מ"
                    Case 7 : RetVal = "חג"
                    Case 8
                        If Chool Then RetVal = "חג"
                End Select
            Case "סיוון"
                Select Case Hd - 5
                    Case 1
                        RetVal = "חג"
                    Case 0
                        RetVal = "חול"
                    Case 2
                        If Chool Then RetVal = "חג"
                End Select
            Case "אלול"
                Select Case Hd
                    Case 29
                        RetVal = "חול"
                End Select
        End Select

        Return RetVal

    End Function

    ''' <summary>
    ''' Trims LongString in place and collapses runs of spaces by repeated replacing. The first word
    ''' goes to a, the second to b, and everything after the second space to c, so "x y z w" gives c
    ''' = "z w". Outputs not reached, or all of them on empty input, keep the caller's values.
    ''' </summary>
    Public Sub LongTo3(ByRef LongString As String, ByRef c As String, ByRef b As String, ByRef a As String)

        LongString = Trim(LongString)
        For i As Int16 = 0 To 10
            LongString = Replace(LongString, "  ", " ")
        Next

        If LongString = "" Then Exit Sub
        Dim SI1 As Short = CShort(InStr(1, LongString, " "))
        If SI1 = 0 Then
            a = LongString
        Else

            a = Mid(LongString, 1, SI1 - 1)
            Dim SI2 As Int16 = CShort(InStr(SI1 + 1, LongString, " "))
            If SI2 = 0 Then
                b = Mid(LongString, SI1 + 1, Len(LongString) - SI1)

            Else
                b = Mid(LongString, SI1 + 1, SI2 - SI1 - 1)




                c = Mid(LongString, SI2 + 1, Len(LongString) - SI2)


            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the table as 14 text columns, one per month name including plain Adar and both
    ''' leap-year Adars, plus 30 empty day rows. Errors are shown in a message box rather than
    ''' thrown.
    ''' </summary>
    Public Sub CreateNewDtPersonal(ByRef DT As DataTable)
        Try
            With DT
                .Rows.Clear()
                .Columns.Clear()
                .Columns.Add("תשרי", GetType(String))
                .Columns.Add("מרחשוון", GetType(String))
                .Columns.Add("כסליו", GetType(String))
                .Columns.Add("טבת", GetType(String))
                .Columns.Add("שבט", GetType(String))
                .Columns.Add("אדר", GetType(String))
                .Columns.Add("אדר א'", GetType(String))
                .Columns.Add("אדר ב'", GetType(String))
                .Columns.Add("ניסן", GetType(String))
                .Columns.Add("אייר", GetType(String))
                .Columns.Add("סיוון", GetType(String))
                .Columns.Add("תמוז", GetType(String))
                .Columns.Add("מנחם אב", GetType(String))
                .Columns.Add("אלול", GetType(String))
                For i As Int16 = 1 To 30
                    .Rows.Add()
                Next

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Module
