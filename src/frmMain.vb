Imports CSS

''' <summary>
''' The main window: the Shabbat panel, the calendar whose one-second timer plays the tunes, and the
''' table of tunes per Shabbat.
''' </summary>
Public Class frmMain

    Friend conLocation As PlaceProperties
    Friend conClientStatus As String = "Status_Off"
    Friend Dont_Show_Offer_Licence_Form As Boolean = False
    Private myState As StateEnum = StateEnum.Status_off
    ''' <summary>
    ''' The last result of each check, so that a window's tune plays once, when the window opens.
    ''' </summary>
    Private LastShabatAudio As String = NoAudio, LastRabenuTamAudio As String = NoAudio

    Public Sub New()
        InitializeComponent()

        ' Loaded here, before the Shabbat panel's own Load reads the settings and the table.
        pSettings.LoadSettingFromFile(MainPath & "Setting.txt")
        LoadAudioPerShabat()
        dgvShabatot.DataSource = DvAudioPerShabat
        conLocation = FrmLocationsList.GetPlace(pSettings.PlaceName)
        AddHandler Bsp1.ErrMessage, AddressOf Bsp1_ErrMessage
        AddHandler Bsp1.NormalMessage, AddressOf Bsp1_NormalMessage
        Bsp1.prAudioDeviceIndex = Bsp1.GetAudioIndexByName(pSettings.AudioDeviceName)
        Bsp1.prInterfaceLanguage = pSettings.InterfaceLanguage
        ' The Shabbat panel computes its times for this date when it loads.
        ucAlarms1.conCivilDate = ToCivilDate(Now)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DataView.Find needs the sort on the Shabbat name, so the grid may not sort by a column.
        For Each c As DataGridViewColumn In dgvShabatot.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Sets the window's texts too, now that the grid has its columns.
        CheckClientStatus()
        AddHandler ucAlarms1.ucMonthlyCal1.tmrCalendar.Tick, AddressOf tmrCalendar_Tick
        conState = StateEnum.Status_current
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ShabatotTableAlramAboutChange()
        pSettings.SaveSettings(MainPath & "Setting.txt")
    End Sub

    ''' <summary>
    ''' Status_off stops the calendar timer; the current and simulation states run it.
    ''' </summary>
    Friend Property conState As StateEnum
        Get
            Return myState
        End Get
        Set(ByVal value As StateEnum)
            myState = value
            If value = StateEnum.Status_simulation Then ucAlarms1.ucMonthlyCal1.RestartClock()
            ucAlarms1.ucMonthlyCal1.tmrCalendar.Enabled = value <> StateEnum.Status_off
        End Set
    End Property

    Friend Property ConInterfaceLanguage As Byte
        Get
            Return pSettings.InterfaceLanguage
        End Get
        Set(ByVal value As Byte)
            pSettings.InterfaceLanguage = value
            Bsp1.prInterfaceLanguage = value
            SetMeText(value)
        End Set
    End Property

    Friend Property conIsJewish As Boolean
        Get
            Return pSettings.Is_Jewish
        End Get
        Set(ByVal value As Boolean)
            pSettings.Is_Jewish = value
        End Set
    End Property

    Friend Property conInternetConnection As Boolean
        Get
            Return pSettings.InternetConnection
        End Get
        Set(ByVal value As Boolean)
            pSettings.InternetConnection = value
        End Set
    End Property

    Private Sub tmrCalendar_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If conState = StateEnum.Status_simulation Then
            CheckMoment(ucAlarms1.ucMonthlyCal1.SimulatedMoment)
        Else
            CheckMoment(Now)
        End If
    End Sub

    ''' <summary>
    ''' One calendar step: shows the moment and the coming Shabbat, and plays a window's tune when
    ''' the window opens.
    ''' </summary>
    Friend Sub CheckMoment(ByVal Moment As Date)
        Dim CD As Civil_Date = ToCivilDate(Moment)
        ucAlarms1.conCivilDate = CD

        Dim MyParasha As String = ""
        Dim ShabatAudio As String = CheckAudioPerShabat(pSettings.Round_Rule_Candles, CD, conLocation, MyParasha)
        Dim RabenuTamAudio As String = CheckAudioPerRabenuTam(CD, conLocation)
        ShabatotAudioIndex = DvAudioPerShabat.Find(MyParasha)
        ucShabatAudio1.lblNextShabat.Text = MyParasha
        ucShabatAudio1.conCivilDate = CD

        If ShabatAudio <> NoAudio And ShabatAudio <> LastShabatAudio Then PlayAudio(ShabatAudio)
        If pSettings.PlayRabenuTam And RabenuTamAudio <> NoAudio And RabenuTamAudio <> LastRabenuTamAudio Then PlayAudio(RabenuTamAudio)
        LastShabatAudio = ShabatAudio
        LastRabenuTamAudio = RabenuTamAudio
    End Sub

    Friend Shared Function ToCivilDate(ByVal Moment As Date) As Civil_Date
        ToCivilDate.Year = Moment.Year : ToCivilDate.Month = Moment.Month : ToCivilDate.Day = Moment.Day
        ToCivilDate.Hours = Moment.TimeOfDay.TotalHours
    End Function

    Private Sub PlayAudio(ByVal FileNames As String)
        Dim Files() As String = Split(FileNames, Sep_String)
        For i As Integer = 0 To Files.Length - 1
            Files(i) = MainPath & "Media\" & Files(i)
        Next
        Bsp1.Play_Playlist(Files, pSettings.UserAlarmVolume, False)
    End Sub

    Private Sub Bsp1_ErrMessage(ByVal Str As String)
        tslMessage.ForeColor = Color.Firebrick
        tslMessage.Text = Str.Replace(vbCrLf, "  ")
    End Sub

    Private Sub Bsp1_NormalMessage(ByVal Str As String)
        tslMessage.ForeColor = SystemColors.ControlText
        tslMessage.Text = Str.Replace(vbCrLf, "  ")
    End Sub

    Private Sub tsbOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOptions.Click
        Using frm As New frmOptions
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub tsbSimulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSimulation.Click
        If tsbSimulation.Checked Then conState = StateEnum.Status_simulation Else conState = StateEnum.Status_current
    End Sub

    Private Sub tsbNewRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNewRow.Click
        EditShabatRow(NewDataRowShabat(), True)
    End Sub

    Private Sub dgvShabatot_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvShabatot.CellDoubleClick
        If e.RowIndex >= 0 Then EditShabatRow(DvAudioPerShabat(e.RowIndex).Row, False)
    End Sub

    ''' <summary>
    ''' Opens the row in the edit dialog and writes the dialog back to it on OK. A new row is added
    ''' to the table only then.
    ''' </summary>
    Friend Sub EditShabatRow(ByVal dr As DataRow, ByVal IsNew As Boolean)
        Using frm As New frmEditShabatAudioRec
            frm.conInterfaceLanguage = pSettings.InterfaceLanguage
            frm.txtShabatName.Text = dr(Audio_ShabatName)
            frm.txtFileName1.Text = dr(Audio_FileName_A)
            frm.lblDuration1.Text = dr(Audio_Duration_A)
            frm.txtFileName2.Text = dr(Audio_FileName_B)
            frm.lblDuration2.Text = dr(Audio_Duration_B)
            frm.ShowDialog(Me)
            If Not frm.IsOkExit Then Exit Sub
            dr(Audio_ShabatName) = frm.txtShabatName.Text
            dr(Audio_FileName_A) = frm.txtFileName1.Text
            dr(Audio_Duration_A) = frm.lblDuration1.Text
            dr(Audio_FileName_B) = frm.txtFileName2.Text
            dr(Audio_Duration_B) = frm.lblDuration2.Text
            If IsNew Then DtAudioPerShabat.Rows.Add(dr)
        End Using
    End Sub

    ''' <summary>
    ''' Asks the licence component about the licence files in the program folder. It refuses here,
    ''' so the status is "Status_Off".
    ''' </summary>
    Friend Sub CheckClientStatus()
        If New ClientLicence.cLicence().CheckLicence(MainPath, prProcessorDiskDriveId) Then
            conClientStatus = "Status_On"
        Else
            conClientStatus = "Status_Off"
        End If
        SetMeText(pSettings.InterfaceLanguage)
    End Sub

    ''' <summary>
    ''' An id of this computer from what .NET gives on every system: the machine name, the number
    ''' of processors and the size of the program's disk.
    ''' </summary>
    Friend ReadOnly Property prProcessorDiskDriveId As String
        Get
            Dim Source As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & New IO.DriveInfo(IO.Path.GetPathRoot(MainPath)).TotalSize
            Using Md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Return BitConverter.ToString(Md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Source)), 0, 8)
            End Using
        End Get
    End Property

    ''' <summary>
    ''' This build has no update channel (the ClickOnce deployment it would ask can't be had), so
    ''' no new version is found and the icon stays hidden.
    ''' </summary>
    Friend Sub CheckForNewVersion()
        NotifyIconNewVersion.Visible = False
    End Sub

    Friend Sub SetMeText(ByVal Language As Byte)
        Dim Headers() As String = Nothing
        Select Case Language
            Case eLanguage.Hebrew_SE
                Me.Text = "מנגינות לערב שבת"
                tsbOptions.Text = "אפשרויות"
                tsbNewRow.Text = "שבת חדשה"
                tsbSimulation.Text = "זמן מדומה"
                If conClientStatus = "Status_Off" Then ucAlarms1.lblStatus.Text = "אין רישיון תקף לתוכנה" Else ucAlarms1.lblStatus.Text = "רישיון תקף"
                Headers = New String() {"שם השבת", "קבצים א", "תיאור א", "משך א", "קבצים ב", "תיאור ב", "משך ב"}
                Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            Case eLanguage.English
                Me.Text = "Audio Per Erev Shabat"
                tsbOptions.Text = "Options"
                tsbNewRow.Text = "New Shabat"
                tsbSimulation.Text = "Simulation"
                If conClientStatus = "Status_Off" Then ucAlarms1.lblStatus.Text = "There is no valid licence for this program" Else ucAlarms1.lblStatus.Text = "Valid licence"
                Headers = New String() {"Shabat Name", "Files A", "Description A", "Duration A", "Files B", "Description B", "Duration B"}
                Me.RightToLeft = Windows.Forms.RightToLeft.No
        End Select
        If Headers IsNot Nothing And dgvShabatot.Columns.Count = Headers.Length Then
            For i As Integer = 0 To Headers.Length - 1
                dgvShabatot.Columns(i).HeaderText = Headers(i)
            Next
        End If
    End Sub

End Class
