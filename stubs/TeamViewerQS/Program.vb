' Stand-in for the remote-support program TeamViewerQS_he.exe, which can't be had. The options
' dialog starts it; it opens no remote session and only says so.
Module Program

    Sub Main()
        Console.WriteLine("TeamViewerQS_he stand-in: started")
        MsgBox("Remote support stand-in: no remote session can be opened on this machine.", MsgBoxStyle.Information, "TeamViewerQS_he")
    End Sub

End Module
