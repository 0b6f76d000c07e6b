'------------------------------------------------------------------------------
' Risorse del progetto: ogni immagine è un segnaposto vuoto (Resources\blank.png).
'------------------------------------------------------------------------------
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _123() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_123"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _23piccola() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_23piccola"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _28piccola() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_28piccola"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _65() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_65"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _72() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_72"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _72piccolo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_72piccolo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _81b() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_81b"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _81c() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_81c"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("box_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box_download_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("box_download_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box_upload_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("box_upload_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel_48piccolo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel_48piccolo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property floppy_disk_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("floppy_disk_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property floppy_disk_48piccolo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("floppy_disk_48piccolo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Icon_help"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property onebit_13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("onebit_13"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property onebit_13_r() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("onebit_13_r"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property onebit_33() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("onebit_33"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer_48piccolo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer_48piccolo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_481() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_481"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_48_no() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_48_no"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_add_481() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_add_481"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_delete_481() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_delete_481"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_warning_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_warning_48"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
