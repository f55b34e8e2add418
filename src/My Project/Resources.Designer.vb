Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, looked up by name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WallpaperChanger.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BAR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BAR"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property update() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("update"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dialog_warning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dialog_warning"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property block() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("block"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
