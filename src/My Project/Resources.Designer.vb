Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's images; every one is a blank placeholder (Resources\blank.png).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Ixtazo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Contact() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Contact"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Database() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Database"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ExitIcon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ExitIcon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Export() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Export"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FullScreen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FullScreen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Legend() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Legend"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property List() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("List"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Loading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Loading"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewVersion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewVersion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Register() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Register"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Registered() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Registered"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Share() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Share"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SortMaybe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SortMaybe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SortNo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SortNo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SortYes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SortYes"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Submit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Submit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Update() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Update"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Website() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Website"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Window() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Window"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZoomIn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZoomIn"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZoomOut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZoomOut"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a24_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a24_copy"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property a6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("a6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property details_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("details_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gif_loader() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gif_loader"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_small_transp_white_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_small_transp_white_bg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rename_22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rename_22"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
