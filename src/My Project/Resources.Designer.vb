Namespace My.Resources

    ''' <summary>
    ''' The menu and button images. Each is a blank placeholder, Resources/blank.png.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Switchex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("accept"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property allakhazam() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("allakhazam"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_get() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_get"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calterexsoftware() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calterexsoftware"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_table() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_table"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drive"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drive_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drive_go"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property favicon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("favicon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property favicon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("favicon1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gotwarcraft() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gotwarcraft"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magnifier() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magnifier"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_save"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_text"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_world() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_world"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pencil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pencil"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sourceforge() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sourceforge"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tab_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tab_go"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table_delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table_save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table_save"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thottbot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("thottbot"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property top_site_list() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("top_site_list"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property world() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("world"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wowwiki() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wowwiki"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
