Namespace My.Resources

    'The project's images, read from My Project/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZalneVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property pause1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pause1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
