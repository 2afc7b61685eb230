Namespace My.Resources

    'Strongly-typed access to the pictures in Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("prayer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Download_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Download_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salaty_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salaty_logo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blue_Back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blue_Back", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ornaments2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ornaments2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Front_of_Sheikh_Zayed_Mosque() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Front_of_Sheikh_Zayed_Mosque", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pause_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pause_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
