Namespace My.Resources

    'Strongly typed access to the images in Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Online_TV.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property geri() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("geri"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ileri() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ileri"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
