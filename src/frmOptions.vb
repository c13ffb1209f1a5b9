' Options window for an alarm program: it switches the interface language and the calendar type,
' picks the audio device, volume and manual alarm file, handles the licence, and sends feedback.
' Most handlers write straight into the shared pSettings object, the Bsp1 player and frmMain, and
' pSettings is saved to disk only when the form closes. Load first applies the language through
' conInterfaceLanguage and then copies the current state into the controls. The AfterNew and
' Focused guards decide which control events are passed back to frmMain, Bsp1 and pSettings. The
' licence tab hosts a ucLicenceData instance, which is fed the machine identifier at load time.
Imports System.Text

Public Class frmOptions
    ''' <summary>
    ''' Holds the last value given to conInterfaceLanguage. Several handlers use it directly as the
    ''' index into two-element message arrays ordered English then Hebrew, so that order must follow
    ''' the numeric eLanguage values.
    ''' </summary>
    Private InterfaceLanguage As Byte
    ''' <summary>
    ''' True means the next click plays and False means it stops. Play_Or_Stop_Sub flips it when it
    ''' has played or stopped.
    ''' </summary>
    Dim Play_Or_Stop As Boolean = True
    Dim LastMessage As String
    ''' <summary>
    ''' Set to True at the end of the constructor. Radio-button CheckedChanged events that fire
    ''' while InitializeComponent builds the form are therefore not pushed to frmMain.
    ''' </summary>
    Dim AfterNew As Boolean = False
    ''' <summary>
    ''' The licence panel, created with the form and placed on the licence tab by the constructor.
    ''' It receives the interface language and the processor/disk identifier from this form.
    ''' </summary>
    Public uc1 As New ucLicenceData

    Private Sub Play_Or_Stop_Sub(ByVal sel_Play_Or_Stop As Boolean, ByVal btnName As String)
        ' While the client status is off, any click only beeps and returns, so nothing plays and
        ' the button icon and the flag stay unchanged.
        If frmMain.conClientStatus = "Status_Off" Then
            Beep()
            Exit Sub
        End If

        Try
            If sel_Play_Or_Stop Then
                With Bsp1
                    ' The main calendar timer is paused while the manual sound plays. The stop
                    ' branch turns it back on according to the main program state.
                    frmMain.ucAlarms1.ucMonthlyCal1.tmrCalendar.Enabled = False
                    Select Case btnName
                        Case Me.btnPlayManualSound.Name
                            ' The stored setting is a bare file name, so the full path is rebuilt
                            ' from the Media folder under MainPath. A one-item playlist is passed
                            ' with the user alarm volume.
                            Bsp1.Play_Playlist(New String() {MainPath + "Media\" + pSettings.ManuelFileName}, pSettings.UserAlarmVolume, False)
                            Me.btnPlayManualSound.Image = My.Resources.Z_Pause
                    End Select
                End With
            Else
                Dim tmrCalendar As Timer = frmMain.ucAlarms1.ucMonthlyCal1.tmrCalendar

                ' Stopping closes the clip first and then restores the calendar timer. Off keeps
                ' the timer disabled, current and simulation re-enable it, and any other state
                ' leaves it as the play branch set it, which is disabled.
                Bsp1.CloseClip()
                Select Case frmMain.conState
                    Case StateEnum.Status_off
                        tmrCalendar.Enabled = False
                    Case StateEnum.Status_current
                        tmrCalendar.Enabled = True
                    Case StateEnum.Status_simulation
                        tmrCalendar.Enabled = True
                End Select

                Select Case btnName
                    Case Me.btnPlayManualSound.Name
                        Me.btnPlayManualSound.Image = My.Resources.Z_Play
                End Select
            End If
            ' Reached only when neither branch threw, so a failed play or stop leaves the flag
            ' pointing at the same action for the next click.
            Play_Or_Stop = Not sel_Play_Or_Stop

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the language, forwards it to the licence panel and relabels every localized control.
    ''' A value other than Hebrew_SE or English changes neither the texts nor the layout direction.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            uc1.prInterfaceLanguage = value

            Select Case InterfaceLanguage
                Case eLanguage.Hebrew_SE
                    Me.BtnOK.Text = "סגור"
                    Me.btnTeamViewer.Text = "שליטה מרחוק"
                    Me.chkShowSimulationButton.Text = "הצג זמן מדומה"
                    Me.lblAdvanceOptions.Text = "אפשרויות"
                    Me.btnCheckLicenceStatus.Text = "בדוק מצב רישיון"
                    Me.btnImport.Text = "ייבא רישיון"
                    Me.lblVolume.Text = "עוצמה"
                    Me.lblJewish.Text = "לוח שנה יהודי"
                    Me.lblLang.Text = "בחירת שפת מימשק"
                    Me.lblLicence.Text = "רישיון תוכנה"
                    Me.lblOthers.Text = "שונות"
                    Me.chkEnableDryContact.Text = "בקרת מגע יבש"

                    Me.lnkUpdate.Text = "עדכן את התוכנה"
                    Me.lnkCredit.Text = "עיצוב אייקונים - איקוניה"
                    Me.lblAuthor.Text = "פיתוח התוכנה - בלסופט" + Chr(13) + Chr(10) + "הדוגמה 1 עיר לדוגמה 0000000" + Chr(13) + Chr(10) + "ישראל  טל' 03-5550100"
                    ' rbnEnglish and rbnHebrew keep their own script in both interface languages.
                    Me.rbnJewishNo.Text = "לא"
                    Me.rbnJewishYes.Text = "כן"
                    ' The window title is cleared in both languages.
                    Me.Text = ""

                    Me.btnSelectManuelAlarmFile.Text = "בחר צלצול ידני"
                    Me.lblAudioDevices.Text = "התקן השמע לצלצולים"
                    Me.rbnLanguage.Text = "בחירת שפה ומיקום"
                    Me.rbnLicense.Text = "רישיון תוכנה"
                    Me.rbnAbout.Text = "אודות"
                    Me.rbnOther.Text = "שונות"

                    Me.rbnFeedback.Text = "משוב"
                    Me.lblFeedBack.Text = "שלח משוב"
                    Me.lblEmailAddress.Text = "כתובת דוא""ל"
                    Me.lblFeedBackTitle.Text = "תוכן המכתב"
                    Me.btnSendFeedback.Text = "שלח"
                    Me.ToolTip1.SetToolTip(Me.btnSelectManuelAlarmFile, "בחר צלצול ידני להשמעה מיידית")

                Case eLanguage.English
                    Me.BtnOK.Text = "Close"
                    Me.lblVolume.Text = "Volume"
                    Me.lblAdvanceOptions.Text = "Options"
                    Me.lblAuthor.Text = "Develope by BellSoft" + Chr(13) + Chr(10) + "1 Example St. Sample City 00000" + Chr(13) + Chr(10) + "Israel   Tel 03-5550100"
                    Me.btnTeamViewer.Text = "Remote Control"
                    Me.chkShowSimulationButton.Text = "Simulation Enable"
                    Me.btnCheckLicenceStatus.Text = "Check Licence"
                    Me.btnImport.Text = "Import Licence"

                    Me.lblJewish.Text = "Jewish Calendar"
                    Me.lblLang.Text = "Interface Language"
                    Me.lblLicence.Text = "Licence"
                    Me.lblOthers.Text = "Other"

                    Me.lnkUpdate.Text = "Update Software"
                    Me.lnkCredit.Text = "Design Icons - Iconia"
                    Me.chkEnableDryContact.Text = "Dry Contact Control"
                    Me.rbnJewishNo.Text = "No"
                    Me.rbnJewishYes.Text = "Yes"
                    Me.Text = ""
                    Me.btnSelectManuelAlarmFile.Text = "Select Manual Alarm"
                    Me.lblAudioDevices.Text = "Alarms audio device"
                    Me.rbnLanguage.Text = "Interface && Location"
                    Me.rbnLicense.Text = "License"
                    Me.rbnAbout.Text = "About"
                    Me.rbnOther.Text = "Other"

                    Me.rbnFeedback.Text = "Feedback"
                    Me.lblFeedBack.Text = "Send feedback"
                    Me.lblEmailAddress.Text = "E.mail Address"
                    Me.lblFeedBackTitle.Text = "The letter content"
                    Me.btnSendFeedback.Text = "Send"
                    Me.ToolTip1.SetToolTip(Me.btnSelectManuelAlarmFile, "Select manuel alarm file")
            End Select

            ' The layout direction is set after the texts: Hebrew mirrors the whole form
            ' right-to-left and English restores left-to-right.
            Select Case InterfaceLanguage
                Case eLanguage.Hebrew_SE
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes

                Case eLanguage.English
                    Me.RightToLeft = Windows.Forms.RightToLeft.No
            End Select
        End Set
    End Property
    Private Sub cmbAudioDevices_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbAudioDevices.SelectedIndexChanged
        ' Only a change made by the user while the combo has focus is saved. Setting the combo
        ' Text during Load does not overwrite the stored device index or name.
        If Me.cmbAudioDevices.Focused Then
            Bsp1.prAudioDeviceIndex = Me.cmbAudioDevices.SelectedIndex
            pSettings.AudioDeviceIndex = Me.cmbAudioDevices.SelectedIndex
            pSettings.AudioDeviceName = Me.cmbAudioDevices.Text
        End If
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AfterNew = True

        ' The licence panel is docked at the top-left of the licence tab. Its RightToLeft is set
        ' explicitly, so it does not take on the form's mirrored layout when Hebrew is chosen.
        Me.tpLicense.Controls.Add(uc1)
        uc1.Location = New Point(0, 0)
        uc1.RightToLeft = Windows.Forms.RightToLeft.No
        uc1.BringToFront()
    End Sub

    Private Sub rbnEnglish_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnEnglish.CheckedChanged
        ' Checking a language button pushes the choice to the main form. Load also triggers this
        ' when it selects the current language, which resends the value frmMain already holds.
        If AfterNew Then
            If Me.rbnEnglish.Checked Then
                frmMain.ConInterfaceLanguage = eLanguage.English
            End If
        End If
    End Sub

    Private Sub rbnHebrew_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnHebrew.CheckedChanged
        If AfterNew Then
            If Me.rbnHebrew.Checked Then
                frmMain.ConInterfaceLanguage = eLanguage.Hebrew_SE
            End If
        End If
    End Sub

    Private Sub frmOptions_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' All changes made on this form live in pSettings until this point. Closing the form in
        ' any way writes them to the settings file in the program folder, and MainPath is expected
        ' to end with a path separator.
        pSettings.SaveSettings(MainPath + "Setting.txt")
    End Sub

    Private Sub frmOptions_Invalidated(sender As Object, e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated
    End Sub

    Private Sub frmOptions_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub
    Private Sub frmOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ProcessorDiskDriveId As String

        Me.lnkMail.Text = "support@bellsoft.example"
        Me.lnkWebsite.Text = "http://www.bellsoft.example"

        Me.lnkCredit.Visible = True
        Me.lblAuthor.Visible = True

        ' Goes through the property setter, so texts and direction are applied before any control
        ' is checked below.
        conInterfaceLanguage = frmMain.ConInterfaceLanguage

        Select Case InterfaceLanguage
            Case eLanguage.Hebrew_SE
                Me.rbnHebrew.Checked = True
            Case eLanguage.English
                Me.rbnEnglish.Checked = True
        End Select

        Select Case frmMain.conIsJewish
            Case False
                Me.rbnJewishNo.Checked = True
            Case True
                Me.rbnJewishYes.Checked = True
        End Select

        Me.rbnCleverSign.Visible = False

        Me.chkInternet.Checked = frmMain.conInternetConnection

        ' Rebuilds the device list from the player. Null names are skipped and the saved device
        ' name is shown as the combo text. With no device array the combo text is blank.
        Dim strs() As String = Bsp1.prGetDeviceNames
        Me.cmbAudioDevices.Items.Clear()
        If strs IsNot Nothing Then
            For i As Int16 = 0 To strs.Length - 1
                If strs(i) IsNot Nothing Then Me.cmbAudioDevices.Items.Add(strs(i))
            Next
            Me.cmbAudioDevices.Text = pSettings.AudioDeviceName
        Else
            Me.cmbAudioDevices.Text = ""

        End If

        ' A saved index past the end of the list falls back to the first device. For example,
        ' index 4 with three devices becomes 0, and with an empty list any index becomes 0.
        If pSettings.AudioDeviceIndex > Me.cmbAudioDevices.Items.Count - 1 Then pSettings.AudioDeviceIndex = 0
        If pSettings.AudioDeviceName Is Nothing Then pSettings.AudioDeviceName = ""

        Me.lblManuelAlarmFile.Text = pSettings.ManuelFileName
        ' A stored volume of 0 is treated as unset and replaced by 100 before it is shown. The
        ' NumericUpDown must allow that value.
        If pSettings.UserAlarmVolume = 0 Then pSettings.UserAlarmVolume = 100
        Me.nudVolume.Value = pSettings.UserAlarmVolume

        ' The machine identifier comes from the main form and is handed to the licence panel,
        ' which fills in its own data from it.
        ProcessorDiskDriveId = frmMain.prProcessorDiskDriveId
        uc1.SetData(ProcessorDiskDriveId)

    End Sub

    ''' <summary>
    ''' Concatenates the address, subject and body into one mailto string without any encoding and
    ''' asks the shell to open it with the registered mail handler.
    ''' </summary>
    Private Sub SendMailByDefaultProgram(ByVal Address As String, ByVal Subject As String, ByVal Body As String)
        Dim sb As New StringBuilder
        With sb
            .Append("mailto:" & Address)
            .Append("&subject=" & Subject)
            .Append("&body=" & Body)
            System.Diagnostics.Process.Start(.ToString)
        End With
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub

    Private Sub lblLicenceState_Click(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub lblLicenceState_CursorChanged(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub lnkMail_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMail.LinkClicked
        Dim LINK As String = ""

        Try
            ' The address is assigned before Process.Start, so the catch block can still copy it
            ' to the clipboard when no mail handler can be started.
            LINK = "support@bellsoft.example"
            System.Diagnostics.Process.Start("mailto:" + LINK)

        Catch ex As Exception
            MsgBox(ex.Message)
            Clipboard.Clear()
            Clipboard.SetText(LINK)

            ' After the error text, a confirmation in the current interface language tells the
            ' user the address was copied. Other language values skip the confirmation.
            Select Case InterfaceLanguage
                Case eLanguage.Hebrew_SE
                    MsgBox("כתובת הדוא""ל הועתקה ללוח המחשב")

                Case eLanguage.English
                    MsgBox("Email address has been copied to your clipboard")
            End Select
        End Try
    End Sub

    Private Sub lnkWebsite_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.bellsoft.example")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rbn_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles rbnCleverSign.CheckedChanged, rbnAbout.CheckedChanged, rbnFeedback.CheckedChanged, rbnLanguage.CheckedChanged, rbnLicense.CheckedChanged, rbnOther.CheckedChanged
        ' Each navigation radio button raises CheckedChanged both when it is checked and when it
        ' is unchecked. Only the newly checked sender switches the tab page. The members are read
        ' late-bound from sender.
        If sender.checked Then
            Select Case sender.name
                Case Me.rbnLanguage.Name
                    Me.Tc1.SelectedTab = Me.tpInterface
                Case Me.rbnLicense.Name
                    Me.Tc1.SelectedTab = Me.tpLicense
                Case Me.rbnAbout.Name
                    Me.Tc1.SelectedTab = Me.tpAbout
                Case Me.rbnOther.Name
                    Me.Tc1.SelectedTab = Me.tpOthers
                Case Me.rbnFeedback.Name
                    Me.Tc1.SelectedTab = Me.tpFeedback
                Case Me.rbnCleverSign.Name
                    Me.Tc1.SelectedTab = Me.tpCleverSign
            End Select
        End If
    End Sub

    Private Sub rbnJewishYes_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnJewishYes.CheckedChanged
        ' Like the language buttons, these two push the calendar choice to the main form only
        ' after construction. Load's own selection passes through here too.
        If AfterNew Then
            If Me.rbnJewishYes.Checked Then
                frmMain.conIsJewish = True
            End If
        End If
    End Sub

    Private Sub rbnJewishNo_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbnJewishNo.CheckedChanged
        If AfterNew Then
            If Me.rbnJewishNo.Checked Then
                frmMain.conIsJewish = False
            End If
        End If
    End Sub

    Private Sub btnSelectManuelAlarmFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectManuelAlarmFile.Click
        SelectManuelAlarmFile(btnSelectManuelAlarmFile.Name)
    End Sub
    Private Sub SelectManuelAlarmFile(ByVal btnName As String)
        ' The button name chooses the starting folder. With the manual-alarm button this is the
        ' Media folder under MainPath.
        Dim OpenFileDialog As New OpenFileDialog
        Dim IsCopy_To_Media_Files As Boolean
        Dim fname As System.IO.FileInfo
        Dim File1 As String

        With OpenFileDialog
            Select Case btnName
                Case btnSelectManuelAlarmFile.Name
                    .InitialDirectory = MainPath + "Media"
            End Select
            .Multiselect = False
            .Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen path is lowercased and tested for containing the lowercased Media
                ' path, so the check ignores case. For example, "c:\app\media\bell.wav" with
                ' MainPath "C:\App\" counts as already inside Media.
                File1 = .FileName.ToLower
                IsCopy_To_Media_Files = False

                If Not File1.Contains(.InitialDirectory.ToLower) Then
                    Select Case InterfaceLanguage
                        Case eLanguage.Hebrew_SE
                            ' Only Yes goes on; No or Cancel returns without changing anything.
                            If MsgBox("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Yes Then

                            Else
                                Exit Sub
                            End If

                        Case eLanguage.English
                            If MsgBox("the select file is from another libary. copy to the Media directory ?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                            Else
                                Exit Sub
                            End If
                    End Select

                    ' A file outside Media is copied there after the user answers Yes. For an
                    ' interface language other than Hebrew or English there is no prompt, and the
                    ' copy still happens.
                    IsCopy_To_Media_Files = True
                End If

                fname = New System.IO.FileInfo(.FileName)
                If IsCopy_To_Media_Files Then CopyFileToSelectDir(.FileName, .InitialDirectory)

                Select Case btnName
                    Case btnSelectManuelAlarmFile.Name
                        lblManuelAlarmFile.Text = fname.Name
                        ' Only the file name is stored, without its folder, because playback
                        ' rebuilds the path from the Media folder.
                        pSettings.ManuelFileName = fname.Name
                End Select

            End If
        End With
    End Sub
    ''' <summary>
    ''' The flag stays as it was when Play_Or_Stop_Sub returns early or fails.
    ''' </summary>
    Private Sub btnPlayManualSound_Click(sender As System.Object, e As System.EventArgs) Handles btnPlayManualSound.Click
        ' Passes the current flag, so one button alternates between playing and stopping the
        ' manual sound.
        Play_Or_Stop_Sub(Play_Or_Stop, btnPlayManualSound.Name)
    End Sub

    Private Sub nudVolume_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nudVolume.KeyUp
        ' Applies a typed value at once. The player gets it as an integer and the settings as a
        ' byte, so the value must stay between 0 and 255 for Convert.ToByte.
        Bsp1.prVolume = Convert.ToInt32(Me.nudVolume.Value)
        pSettings.UserAlarmVolume = Convert.ToByte(Me.nudVolume.Value)
    End Sub
    Private Sub nudVolume_ValueChanged(sender As Object, e As System.EventArgs) Handles nudVolume.ValueChanged
        ' Spinner changes are applied only while the control has focus. Setting Value in Load
        ' therefore does not write back to the player or the settings.
        If Me.nudVolume.Focused Then
            Bsp1.prVolume = Convert.ToInt32(Me.nudVolume.Value)
            pSettings.UserAlarmVolume = Convert.ToByte(Me.nudVolume.Value)
        End If
    End Sub

    Private Sub lnkCredit_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCredit.LinkClicked
        System.Diagnostics.Process.Start("http://www.iconia.example/")
    End Sub

    Private Sub lnkUpdate_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Dim TestMessage() As String
        Try
            ' The main form runs the update check. A visible new-version tray icon is taken as a
            ' found update, and otherwise a "no updates" message in the current language is shown.
            frmMain.CheckForNewVersion()

            If frmMain.NotifyIconNewVersion.Visible = False Then
                TestMessage = New String() {"No updates available", "אין עדכונים זמינים"}
                MsgBox(TestMessage(InterfaceLanguage), , "")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSendFeedback_Click(sender As System.Object, e As System.EventArgs) Handles btnSendFeedback.Click
        ' Static locals keep their values between clicks for this form instance. They are recorded
        ' only when the letter is sent, so an identical retry after a failure is allowed.
        Static LastFeedback As String
        Static LastMailAddress As String
        Dim TestMessage() As String
        Dim TestMessage1() As String
        Dim TestMessage3() As String

        TestMessage = New String() {"illegal email address", "כתובת דוא^ל לא חוקית"}
        TestMessage1 = New String() {"This letter is as last letter", "המכתב זהה למכתב הקודם"}
        TestMessage3 = New String() {"Feedback has been successfully submitted", "המשוב נשלח בהצלחה"}

        ' The address is validated first. A letter identical in both text and address to the last
        ' one sent successfully is refused, and both checks exit before any network call.
        If Not IsValidEmail(txtMailAddress.Text) Then
            MsgBox(TestMessage(InterfaceLanguage), , txtMailAddress.Text)
            Exit Sub

        ElseIf LastFeedback = Me.txtFeedback.Text And LastMailAddress = Me.txtMailAddress.Text Then
            MsgBox(TestMessage1(InterfaceLanguage))
            Exit Sub
        End If

        Try
            Dim WS As New Dordeza.WS
            Dim Success As Boolean

            ' The web service returns a Boolean result. The fixed recipient and subject are used,
            ' and the user's address and text are the variable parts.
            Success = WS.SendContactUsMail(Me.txtMailAddress.Text, "main@bellsoft.example", "מנגינות לערב שבת - משוב", Me.txtFeedback.Text)

            If Success Then
                MsgBox(TestMessage3(InterfaceLanguage))
                LastFeedback = Me.txtFeedback.Text
                LastMailAddress = Me.txtMailAddress.Text
            Else
                ' A False result gives this untranslated message and leaves the last-sent values
                ' unchanged.
                MsgBox("Feedback Failed")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnPdf_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Opens the help PDF from the program folder through the shell. Any failure is ignored
            ' here, while the toolbar help button below shows the error.
            System.Diagnostics.Process.Start(MainPath + "choveret.pdf")

        Catch ex As Exception
        End Try
    End Sub
    Private Sub pnlLeft_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlLeft.Paint

    End Sub

    Private Sub tsbHelp_Click(sender As System.Object, e As System.EventArgs) Handles tsbHelp.Click
        Try
            System.Diagnostics.Process.Start(MainPath + "choveret.pdf")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lblAps_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub chkShowSimulationButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowSimulationButton.CheckedChanged
        ' Shows or hides the main form's simulation toolbar button immediately, following the
        ' checkbox.
        frmMain.tsbSimulation.Visible = Me.chkShowSimulationButton.Checked
    End Sub

    Private Sub btnCheckLicenceStatus_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckLicenceStatus.Click
        CheckLicenceStatus_SUB()
    End Sub

    Public Sub CheckLicenceStatus_SUB()
        ' The main form's offer flag is cleared before the client status is rechecked. The main
        ' texts are then refreshed and its status label is shown in a right-aligned, right-to-left
        ' message box.
        frmMain.Dont_Show_Offer_Licence_Form = False
        frmMain.CheckClientStatus()
        frmMain.SetMeText(pSettings.InterfaceLanguage)
        MsgBox(frmMain.ucAlarms1.lblStatus.Text, MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        frmMain.Dont_Show_Offer_Licence_Form = False
    End Sub
    Private Sub btnTeamViewer_Click(sender As System.Object, e As System.EventArgs) Handles btnTeamViewer.Click
        Dim p As System.Diagnostics.Process
        Dim TestMessage() As String
        Dim Processes() As Process

        Try
            ' Every running process whose lowercase name contains the searched text is killed
            ' before a new copy is launched. If listing or killing throws, a message is shown and
            ' nothing is started.
            Processes = System.Diagnostics.Process.GetProcesses()

            For Each RunningProcess As Process In Processes
                If RunningProcess.ProcessName.ToLower.Contains("teamviewer") Then
                    RunningProcess.Kill()
                End If
            Next

        Catch ex As Exception
            TestMessage = New String() {"If Team Viewer already working, close it and try again", "אם טים וויוער כבר עובד, סגור אותו ונסה שנית"}
            MsgBox(TestMessage(InterfaceLanguage))
            Exit Sub
        End Try

        p = New System.Diagnostics.Process
        Try
            ' The remote-control executable is expected in the program folder. Start failures are
            ' reported with the exception message.
            p.StartInfo.FileName = MainPath + "TeamViewerQS_he.exe"
            p.Start()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BtnOK_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnOK.MouseUp
    End Sub

    Private Sub tpCleverSign_Click(sender As System.Object, e As System.EventArgs) Handles tpCleverSign.Click
    End Sub

    Private Sub btnProspect_Click(sender As System.Object, e As System.EventArgs) Handles btnProspect.Click
        Dim p As New System.Diagnostics.Process
        Try
            p.StartInfo.FileName = MainPath + "CleverSign.pdf"
            p.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Also handles the picture click, so clicking the picture opens the site. PictureBox1_Click
    ''' runs as well but does nothing.
    ''' </summary>
    Private Sub btnCleverSignWebSite_Click(sender As System.Object, e As System.EventArgs) Handles btnCleverSignWebSite.Click, PictureBox1.Click
        Try
            System.Diagnostics.Process.Start("http://www.display-sign.example")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub cmbDefaultComm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDefaultComm.SelectedIndexChanged
        ' Only a user-made selection beeps. Changes made in code while the combo lacks focus are
        ' silent.
        If Me.cmbDefaultComm.Focused Then
            Beep()
        End If
    End Sub

    Private Sub tpAlarms_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.oref.org.il/1096-he/Pakar.aspx")
    End Sub

    Private Sub chkInternet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkInternet.CheckedChanged
        ' Only a user click while the box has focus updates the main form. The value assigned in
        ' Load is not sent back.
        If Me.chkInternet.Focused Then frmMain.conInternetConnection = Me.chkInternet.Checked
    End Sub

    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Dim OpenFileDialog As New OpenFileDialog
        Dim fname As System.IO.FileInfo
        Dim File1 As String

        With OpenFileDialog
            ' The trailing separator is trimmed so the folder can be compared exactly with
            ' DirectoryInfo.FullName, which has none. For example, "C:\App\" becomes "C:\App", and
            ' a file in "C:\App" needs no copy.
            .InitialDirectory = MainPath.TrimEnd("\"c)
            .Multiselect = False
            .Filter = "ttt Files(*.ttt)|*.ttt"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                File1 = .FileName
                fname = New System.IO.FileInfo(.FileName)

                ' The comparison is an exact, case-sensitive string match. A file from any other
                ' folder leads to the copy prompt.
                If Not fname.Directory.FullName = .InitialDirectory Then
                    ' The language is read from pSettings as 1 or 0 here, not from the form field.
                    ' For any other value there is no prompt and the file is copied.
                    Select Case pSettings.InterfaceLanguage
                        Case 1 'Hebrew
                            If MsgBox("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית התוכנה?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Yes Then

                            Else
                                Exit Sub
                            End If

                        Case 0 'English
                            If MsgBox("the select file is from another libary. copy to the main directory ?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                            Else
                                Exit Sub
                            End If
                    End Select

                    CopyFileToSelectDir(.FileName, .InitialDirectory)

                End If
            End If

            ' The licence status check runs after the dialog even when it was cancelled. It is
            ' skipped only when the copy prompt was refused.
            CheckLicenceStatus_SUB()

        End With
    End Sub
End Class
