' Stand-in for the maker's mail web service (Dordeza.WS), which can't be reached from here,
' written from its caller. Each letter is appended to Outbox.txt in the program folder instead of
' being sent.
Namespace Dordeza

    Public Class WS

        ''' <summary>
        ''' True once the letter is written to the outbox.
        ''' </summary>
        Public Function SendContactUsMail(ByVal FromAddress As String, ByVal ToAddress As String, ByVal Subject As String, ByVal Body As String) As Boolean
            Dim Letter As String = String.Format("Date: {0:u}{5}From: {1}{5}To: {2}{5}Subject: {3}{5}{5}{4}{5}-----{5}", Date.Now, FromAddress, ToAddress, Subject, Body, vbCrLf)
            IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox.txt"), Letter)
            Return True
        End Function

    End Class

End Namespace
