Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized images.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GenerarCSR.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Salir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Salir"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
