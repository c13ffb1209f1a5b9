' Stand-in for the maker's licence component, which can't be had, written from its caller. It
' knows no valid licence: every check is refused.
Namespace ClientLicence

    Public Class cLicence

        ''' <summary>
        ''' Whether a licence file (*.ttt) in the folder is valid for this computer id. Always False.
        ''' </summary>
        Public Function CheckLicence(ByVal LicenceFolder As String, ByVal ComputerId As String) As Boolean
            Return False
        End Function

    End Class

End Namespace
