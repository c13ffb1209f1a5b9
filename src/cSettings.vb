' Holds the application's user settings and persists them as a text file of fixed-position lines,
' one per field, each written as name~type~value. SaveSettings turns every field into such a line
' through GetStringFromObj and joins the fifty lines with CRLF. LoadSettingFromFile splits the
' file on CR and hands each line to SetValue, which parses the value by its type tag and writes it
' back through a ByRef parameter. The stored name is never read back: a field's place in the file
' is fixed only by its index, so both methods must keep the same order. Point and Size values pass
' through the underscore-separated converters at the end.
Public Partial Class cSettings

    Dim Xnull As String

    Public AudioDeviceIndex As Byte
    Public useless13 As Byte
    Public AutoLanguageSelection As Boolean
    Public Clock As Byte
    Public ErevChagAsErevShabt As Boolean
    Public AddIdDrive As Boolean
    Public InterfaceLanguage As Byte
    Public Is_Hide As Boolean
    Public Is_Jewish As Boolean
    Public Location As Point
    Public LocationFileName As String
    Public ManuelFileName As String
    Public MeSize As Size
    Public WarningCounter As Integer
    Public MuteSounds As Boolean
    Public PlaceName As String
    Public Region As String
    Public sel_Calendar_Type As String
    Public SplitterDistance As Integer
    Public UserAlarmVolume As Byte
    Public PortName As String
    Public WindowState As Byte
    Public SelMusicDir As String
    Public useless11 As Boolean
    Public DefaultShabatAudioFileName As String
    Public SunsetMinutes_1 As Integer
    Public SunsetMinutes_2 As Integer
    Public Round_Rule_Candles As Byte
    Public DefaultShabatAudioDuration As Integer
    Public PlayRabenuTam As Boolean
    Public Round_Rule_RT As Byte
    Public AudioDeviceName As String
    Public PlayOnTime2 As Boolean
    Public CheckWebState As String
    Public RabenuTamMinutes As String
    Public CityName As String
    Public ClientName As String
    Public ContactName As String
    Public MailAddress As String
    Public PhoneNum As String
    Public Comments As String
    Public useless17 As String
    Public useless18 As String
    Public useless12 As String
    Public AlarmYishuv As String
    Public Mic_ON_OFF As Boolean
    Public Mic_Volume As Single
    Public Request_Sended As Boolean
    Public MicrophoneIndex As Byte
    Public InternetConnection As Boolean


    ''' <summary>
    ''' Fills the fields from the file, matching each line to a field purely by its index. When the
    ''' file is missing, or an error escapes the inner blocks, Reset is called instead; a file that
    ''' ends early leaves the later fields at their current values.
    ''' </summary>
    Public Sub LoadSettingFromFile(ByVal FileName As String)
        Try
            Dim FileState As Boolean = FileExist(FileName)
            If FileState Then
                Dim RawText As String = OpenUnicodeTextFile(FileName)
                ' Splitting on CR alone leaves the LF of each CRLF at the start of the next
                ' element; that LF falls into the name part, which SetValue ignores.
                Dim SetArray() As String = RawText.Split(Chr(13))
                SetValue(SetArray(0), AudioDeviceIndex)
                SetValue(SetArray(1), useless13)
                SetValue(SetArray(2), AutoLanguageSelection)
                SetValue(SetArray(3), Clock)
                SetValue(SetArray(4), ErevChagAsErevShabt)
                SetValue(SetArray(5), AddIdDrive)
                SetValue(SetArray(6), InterfaceLanguage)
                SetValue(SetArray(7), Is_Hide)
                SetValue(SetArray(8), Is_Jewish)
                SetValue(SetArray(9), Location)
                SetValue(SetArray(10), LocationFileName)
                SetValue(SetArray(11), ManuelFileName)
                SetValue(SetArray(12), MeSize)
                ' A failure at index 13 is skipped on its own, so the fields after it still load.
                Try
                    SetValue(SetArray(13), WarningCounter)
                Catch ex As Exception
                End Try
                SetValue(SetArray(14), MuteSounds)
                SetValue(SetArray(15), PlaceName)
                SetValue(SetArray(16), Region)
                SetValue(SetArray(17), sel_Calendar_Type)
                SetValue(SetArray(18), SplitterDistance)
                ' Reading past the end of a shorter array throws here and silently stops loading
                ' the rest of this block, as does a value that cannot be converted back into its
                ' field's type when SetValue returns.
                Try
                    SetValue(SetArray(19), UserAlarmVolume)
                    SetValue(SetArray(20), PortName)
                    SetValue(SetArray(21), WindowState)
                    SetValue(SetArray(22), SelMusicDir)
                    SetValue(SetArray(23), useless11)
                    SetValue(SetArray(24), DefaultShabatAudioFileName)
                    SetValue(SetArray(25), SunsetMinutes_1)
                    SetValue(SetArray(26), SunsetMinutes_2)
                    SetValue(SetArray(27), Round_Rule_Candles)
                    SetValue(SetArray(28), DefaultShabatAudioDuration)
                    SetValue(SetArray(29), PlayRabenuTam)
                    SetValue(SetArray(30), Round_Rule_RT)
                    SetValue(SetArray(31), AudioDeviceName)
                    SetValue(SetArray(32), PlayOnTime2)
                    SetValue(SetArray(33), CheckWebState)
                    SetValue(SetArray(34), RabenuTamMinutes)
                    ' Val returns 0 for an empty, zero or non-numeric text, so any such value
                    ' becomes the 72 default, e.g. "" or "abc" gives "72", while "90" is kept.
                    If Val(RabenuTamMinutes) = 0 Then RabenuTamMinutes = "72"
                    SetValue(SetArray(35), CityName)
                    SetValue(SetArray(36), ClientName)
                    SetValue(SetArray(37), ContactName)
                    SetValue(SetArray(38), MailAddress)
                    SetValue(SetArray(39), PhoneNum)
                    ' Indices 40 to 49 have their own block, so a file that ends early still keeps
                    ' everything loaded up to index 39.
                    Try
                        SetValue(SetArray(40), Comments)
                        SetValue(SetArray(41), useless17)
                        SetValue(SetArray(42), useless18)
                        SetValue(SetArray(43), useless12)
                        SetValue(SetArray(44), AlarmYishuv)

                        SetValue(SetArray(45), Mic_ON_OFF)
                        SetValue(SetArray(46), Mic_Volume)
                        SetValue(SetArray(47), Request_Sended)
                        SetValue(SetArray(48), MicrophoneIndex)
                        SetValue(SetArray(49), InternetConnection)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            Else
                Reset()
            End If
        Catch ex As Exception
            Reset()
        End Try
    End Sub
    ''' <summary>
    ''' Builds fifty lines (StrArray(49) holds indices 0 to 49) in the same index order
    ''' LoadSettingFromFile reads them, so a new field needs the same index in both methods and a
    ''' larger array here. The label strings are for readability only, and some differ from the
    ''' field name, e.g. WarningCounter is saved as WWWC.
    ''' </summary>
    Public Sub SaveSettings(ByVal FileName As String)
        Dim Str As String = ""
        Dim StrArray(49) As String

        StrArray(0) = GetStringFromObj(AudioDeviceIndex, "AlarmDeviceIndex")
        StrArray(1) = GetStringFromObj(useless13, "useless13")
        StrArray(2) = GetStringFromObj(AutoLanguageSelection, "AutoLanguageSelection")
        StrArray(3) = GetStringFromObj(Clock, "Clock")
        StrArray(4) = GetStringFromObj(ErevChagAsErevShabt, "ErevChagAsErevShabt")
        StrArray(5) = GetStringFromObj(AddIdDrive, "AddIdDrive")
        StrArray(6) = GetStringFromObj(InterfaceLanguage, "InterfaceLanguage")
        StrArray(7) = GetStringFromObj(Is_Hide, "Is_Hide")
        StrArray(8) = GetStringFromObj(Is_Jewish, "Is_Jewish")
        StrArray(9) = GetStringFromObj(Location, "Location")
        StrArray(10) = GetStringFromObj(LocationFileName, "LocationFileName")
        StrArray(11) = GetStringFromObj(ManuelFileName, "ManuelAlarmFileName")
        StrArray(12) = GetStringFromObj(MeSize, "MeSize")
        StrArray(13) = GetStringFromObj(WarningCounter, "WWWC")
        StrArray(14) = GetStringFromObj(MuteSounds, "MuteSounds")
        StrArray(15) = GetStringFromObj(PlaceName, "PlaceName")
        StrArray(16) = GetStringFromObj(Region, "Region")
        StrArray(17) = GetStringFromObj(sel_Calendar_Type, "sel_Calendar_Type")
        StrArray(18) = GetStringFromObj(SplitterDistance, "SplitterDistance")
        StrArray(19) = GetStringFromObj(UserAlarmVolume, "UserAlarmVolume")
        StrArray(20) = GetStringFromObj(PortName, "PortName")
        StrArray(21) = GetStringFromObj(WindowState, "WindowState")
        StrArray(22) = GetStringFromObj(SelMusicDir, "SelMusicDir")
        StrArray(23) = GetStringFromObj(useless11, "useless11")
        StrArray(24) = GetStringFromObj(DefaultShabatAudioFileName, "DefaultShabatAudioFileName")
        StrArray(25) = GetStringFromObj(SunsetMinutes_1, "SunsetMinutes_1")
        StrArray(26) = GetStringFromObj(SunsetMinutes_2, "SunsetMinutes_2")
        StrArray(27) = GetStringFromObj(Round_Rule_Candles, "Round_Rule")
        StrArray(28) = GetStringFromObj(DefaultShabatAudioDuration, "DefaultShabatAudioDuration")
        StrArray(29) = GetStringFromObj(PlayRabenuTam, "PlayRabenuTam")
        StrArray(30) = GetStringFromObj(Round_Rule_RT, "Round_Rule_RT")
        StrArray(31) = GetStringFromObj(AudioDeviceName, "AudioDeviceName")
        StrArray(32) = GetStringFromObj(PlayOnTime2, "PlayOnTime2")
        StrArray(33) = GetStringFromObj(CheckWebState, "CheckWebState")
        StrArray(34) = GetStringFromObj(RabenuTamMinutes, "RabenuTamMinutes")
        StrArray(35) = GetStringFromObj(CityName, "CityName")
        StrArray(36) = GetStringFromObj(ClientName, "ClientName")
        StrArray(37) = GetStringFromObj(ContactName, "ContactName")
        StrArray(38) = GetStringFromObj(MailAddress, "MailAddress")
        StrArray(39) = GetStringFromObj(PhoneNum, "PhoneNum")

        StrArray(40) = GetStringFromObj(Comments, "Comments")
        StrArray(41) = GetStringFromObj(useless17, "useless17")
        StrArray(42) = GetStringFromObj(useless18, "useless18")
        StrArray(43) = GetStringFromObj(useless12, "useless12")
        StrArray(44) = GetStringFromObj(AlarmYishuv, "AlarmYishuv")

        StrArray(45) = GetStringFromObj(Mic_ON_OFF, "Mic_ON_OFF")
        StrArray(46) = GetStringFromObj(Mic_Volume, "Mic_Volume")
        StrArray(47) = GetStringFromObj(Request_Sended, "Request_Sended")
        StrArray(48) = GetStringFromObj(MicrophoneIndex, "MicrophoneIndex")
        StrArray(49) = GetStringFromObj(InternetConnection, "InternetConnection")

        ' Puts CRLF between lines and none after the last, e.g. items a, b, c become a CRLF b CRLF
        ' c.
        For i As Int16 = 0 To StrArray.Length - 1
            If i > 0 Then Str &= Chr(13) & Chr(10)
            Str &= StrArray(i)
        Next
        SaveUnicodeTextFile(FileName, Str)
    End Sub

    ''' <summary>
    ''' Formats one field as name~type~value, choosing the type tag by the boxed value's runtime
    ''' type. A type not in the list gives an empty tag and value, e.g. "X~~", which SetValue then
    ''' leaves without effect.
    ''' </summary>
    Private Function GetStringFromObj(ByVal obj As Object, ByVal objName As String) As String
        Dim Str As String = ""
        Dim Cmd As String = ""
        If obj.GetType Is GetType(Boolean) Then
            Str = obj.ToString
            Cmd = "Boolean"
        End If
        If obj.GetType Is GetType(Single) Then
            Str = obj.ToString
            Cmd = "Single"
        End If
        If obj.GetType Is GetType(Integer) Then
            Str = obj.ToString
            Cmd = "Integer"
        End If
        ' A String's line breaks are written as LF alone, so that its CRs don't split the line.
        If obj.GetType Is GetType(String) Then
            Str = obj.ToString.Replace(vbCr, "")
            Cmd = "String"
        End If
        If obj.GetType Is GetType(Byte) Then
            Str = obj.ToString
            Cmd = "Byte"
        End If
        If obj.GetType Is GetType(Point) Then
            Str = ConvertPointToString(obj)
            Cmd = "Point"
        End If
        If obj.GetType Is GetType(Size) Then
            Str = ConvertSizeToString(obj)
            Cmd = "Size"
        End If
        Return (objName & "~" & Cmd & "~" & Str)
    End Function

    ''' <summary>
    ''' Parses one saved line and assigns the result to obj. Because callers pass typed fields to
    ''' this Object parameter, the value is converted back into the field's type when the call
    ''' returns; that conversion happens at the call site, outside this Try. Errors inside are
    ''' swallowed, and a tag matching no case leaves obj as it was.
    ''' </summary>
    Private Sub SetValue(ByVal str As String, ByRef obj As Object)
        Try
            ' The value is all that follows the second "~", so a String may hold "~" too. Its line
            ' breaks, saved as LF alone, are read back as CRLF.
            Dim Strs() As String = str.Split(New Char() {"~"c}, 3)
            ' A line with no "~" has no Strs(1); the resulting exception is caught below and the
            ' field keeps its value.
            Select Case Strs(1)
                Case "Boolean"
                    obj = CBool(Strs(2))
                Case "Integer"
                    obj = CInt(Strs(2))
                Case "Single"
                    obj = CSng(Strs(2))
                Case "String"
                    obj = Strs(2).Replace(vbLf, vbCrLf)
                Case "Byte"
                    obj = CByte(Strs(2))
                Case "Point"
                    obj = ConvertStringToPoint(Strs(2))
                Case "Size"
                    obj = ConvertStringToSize(Strs(2))
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the X_n_Y_m form: "X_10_Y_20" splits into X, 10, Y, 20, so elements 1 and 3 are the
    ''' coordinates. Negative values such as "X_-5_Y_3" still split correctly, since "-" is not a
    ''' separator.
    ''' </summary>
    Public Function ConvertStringToPoint(ByVal str As String) As Point
        Dim Strs() As String = str.Split("_")
        Return New Point(CInt(Strs(1)), CInt(Strs(3)))
    End Function
    Public Function ConvertPointToString(ByVal p As Point) As String
        Return ("X_" & p.X.ToString & "_Y_" & p.Y.ToString)
    End Function
    ''' <summary>
    ''' Same layout as the Point form with W and H labels: "W_800_H_600" gives a Size of 800 by 600.
    ''' </summary>
    Public Function ConvertStringToSize(ByVal str As String) As Size
        Dim Strs() As String = str.Split("_")
        Return New Size(CInt(Strs(1)), CInt(Strs(3)))
    End Function
    Public Function ConvertSizeToString(ByVal s As Size) As String
        Return ("W_" & s.Width.ToString & "_H_" & s.Height.ToString)
    End Function
End Class
