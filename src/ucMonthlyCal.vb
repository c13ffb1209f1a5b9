''' <summary>
''' The calendar with its one-second timer. In simulation the clock runs on from the date and time
''' set here.
''' </summary>
Public Class ucMonthlyCal

    ''' <summary>
    ''' When the date or time shown was last set, or the simulation restarted.
    ''' </summary>
    Private SetAt As Date = Now

    Private Sub Moment_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged, dtpTime.ValueChanged
        SetAt = Now
    End Sub

    Friend Sub RestartClock()
        SetAt = Now
    End Sub

    ''' <summary>
    ''' The date and time set here, moved on by the time passed since they were set.
    ''' </summary>
    Friend Function SimulatedMoment() As Date
        Return dtpDate.Value.Date + dtpTime.Value.TimeOfDay + (Now - SetAt)
    End Function

End Class
