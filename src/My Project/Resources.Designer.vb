Namespace My.Resources

    'My.Resources: reads Resources.resx, embedded as Paint_3.Resources.resources.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Paint_3.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Paint_pen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paint_pen"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
