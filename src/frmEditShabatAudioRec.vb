''' <summary>
''' Form for editing two audio file lists for one event, each held as a Sep_String-joined string in
''' a text box next to a duration label. The play buttons share one PlayPause flag: a press starts
''' looped playback of that list through Bsp1, and the next press on either button stops it. The
''' set-audio buttons pass the current list and duration to Get_Filenames_String_A_Durations_Sum and
''' write the results back, and each list change is mirrored one file per line into a read view. OK
''' raises IsOkExit and AudioPerShabatTableChanged before closing, closing always stops playback,
''' and conInterfaceLanguage sets captions and text direction.
''' </summary>
Public Class frmEditShabatAudioRec

    Private PlayPause As Boolean = True

    Public IsOkExit As Boolean

    Private InterfaceLanguage As Byte

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay1.Click, btnPlay2.Click
        Dim WavPath As String = ""
        ' The pressed button is found by comparing control names; if neither matches, WavPath
        ' stays empty.
        Select Case sender.name
            Case btnPlay1.Name
                WavPath = txtFileName1.Text
            Case btnPlay2.Name
                WavPath = txtFileName2.Text
        End Select
        ' True means nothing is playing, so a press on either button while a list plays takes the
        ' stop branch below.
        If PlayPause Then
            Try
                With Bsp1
                    ' For example, "a.wav" & Sep_String & "b.wav" splits into two entries, each
                    ' turned into MainPath & "Media\" & the file name.
                    Dim txts() As String = Split(WavPath, Sep_String)
                    Dim i As Int16
                    For i = 0 To txts.Length - 1
                        txts(i) = MainPath & "Media\" & txts(i)
                    Next i
                    .prAudioFilesIndex = -1
                    .prEvent_Type = Event_Type_Alarm
                    .prVolume = pSettings.UserAlarmVolume
                    .prIsLoop = True
                    .prPlayListFiles = txts
                    .Play()
                End With
                ' The pause image goes only on the button that started playback.
                Select Case sender.name
                    Case btnPlay1.Name
                        btnPlay1.BackgroundImage = My.Resources.Pause
                    Case btnPlay2.Name
                        btnPlay2.BackgroundImage = My.Resources.Pause
                End Select
                ' The flag flips only after Play returns; on an exception the message is shown and
                ' both buttons keep their play state.
                PlayPause = False
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' Both buttons get the play icon back, whichever of them started the playback.
            StopPlay(btnPlay1.Name)
            StopPlay(btnPlay2.Name)
        End If
    End Sub

    Private Sub StopPlay(ByVal Name As String)
        ' The clip is closed whichever name is passed; the name only picks which button image is
        ' reset.
        Bsp1.CloseClip()
        Select Case Name
            Case btnPlay1.Name
                btnPlay1.BackgroundImage = My.Resources.נגן
            Case btnPlay2.Name
                btnPlay2.BackgroundImage = My.Resources.נגן
        End Select

        PlayPause = True
    End Sub

    Private Sub btnSetAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetAudio2.Click, btnSetAudio1.Click
        Dim AudioFiles As String = ""
        Dim TotalDuration As Single = 0
        Select Case sender.Name
            Case btnSetAudio1.Name
                AudioFiles = txtFileName1.Text
                ' Val reads the leading number of the label and gives 0 when there is none.
                TotalDuration = Val(lblDuration1.Text)
            Case btnSetAudio2.Name
                AudioFiles = txtFileName2.Text
                TotalDuration = Val(lblDuration2.Text)
        End Select

        ' What is written back below is whatever AudioFiles and TotalDuration hold after this
        ' call.
        Get_Filenames_String_A_Durations_Sum(AudioFiles, TotalDuration)

        Select Case sender.Name
            Case btnSetAudio1.Name
                txtFileName1.Text = AudioFiles
                ' CInt rounds half to even, so 12.5 seconds shows as 12 and 13.5 as 14.
                lblDuration1.Text = CInt(TotalDuration)
            Case btnSetAudio2.Name
                txtFileName2.Text = AudioFiles
                lblDuration2.Text = CInt(TotalDuration)
        End Select

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        IsOkExit = True
        ' The shared table flag is raised only on OK; closing any other way leaves it untouched.
        AudioPerShabatTableChanged = True
        Me.Close()
    End Sub

    WriteOnly Property conInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            ' Values other than Hebrew_SE and English leave captions and layout as they are.
            Select Case InterfaceLanguage
                Case eLanguage.Hebrew_SE
                    lblShabatName.Text = "שם השבת"
                    btnOK.Text = "אשר"
                    Me.Text = "  ערוך אירוע"
                Case eLanguage.English
                    lblShabatName.Text = "Event Name"
                    lblMusic1.Text = "Audio Files"
                    btnOK.Text = "OK"
                    Me.Text = "Edit Text"
            End Select
            Select Case InterfaceLanguage
                Case eLanguage.Hebrew_SE
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                Case eLanguage.English
                    Me.RightToLeft = Windows.Forms.RightToLeft.No
            End Select

        End Set
    End Property
   
    Private Sub frmEditShabatAudioRec_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Passing only the first button's name still closes the clip.
        StopPlay(btnPlay1.Name)
    End Sub

    Private Sub txtFileName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName1.TextChanged
        ' Each separator becomes a line break, so the view lists one file per line.
        TextBox1.Text = txtFileName1.Text.Replace(Sep_String, vbCrLf)
    End Sub

    Private Sub txtFileName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName2.TextChanged
        ' Same mirroring as for the first list.
        TextBox2.Text = txtFileName2.Text.Replace(Sep_String, vbCrLf)
    End Sub
End Class
