Namespace My.Resources

    ''' <summary>
    ''' A strongly-typed resource class, for looking up localized strings, etc.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Smart_Audio_Per_Shabat_2015.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Pause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pause", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property נגן() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("נגן", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Z_Pause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Z_Pause", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Z_Play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Z_Play", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Z_Atzmaut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Z_Atzmaut", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Teamviewer_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Teamviewer_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property צג() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("צג", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_document() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_document", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expPng() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("expPng", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Globe_Png1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Globe_Png1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The starting table of AudioPerShabat.txt, one row for each name CheckAudioPerShabat can look up.
        ''' </summary>
        Friend ReadOnly Property Shabatot_Names_List() As String
            Get
                Return ResourceManager.GetString("Shabatot_Names_List", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
