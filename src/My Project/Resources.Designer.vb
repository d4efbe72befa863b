Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Arreter_SZ_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arreter_SZ_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fermer_SZ_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fermer_SZ_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frame() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("frame"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property longhorn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("longhorn"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Redem_SZ_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Redem_SZ_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Veille_SZ_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Veille_SZ_icon"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
