Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DrameVia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ResimYok() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ResimYok", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ac16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ac16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chartsshowlegend_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chartsshowlegend_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chartsshowlegend_16x161() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chartsshowlegend_16x161", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_16x161() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_16x161", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_32x321() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_32x321", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gorusme16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gorusme16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property liste24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("liste24", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nesting16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nesting16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property parcasac() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("parcasac", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_32x32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_32x32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_32x32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property talep32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("talep32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property teklif16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("teklif16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property treeview_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("treeview_16x16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
