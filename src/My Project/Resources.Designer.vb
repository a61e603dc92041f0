Namespace My.Resources

    '''<summary>Recurso fuertemente tipado para buscar cadenas e imágenes.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Impresoras.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Print_50() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print_50"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
