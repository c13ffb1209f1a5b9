' Hosts the settings and preview controls for a Shabat audio alarm, copying its values from
' pSettings on load and writing them back only on user edits. Each edit that affects timing ends
' in CalculateZmanim, which turns a computed second-of-day into start and end times for the
' labels. A single button toggles looped preview playback through Bsp1, pausing the calendar timer
' on frmMain while it plays. The audio file is chosen by name only, and the code expects that file
' to sit in the Media folder under MainPath.
Imports System.IO
Imports CSS

Public Class ucShabatAudio

    ''' <summary>
    ''' Selects the prompt language in the file picker; with any value besides the two handled cases
    ''' no prompt appears and the copy goes ahead.
    ''' </summary>
    Private InterfaceLanguage As Byte = eLanguage.Hebrew_SE
    ''' <summary>
    ''' True means the next click on btnPlay starts playback, False means it stops it.
    ''' </summary>
    Private Play_Or_Stop As Boolean = True

    ''' <summary>
    ''' The Focused check skips values set from code, as in ucShabatAudio_Load, so only user edits
    ''' reach pSettings and trigger a recalculation.
    ''' </summary>
    Private Sub nud1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud1.ValueChanged, nud1.KeyUp
        If nud1.Focused Then
            pSettings.SunsetMinutes_1 = nud1.Value
            CalculateZmanim()
        End If
    End Sub

    Private Sub nud2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud2.ValueChanged
        If nud2.Focused Then
            pSettings.SunsetMinutes_2 = nud2.Value
            CalculateZmanim()
        End If
    End Sub

    ''' <summary>
    ''' The controls are not focused while these values are assigned, so their change handlers do
    ''' not write back to pSettings.
    ''' </summary>
    Private Sub ucShabatAudio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With pSettings
            nud1.Value = .SunsetMinutes_1
            nud2.Value = .SunsetMinutes_2
            nudRabenuTam.Value = .RabenuTamMinutes
            lblManuelAlarmFile.Text = .DefaultShabatAudioFileName
            lblDefaultDuration.Text = .DefaultShabatAudioDuration
            cmbSunsetOption.SelectedIndex = .Round_Rule_Candles
            cmbRT_Option.SelectedIndex = .Round_Rule_RT
            chkRT.Checked = .PlayRabenuTam
            chkPlayOnTime2.Checked = .PlayOnTime2
            lblPlaceName.Text = .PlaceName
            CalculateZmanim()
        End With
    End Sub

    Private Sub btnSelectManuelAlarmFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectManuelAlarmFile.Click
        Dim oDialog As New OpenFileDialog
        With oDialog
            .InitialDirectory = MainPath & "Media\"
            .Multiselect = False
            .Filter = "Audio Files(*.MP3;*.MP4;*.M4A;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.MP4;*.M4A;*.SND;*.WAV;*.WMA;*.WMV"
            If .ShowDialog = DialogResult.OK Then
                Dim sFile As String = .FileName
                Dim bCopyfile As Boolean = False
                ' A plain substring test, so any path that contains the Media folder path counts
                ' as already inside it.
                If Not (sFile.Contains(.InitialDirectory)) Then
                    '=============================================
                    'copy the sound file to the WorkDirectory ?
                    '=============================================
                    Select Case InterfaceLanguage
                        Case eLanguage.Hebrew_SE
                            ' Both No and Cancel leave the sub before any setting changes.
                            If MsgBox("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxRtlReading) <> MsgBoxResult.Yes Then Exit Sub
                        Case eLanguage.English
                            If MsgBox("the select file is from another libary. copy to the Media directory ?", vbYesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
                    End Select
                    bCopyfile = True
                End If

                Dim oFile As New System.IO.FileInfo(.FileName)
                ' Only the bare file name is kept below, so the duration lookup that follows works
                ' only if the file is now in Media.
                If bCopyfile Then CopyFileToSelectDir(.FileName, .InitialDirectory)

                With pSettings
                    .DefaultShabatAudioFileName = oFile.Name
                    .DefaultShabatAudioDuration = Bsp1.GetAudioDuration(MainPath & "Media\" & oFile.Name)
                    lblManuelAlarmFile.Text = .DefaultShabatAudioFileName
                    lblDefaultDuration.Text = .DefaultShabatAudioDuration
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Flips the flag after acting on it: the first click plays, the second stops, and so on in
    ''' turn.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Play_Or_Stop_Sub(Play_Or_Stop)
        Play_Or_Stop = Not Play_Or_Stop
    End Sub

    Private Sub Play_Or_Stop_Sub(ByVal sel_Play_Or_Stop As Boolean)
        Try
            If sel_Play_Or_Stop Then
                With Bsp1
                    ' The calendar timer is paused during preview and is restored in the stop
                    ' branch according to frmMain.conState.
                    frmMain.ucAlarms1.ucMonthlyCal1.tmrCalendar.Enabled = False
                    .CloseClip()
                    Dim sFiles(0) As String
                    sFiles(0) = MainPath & "Media\" & pSettings.DefaultShabatAudioFileName
                    .prEvent_Type = Event_Type_Alarm
                    .prVolume = pSettings.UserAlarmVolume
                    .prIsLoop = True
                    .prPlayListFiles = sFiles
                    ' The playlist, volume and loop values are set as properties and also passed
                    ' directly to Play_Playlist.
                    Bsp1.Play_Playlist(New String() {sFiles(0)}, pSettings.UserAlarmVolume, True)
                    btnPlay.Image = My.Resources.Z_Pause
                End With
            Else
                With frmMain.ucAlarms1.ucMonthlyCal1.tmrCalendar
                    Bsp1.CloseClip()
                    ' States not listed here leave the timer unchanged.
                    Select Case frmMain.conState
                        Case MainFormState.Stopped
                            .Enabled = False
                        Case MainFormState.Alerting
                            .Enabled = True
                        Case MainFormState.preAlerting
                            .Enabled = True
                        Case Else
                    End Select
                    btnPlay.Image = My.Resources.Z_Play
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbSunsetOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSunsetOption.SelectedIndexChanged
        If cmbSunsetOption.Focused Then
            pSettings.Round_Rule_Candles = cmbSunsetOption.SelectedIndex
            CalculateZmanim()
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the locations form closes, so the place name and times are re-read
    ''' afterwards.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        FrmLocationsList.ShowDialog()
        lblPlaceName.Text = pSettings.PlaceName
        CalculateZmanim()
    End Sub

    ''' <summary>
    ''' Returns without changes until DvAudioPerShabat is loaded, which makes it safe to call from
    ''' the property setter and event handlers before data is ready.
    ''' </summary>
    Public Sub CalculateZmanim()
        If DvAudioPerShabat Is Nothing Then Exit Sub

        ' In this branch only lblRt is updated and lblTime1 and lblTime2 keep their earlier text.
        If RabenuTamDayAudio Then
            Dim sec As Integer = GetSecondsSetting(pSettings.Round_Rule_RT, frmMain.ucAlarms1.conCivilDate, frmMain.conLocation)
            Dim Duration As Integer = pSettings.DefaultShabatAudioDuration
            Dim Zman As Date = New Date(0)
            ' Val parses the minutes string that nudRabenuTam_ValueChanged stores. For example,
            ' sec 66600 (18:30:00) plus "72" minutes gives 70920, shown as 19:42:00, and a
            ' 180-second duration gives an end time of 19:45:00.
            Zman = Zman.AddSeconds(sec + Val(pSettings.RabenuTamMinutes) * 60)
            Dim EndString As String = "סיום " & Format(Zman.AddSeconds(Duration), " HH:mm:ss")
            Dim StartString As String = "התחלה" & Format(Zman, " HH:mm:ss")
            lblRt.Text = StartString & vbCrLf & EndString

        Else
            lblRt.Text = "---"
            ' A negative index means there is no row for the current Shabat, so both labels show
            ' "---".
            If ShabatotAudioIndex >= 0 Then
                Dim Seconds1 As Integer = GetSecondsSetting(pSettings.Round_Rule_Candles, frmMain.ucAlarms1.conCivilDate, frmMain.conLocation)

                Dim Durat1 As Integer = DvAudioPerShabat(ShabatotAudioIndex)("Duration_A")
                Dim Durat2 As Integer = DvAudioPerShabat(ShabatotAudioIndex)("Duration_B")
                ' A stored duration of zero falls back to the default file's duration.
                If Durat1 = 0 Then Durat1 = pSettings.DefaultShabatAudioDuration
                If Durat2 = 0 Then Durat2 = pSettings.DefaultShabatAudioDuration

                ' The alarm ends SunsetMinutes before the computed time and starts Durat earlier
                ' than that. For example, Seconds1 64800 (18:00:00) with 20 minutes ends at
                ' 17:40:00, and Durat1 120 starts it at 17:38:00. A result below zero makes
                ' AddSeconds throw, because it falls before the minimum Date.
                Dim Zman1 As Date = New Date(0).AddSeconds(Seconds1 - pSettings.SunsetMinutes_1 * 60)
                Dim Zman2 As Date = New Date(0).AddSeconds(Seconds1 - pSettings.SunsetMinutes_2 * 60)

                Dim dString1 As String = "התחלה " & Format(Zman1.AddSeconds(-Durat1), "HH:mm:ss")
                Dim dString2 As String = "סיום " & Format(Zman1, "HH:mm:ss")
                Dim dString3 As String = "התחלה " & Format(Zman2.AddSeconds(-Durat2), "HH:mm:ss")
                Dim dString4 As String = "סיום " & Format(Zman2, "HH:mm:ss")

                lblTime1.Text = dString1 & vbCrLf & dString2
                lblTime2.Text = dString3 & vbCrLf & dString4
            Else
                lblTime1.Text = "---"
                lblTime2.Text = "---"
            End If

        End If
    End Sub

    Private myCivilDate As Civil_Date
    ''' <summary>
    ''' Setting this property triggers a recalculation, but CalculateZmanim reads its date from
    ''' frmMain.ucAlarms1.conCivilDate and not from this field.
    ''' </summary>
    Public Property conCivilDate() As Civil_Date
        Get
            Return myCivilDate
        End Get
        Set(ByVal value As Civil_Date)
            myCivilDate = value
            CalculateZmanim()
        End Set
    End Property

    ''' <summary>
    ''' Unlike the numeric and combo handlers, this one saves the settings file right away.
    ''' </summary>
    Private Sub chkRT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRT.CheckedChanged
        If chkRT.Focused Then
            pSettings.PlayRabenuTam = chkRT.Checked
            pSettings.SaveSettings(MainPath & "Setting.txt")
        End If
    End Sub

    Private Sub chkPlayOnTime2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayOnTime2.CheckedChanged
        ' Runs even when the value is set from code, so nud2 is enabled or disabled to match the
        ' loaded setting.
        nud2.Enabled = chkPlayOnTime2.Checked
        If chkPlayOnTime2.Focused Then
            pSettings.PlayOnTime2 = chkPlayOnTime2.Checked
            pSettings.SaveSettings(MainPath & "Setting.txt")
        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub cmbRT_Option_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRT_Option.SelectedIndexChanged
        If cmbRT_Option.Focused Then
            pSettings.Round_Rule_RT = cmbRT_Option.SelectedIndex
            CalculateZmanim()
        End If
    End Sub

    Private Sub nud2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nud2.KeyUp

    End Sub

    ''' <summary>
    ''' The value is stored as a string, and CalculateZmanim turns it back into a number with Val.
    ''' </summary>
    Private Sub nudRabenuTam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRabenuTam.ValueChanged
        If nudRabenuTam.Focused Then
            pSettings.RabenuTamMinutes = nudRabenuTam.Value.ToString
            CalculateZmanim()
        End If
    End Sub

End Class
