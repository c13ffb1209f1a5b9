Imports CSS

''' <summary>
''' Lists the places of GeneralData\Locations.txt. The chosen place becomes pSettings.PlaceName and
''' Region, and frmMain.conLocation.
''' </summary>
Public Class FrmLocationsList

    ''' <summary>
    ''' Reads the file again on each call, so the form's list and GetPlace always see its current
    ''' contents; every column comes back as a String.
    ''' </summary>
    Friend Shared Function LoadPlaces() As DataTable
        Return ImportSimpleDataTable(MainPath & "GeneralData\Locations.txt")
    End Function

    ''' <summary>
    ''' The place of that name, or the first place when there is none; it becomes the saved place.
    ''' </summary>
    Friend Shared Function GetPlace(ByVal PlaceName As String) As PlaceProperties
        Dim DT As DataTable = LoadPlaces()
        ' Starts from the first row, so the file needs at least one place; with only a header
        ' line, Rows(0) throws.
        Dim dr As DataRow = DT.Rows(0)
        For Each r As DataRow In DT.Rows
            ' The first row with that name wins, so a duplicated name always gives its first row.
            If r("PlaceName") = PlaceName Then dr = r : Exit For
        Next
        ' The settings are overwritten even when the name was not found: on a first run PlaceName
        ' is "", so GetPlace("") picks the first row and saves that row's name and region.
        pSettings.PlaceName = dr("PlaceName")
        pSettings.Region = dr("Region")
        Dim TP As PlaceProperties
        With TP
            ' Val reads a leading number with "." as the decimal point and gives 0 for text that
            ' does not start with one, so "31.78" gives 31.78 and "x" gives 0.
            .Latitude = Val(dr("Latitude"))
            .Longitude = Val(dr("Longitude"))
            .nTimeZone = Val(dr("TimeZone"))
            .iHeight = Val(dr("Height"))
            .IsIsrael = CBool(dr("IsIsrael"))
            .TimeZoneId = dr("TimeZoneId")
        End With
        Return TP
    End Function

    Private Sub FrmLocationsList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstPlaces.DataSource = LoadPlaces()
        lstPlaces.DisplayMember = "PlaceName"
        ' When the saved name is not in the list, FindStringExact gives -1, which leaves nothing
        ' selected.
        lstPlaces.SelectedIndex = lstPlaces.FindStringExact(pSettings.PlaceName)
        Select Case pSettings.InterfaceLanguage
            Case eLanguage.Hebrew_SE
                Me.Text = "בחירת מקום"
                btnOK.Text = "אשר"
                Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            Case eLanguage.English
                Me.Text = "Choose Place"
                btnOK.Text = "OK"
                Me.RightToLeft = Windows.Forms.RightToLeft.No
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lstPlaces.DoubleClick
        ' The chosen item's display text is its PlaceName, which GetPlace looks up again; with
        ' nothing selected the current location stays unchanged.
        If lstPlaces.SelectedIndex >= 0 Then frmMain.conLocation = GetPlace(lstPlaces.Text)
        Me.Close()
    End Sub

End Class
