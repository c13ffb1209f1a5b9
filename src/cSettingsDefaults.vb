Public Partial Class cSettings

    ''' <summary>
    ''' A new object starts from the first-run values, so a settings file that stops early leaves
    ''' no field unset.
    ''' </summary>
    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' First-run values. Every String gets a value, since SaveSettings cannot write Nothing.
    ''' </summary>
    Public Sub Reset()
        AudioDeviceIndex = 0
        useless13 = 0
        AutoLanguageSelection = False
        Clock = cClock.Auto
        ErevChagAsErevShabt = True
        AddIdDrive = False
        InterfaceLanguage = eLanguage.Hebrew_SE
        Is_Hide = False
        Is_Jewish = True
        Location = New Point(0, 0)
        LocationFileName = "Locations.txt"
        ManuelFileName = ""
        MeSize = New Size(0, 0)
        WarningCounter = 0
        MuteSounds = False
        PlaceName = ""
        Region = ""
        sel_Calendar_Type = ""
        SplitterDistance = 0
        UserAlarmVolume = 100
        PortName = ""
        WindowState = 0
        SelMusicDir = ""
        useless11 = False
        DefaultShabatAudioFileName = "bell1.mp3"
        SunsetMinutes_1 = 60
        SunsetMinutes_2 = 30
        Round_Rule_Candles = Round_Previous
        DefaultShabatAudioDuration = 5
        PlayRabenuTam = False
        Round_Rule_RT = Round_Previous
        AudioDeviceName = ""
        PlayOnTime2 = False
        CheckWebState = ""
        RabenuTamMinutes = "72"
        CityName = ""
        ClientName = ""
        ContactName = ""
        MailAddress = ""
        PhoneNum = ""
        Comments = ""
        useless17 = ""
        useless18 = ""
        useless12 = ""
        AlarmYishuv = ""
        Mic_ON_OFF = False
        Mic_Volume = 1
        Request_Sended = False
        MicrophoneIndex = 0
        InternetConnection = False
    End Sub

End Class
