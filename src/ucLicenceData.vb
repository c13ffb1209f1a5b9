''' <summary>
''' Shows the id of this computer, which a licence is issued for.
''' </summary>
Public Class ucLicenceData

    Public WriteOnly Property prInterfaceLanguage As Byte
        Set(ByVal value As Byte)
            Select Case value
                Case eLanguage.Hebrew_SE
                    lblComputerId.Text = "מזהה המחשב"
                Case eLanguage.English
                    lblComputerId.Text = "Computer ID"
            End Select
        End Set
    End Property

    Public Sub SetData(ByVal ProcessorDiskDriveId As String)
        txtComputerId.Text = ProcessorDiskDriveId
    End Sub

End Class
