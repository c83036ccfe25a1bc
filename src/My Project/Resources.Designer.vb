Namespace My.Resources

    'Accès typé aux ressources du projet (My Project\Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HouseSim.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DeleteIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DeleteIcon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OptionsIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OptionsIcon"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
