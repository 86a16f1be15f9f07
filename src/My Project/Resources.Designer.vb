Namespace My.Resources

    'The images of the menus, read from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EASY_PAGES_DOWNLOADER.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Weapons1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Weapons1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CRDFLE06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CRDFLE06"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AltInBox3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AltInBox3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BOOK06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BOOK06"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W95MBX03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W95MBX03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HELP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HELP"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
