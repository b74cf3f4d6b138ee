Namespace My.Resources

    'The images of My/Resources.resx, as the form and TabRules ask for them.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("EasyBCD.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property application_view_gallery() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_view_gallery"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_open"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog_delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
