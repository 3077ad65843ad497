Namespace My.Resources

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Evdelor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property copypass() As Icon
            Get
                Return CType(ResourceManager.GetObject("copypass"), Icon)
            End Get
        End Property

        Friend ReadOnly Property adduser() As Icon
            Get
                Return CType(ResourceManager.GetObject("adduser"), Icon)
            End Get
        End Property

        Friend ReadOnly Property saveuser() As Icon
            Get
                Return CType(ResourceManager.GetObject("saveuser"), Icon)
            End Get
        End Property

        Friend ReadOnly Property web() As Icon
            Get
                Return CType(ResourceManager.GetObject("web"), Icon)
            End Get
        End Property

        Friend ReadOnly Property hide() As Icon
            Get
                Return CType(ResourceManager.GetObject("hide"), Icon)
            End Get
        End Property

        Friend ReadOnly Property XXX() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("XXX"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orangefolder() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("orangefolder"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menupass() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("menupass"), Bitmap)
            End Get
        End Property
    End Module
End Namespace
