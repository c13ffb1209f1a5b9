''' <summary>
''' The options dialog: the licence check that stays in force, and the feedback letter rules.
''' </summary>
<TestFixture>
Public Class OptionsTests

    Private frm As frmMain
    Private Options As frmOptions

    ''' <summary>
    ''' The options dialog is shown non-modally, and DoEvents lets it finish loading before any test
    ''' reads its controls.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub OpenOptions()
        frm = MainWindow()
        Options = New frmOptions
        Options.Show()
        Application.DoEvents()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseOptions()
        Options.Close()
    End Sub

    <Test>
    Public Sub LicenceIsRefusedAndTheManualAlarmOnlyBeeps()
        ' Every licence check is refused, so the client status ends as "Status_Off" with the
        ' Hebrew no-licence text.
        frm.CheckClientStatus()
        Assert.That(frm.conClientStatus, [Is].EqualTo("Status_Off"))
        Assert.That(frm.ucAlarms1.lblStatus.Text, [Is].EqualTo("אין רישיון תקף לתוכנה"))
        ' The manual sound file exists and is named in the settings, so an empty play list after
        ' the click comes from the refused licence rather than from a missing file.
        MakeWav(MainPath & "Media\manual.wav", 0.5)
        pSettings.ManuelFileName = "manual.wav"
        Bsp1.prPlayListFiles = New String() {}
        ' Each tab is selected and DoEvents runs before its buttons are clicked, so the page's
        ' controls are shown.
        Options.Tc1.SelectedTab = Options.tpOthers
        Application.DoEvents()
        Options.btnPlayManualSound.PerformClick()
        Assert.That(Bsp1.prPlayListFiles, [Is].Empty)
    End Sub

    <Test>
    Public Sub FeedbackRefusesABadAddressAndTheSameLetterTwice()
        ' The mail service appends each letter to Outbox.txt in the program folder, which this
        ' path expects MainPath to name. Deleting the file starts the count at zero.
        Dim Outbox As String = MainPath & "Outbox.txt"
        IO.File.Delete(Outbox)
        Options.Tc1.SelectedTab = Options.tpFeedback
        Application.DoEvents()
        Dim Send = Function(Address As String, Text As String) As Integer
                       Options.txtMailAddress.Text = Address
                       Options.txtFeedback.Text = Text
                       AnswerModal(Sub() Options.btnSendFeedback.PerformClick(), Sub(f) f.Close())
                       If Not IO.File.Exists(Outbox) Then Return 0
                       ' Each letter holds one "From: " line, so the count is the number of
                       ' letters sent. Any message box the click raises is closed by AnswerModal.
                       Return System.Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(Outbox), "^From: ", System.Text.RegularExpressions.RegexOptions.Multiline).Count
                   End Function
        ' The bad address sends nothing. The same text from the same address is refused the second
        ' time and leaves 1. A new text makes 2.
        Assert.That(Send("not an address", "שלום"), [Is].EqualTo(0))
        Assert.That(Send("user@example.com", "שלום"), [Is].EqualTo(1))
        Assert.That(Send("user@example.com", "שלום"), [Is].EqualTo(1))
        Assert.That(Send("user@example.com", "תודה"), [Is].EqualTo(2))
        Assert.That(IO.File.ReadAllText(Outbox), Does.Contain("From: user@example.com").And.Contain("תודה"))
    End Sub

    <Test>
    Public Sub RemoteControlAndBrochureThatCannotStartSayWhy()
        Dim Files() As String = {MainPath & "TeamViewerQS_he.exe", MainPath & "CleverSign.pdf"}
        Dim Buttons() As Button = {Options.btnTeamViewer, Options.btnProspect}
        Dim Pages() As TabPage = {Options.tpOthers, Options.tpCleverSign}
        For i As Integer = 0 To 1
            ' Each file is moved away so its button cannot start it, and exactly one explaining
            ' dialog must appear. Finally moves the file back even when the assertion fails.
            IO.File.Move(Files(i), Files(i) & ".away")
            Try
                Options.Tc1.SelectedTab = Pages(i)
                Application.DoEvents()
                Dim Shown As Integer = 0
                AnswerModal(Sub() Buttons(i).PerformClick(), Sub(f)
                                                                 Shown += 1
                                                                 f.Close()
                                                             End Sub)
                Assert.That(Shown, [Is].EqualTo(1), Files(i))
            Finally
                IO.File.Move(Files(i) & ".away", Files(i))
            End Try
        Next
    End Sub

End Class
