' My.Resources: the images the forms show (blank placeholders, all read from Resources\blank.png).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("HD35AP_S.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _0_10_V_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0_10_V_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _0_1_V_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0_1_V_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _0_50_mV_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0_50_mV_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1LBN() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1LBN", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2_wire_Pt100_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2_wire_Pt100_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3_wire_Pt100_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3_wire_Pt100_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4_wire_Pt100_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_4_wire_Pt100_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _exit1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_exit1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alarmclock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alarmclock", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alarmclock2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alarmclock2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alarmclock_run() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alarmclock_run", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_down_blue2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_down_blue2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_down_blue3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_down_blue3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_left_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_left_blue", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_left_blue1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_left_blue1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_left_right_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_left_right_1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right_blue", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right_blue1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right_blue1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right_green() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right_green", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right_green1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right_green1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_up_blue2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_up_blue2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_up_blue3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_up_blue3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BackgroundImage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BackgroundImage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bell() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bell", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bell_gray1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bell_gray1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blank32_32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blank32_32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_blue_next1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_blue_next1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_blue_view() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_blue_view", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_open1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_open1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cabinet() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cabinet", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cabinet1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cabinet1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cfr21_12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cfr21_12", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check22", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property client_network() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("client_network", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property client_network1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("client_network1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clients() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clients", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clients2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clients2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clientsADD() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clientsADD", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clientsDEL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clientsDEL", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clientsSAVE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clientsSAVE", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock_refresh1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock_refresh1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock_run1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock_run1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_dark_48_document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_dark_48_document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_dark_48_question() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_dark_48_question", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cloud_dark_48_tools() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cloud_dark_48_tools", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property column() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("column", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property component_green1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("component_green1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contract() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contract", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cube_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cube_blue", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cube_green_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cube_green_new", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_48_document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_48_document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_48_question() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_48_question", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_48_tools() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_48_tools", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_disk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_disk", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_gear", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_gear1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_gear1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_new1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_new1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_refresh", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_refresh1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_refresh1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_view() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_view", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_view1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_view1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete21() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete21", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete24", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete25() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete25", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_blue_window() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_blue_window", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_certificate1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_certificate1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_edit1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_edit1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_text1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_text1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_view1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_view1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_zoom_in1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_zoom_in1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dot_chart1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dot_chart1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earth() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("earth", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earth1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("earth1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earth_add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("earth_add", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property earth_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("earth_new", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel_24x24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel_24x24", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit7", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_france1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_france1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_germany() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_germany", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_great_britain1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_great_britain1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_italy1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_italy1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_japan() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_japan", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_spain1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_spain1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flower_yellow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flower_yellow", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ftp_file() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ftp_file", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ftp_settings() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ftp_settings", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ftp_test() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ftp_test", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear_information() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear_information", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gears() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gears", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gears1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gears1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ghost() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ghost", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graph_wrench() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graph_wrench", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graph_wrench_24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graph_wrench_24", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help21() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help21", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HID_terminal() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HID_terminal", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hourglass() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hourglass", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import1_48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import1_48", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import22", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property iot_lora_alliance_logo_svg_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("iot_lora_alliance_logo_svg_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property key1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("key1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property key1_add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("key1_add", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keys() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("keys", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line_chart1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line_chart1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line_chart2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line_chart2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGO_MiriLia_H57() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGO_MiriLia_H57", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGO_MiriLia_in_grigio() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOGO_MiriLia_in_grigio", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_modbus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_modbus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_modbus1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_modbus1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lora_Alliance() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lora_Alliance", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loudspeaker() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loudspeaker", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property m50_p50_mV_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("m50_p50_mV_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mA_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mA_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magic_wand() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magic_wand", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_file() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_file", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_server1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_server1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_setting() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_setting", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_test() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_test", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_write() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_write", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mapping1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mapping1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_beginning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_beginning", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_end() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_end", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_fast_forward1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_fast_forward1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_play", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_play_green1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_play_green1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_play_green2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_play_green2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mobilephone1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mobilephone1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mobilephone12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mobilephone12", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property monitor_brush1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("monitor_brush1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nav_plain_green() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nav_plain_green", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_left22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_left22", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_left3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_left3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_minus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_minus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_minus3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_minus3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_minus4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_minus4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_minus5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_minus5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_minus6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_minus6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_plus2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_plus2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_plus4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_plus4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_plus5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_plus5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_plus7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_plus7", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_right2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_right2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property navigate_right3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navigate_right3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Not_Def2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Not_Def2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nuvola_blu_con_ingranaggio() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nuvola_blu_con_ingranaggio", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nuvola_blu_con_onde() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nuvola_blu_con_onde", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property package_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("package_new", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property palette1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("palette1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property POT_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("POT_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remotecontrol_preferences1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remotecontrol_preferences1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property replace1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replace1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property replace21() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replace21", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_information() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_information", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_new", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_new1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_new1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server_new2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server_new2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shield_red() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shield_red", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property signal_level_0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("signal_level_0", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stopwatch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stopwatch", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TC() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TC", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TC4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TC4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TC_rev11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TC_rev11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_underlined() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_underlined", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_underlined1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_underlined1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_underlined2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_underlined2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user1_information() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user1_information", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VersC_TC3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VersC_TC3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VersC_TC4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VersC_TC4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property view2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("view2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wifi_icon_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wifi_icon_4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_split_hor1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_split_hor1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_split_ver1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_split_ver1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_view() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_view", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property windows1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("windows1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_in() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_in", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_out1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_out1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
