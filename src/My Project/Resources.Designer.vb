Namespace My.Resources
    ' Written from Resources.resx: the program's icons and pictures (blank placeholders).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property icon() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("icon"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon2() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("icon2"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property logo_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_new"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
