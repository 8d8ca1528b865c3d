Namespace My.Resources

    ''' <summary>The terminal's images (blank placeholders), by the names the forms use.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HID_CP2110_Terminal.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property arrow_down_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_down_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property replace2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replace2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property view() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("view"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue_window() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue_window"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_window() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_window"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_exchange() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_exchange"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property export1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("export1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property replace() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replace"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property door2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("door2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
