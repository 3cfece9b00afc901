Namespace My.Resources

    ' The program's images (blank placeholders), read from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Tuning.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ConnectSmall() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ConnectSmall", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DisconnectSmall() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DisconnectSmall", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MessageON() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MessageON", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MessageOFF() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MessageOFF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SoundSmall() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SoundSmall", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sound_mute() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sound_mute", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sound() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sound", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Start() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Start", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightning_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightning_go", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TX_RX1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TX_RX1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TX_RX1_ERROR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TX_RX1_ERROR", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RX2_TX() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RX2_TX", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RX2_TX_ERROR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RX2_TX_ERROR", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RX2_TX_RX1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RX2_TX_RX1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RX2_TX_RX1_ERROR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RX2_TX_RX1_ERROR", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UNAVAILABLE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UNAVAILABLE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
