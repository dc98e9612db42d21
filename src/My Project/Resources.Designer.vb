'------------------------------------------------------------------------------
' The project's images (My.Resources): each a blank placeholder in Resources/.
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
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

        Friend ReadOnly Property RUI() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RUI"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property application_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_cascade() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_cascade"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_edit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_edit1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_edit1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_go"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_down"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_up"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_book_open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_book_open"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calculator() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calculator"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart_bar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart_bar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard_text"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property color_swatch_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("color_swatch_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property control_equalizer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("control_equalizer"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dashboard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dashboard"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property doc_table() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("doc_table"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property doc_text_image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("doc_text_image"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property door_in() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("door_in"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drag() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drag"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drink() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drink"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exclamation() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exclamation"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property find() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("find"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hammer_screwdriver() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hammer_screwdriver"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart_empty() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart_empty"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart_half() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart_half"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property juice() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("juice"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout_split_vertical() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout_split_vertical"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightbulb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightbulb"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightbulb_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightbulb_off"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightning"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_excel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_excel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_save"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_get() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_get"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_picture() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_picture"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_put() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_put"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_swoosh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_swoosh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property palette() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("palette"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pencil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pencil"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("report"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property safe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("safe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property summercocktailsicon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("summercocktailsicon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wand() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wand"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zone_money() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zone_money"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
