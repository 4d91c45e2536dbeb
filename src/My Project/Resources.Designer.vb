Namespace My.Resources

    ''' <summary>
    ''' The menu pictures and the window icon, read from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Virtual_Instrument.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Instrument_small() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Instrument_small", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SaveToolStripMenuItem1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SaveToolStripMenuItem1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpenTool_ico() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpenTool_ico", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpenToolStripMenuItem1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpenToolStripMenuItem1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exiting() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exiting", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property card_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("card_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_first() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_first", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_out", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property next_set_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("next_set_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_neu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_neu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property db_cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("db_cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Book_ico() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Book_ico", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grid", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property summary() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("summary", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property options() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("options", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
