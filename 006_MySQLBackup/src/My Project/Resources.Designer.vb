Option Strict On
Option Explicit On

Namespace My.Resources

    'The project's resources, read by name from Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MySQLBackup.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property data_disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_disk", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_gear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_gear", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_out", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_text", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help2", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_down", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_down2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_down2", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_up", Culture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_up2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_up2", Culture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
