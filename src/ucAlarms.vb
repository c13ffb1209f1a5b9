Imports CSS

''' <summary>
''' The calendar, the moment the calendar timer last checked, and the licence status line.
''' </summary>
Public Class ucAlarms

    Private myCivilDate As Civil_Date
    Public Property conCivilDate() As Civil_Date
        Get
            Return myCivilDate
        End Get
        Set(ByVal value As Civil_Date)
            myCivilDate = value
            Dim Moment As Date = New Date(value.Year, value.Month, value.Day).AddHours(value.Hours)
            lblNow.Text = Format(Moment, "dd/MM/yyyy HH:mm:ss")
            ' With the Jewish calendar on, the Hebrew date of the day follows.
            If pSettings.Is_Jewish Then
                Dim HD As Hebrew_Date = CivilDateToHebrew_Date(value, 0)
                lblNow.Text &= vbCrLf & HD.Day & " " & HebMonthName(HD.Year, HD.Month) & " " & HD.Year
            End If
        End Set
    End Property

End Class
