Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Btn_Store = New System.Windows.Forms.Button()
        Me.Btn1_Settings4 = New System.Windows.Forms.Button()
        Me.Btn1_Settings3 = New System.Windows.Forms.Button()
        Me.Btn1_Settings2 = New System.Windows.Forms.Button()
        Me.Btn1_Settings1 = New System.Windows.Forms.Button()
        Me.Btn_Default = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Chk_ReverseX = New System.Windows.Forms.CheckBox()
        Me.Chk_XStartsAtZero = New System.Windows.Forms.CheckBox()
        Me.Chk_ReverseY = New System.Windows.Forms.CheckBox()
        Me.Chk_StartsAtZero = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_AxisLineSize = New System.Windows.Forms.TextBox()
        Me.CBx_AxisEnds = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineStyle = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineColor = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_YMinorTics = New System.Windows.Forms.TextBox()
        Me.Txt_YMajorTics = New System.Windows.Forms.TextBox()
        Me.Txt_XMajorTics = New System.Windows.Forms.TextBox()
        Me.Txt_XMinorTics = New System.Windows.Forms.TextBox()
        Me.Chk_XMinorTics = New System.Windows.Forms.CheckBox()
        Me.Chk_YMinortics = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CBx_LegendColor = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CBx_BackColor = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CBx_Background = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_YGridInterval = New System.Windows.Forms.TextBox()
        Me.Txt_XGridInterval = New System.Windows.Forms.TextBox()
        Me.Txt_YGridLineWidth = New System.Windows.Forms.TextBox()
        Me.Txt_XGridLineWidth = New System.Windows.Forms.TextBox()
        Me.CBx_YGridColor = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridCOlor = New System.Windows.Forms.ComboBox()
        Me.CBx_YGridStyle = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridStyle = New System.Windows.Forms.ComboBox()
        Me.Chk_YGridOn = New System.Windows.Forms.CheckBox()
        Me.Chk_XGridOn = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CBx_NumberFontSize = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBx_YNumberFormat = New System.Windows.Forms.ComboBox()
        Me.CBx_XNumberFormat = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisFont = New System.Windows.Forms.ComboBox()
        Me.CBx_YLabelOrient = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisColor = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisSize = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisStyle = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CBx_LineColor = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_YAxis = New System.Windows.Forms.TextBox()
        Me.Txt_XAxis = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Btn_Store2 = New System.Windows.Forms.Button()
        Me.Btn_Settings4_2 = New System.Windows.Forms.Button()
        Me.Btn_Settings3_2 = New System.Windows.Forms.Button()
        Me.Btn_Settings2_2 = New System.Windows.Forms.Button()
        Me.Btn_Settings1_2 = New System.Windows.Forms.Button()
        Me.Btn_default2 = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Chk_ReverseX2 = New System.Windows.Forms.CheckBox()
        Me.Chk_XStartsAtZero2 = New System.Windows.Forms.CheckBox()
        Me.Chk_ReverseY2 = New System.Windows.Forms.CheckBox()
        Me.Chk_YStartsAtZero2 = New System.Windows.Forms.CheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Txt_AxisLineSize2 = New System.Windows.Forms.TextBox()
        Me.Cbx_AxisEnds2 = New System.Windows.Forms.ComboBox()
        Me.Cbx_AxisLineStyle2 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineColor2 = New System.Windows.Forms.ComboBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Txt_YMinorTics2 = New System.Windows.Forms.TextBox()
        Me.Txt_YMajorTics2 = New System.Windows.Forms.TextBox()
        Me.Txt_XMajorTics2 = New System.Windows.Forms.TextBox()
        Me.Txt_XMinorTics2 = New System.Windows.Forms.TextBox()
        Me.Chk_XMinorTics2 = New System.Windows.Forms.CheckBox()
        Me.Chk_YMinorTics2 = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CBx_LegendColor2 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.CBx_BackColor2 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CBx_Background2 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Txt_YGridInterval2 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridInterval2 = New System.Windows.Forms.TextBox()
        Me.Txt_YGridLineWidth2 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridLineWidth2 = New System.Windows.Forms.TextBox()
        Me.CBx_YGridColor2 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridColor2 = New System.Windows.Forms.ComboBox()
        Me.CBx_YGridStyle2 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridStyle2 = New System.Windows.Forms.ComboBox()
        Me.Chk_YgridOn2 = New System.Windows.Forms.CheckBox()
        Me.Chk_XgridOn2 = New System.Windows.Forms.CheckBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.CBx_NumberFontSize2 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CBx_YNumberFormat2 = New System.Windows.Forms.ComboBox()
        Me.CBx_XNumberFormat2 = New System.Windows.Forms.ComboBox()
        Me.Cbx_AxisFont2 = New System.Windows.Forms.ComboBox()
        Me.CBx_YLabelOrient2 = New System.Windows.Forms.ComboBox()
        Me.Cbx_AxisColor2 = New System.Windows.Forms.ComboBox()
        Me.Cbx_AxisSize2 = New System.Windows.Forms.ComboBox()
        Me.Cbx_AxisStyle2 = New System.Windows.Forms.ComboBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Cbx_LineColor2 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Txt_YAxis2 = New System.Windows.Forms.TextBox()
        Me.Txt_XAxis2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Btn_Store3 = New System.Windows.Forms.Button()
        Me.Btn_Settings4_3 = New System.Windows.Forms.Button()
        Me.Btn_Settings3_3 = New System.Windows.Forms.Button()
        Me.Btn_Settings2_3 = New System.Windows.Forms.Button()
        Me.Btn_Settings1_3 = New System.Windows.Forms.Button()
        Me.Btn_Default3 = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Chk_ReverseX3 = New System.Windows.Forms.CheckBox()
        Me.Chk_XStartsAtZero3 = New System.Windows.Forms.CheckBox()
        Me.Chk_ReverseY3 = New System.Windows.Forms.CheckBox()
        Me.Chk_YStartsAtZero3 = New System.Windows.Forms.CheckBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Txt_AxisLineSize3 = New System.Windows.Forms.TextBox()
        Me.CBx_AxisEnds3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineStyle3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineColor3 = New System.Windows.Forms.ComboBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Txt_YMinorTics3 = New System.Windows.Forms.TextBox()
        Me.Txt_YMajorTics3 = New System.Windows.Forms.TextBox()
        Me.Txt_XMajorTics3 = New System.Windows.Forms.TextBox()
        Me.Txt_XMinorTics3 = New System.Windows.Forms.TextBox()
        Me.Chk_XMinorTics3 = New System.Windows.Forms.CheckBox()
        Me.Chk_YMinroTics3 = New System.Windows.Forms.CheckBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.CBx_LegendColor3 = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.CBx_BackColor3 = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.CBx_Background3 = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Txt_YGridInterval3 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridInterval3 = New System.Windows.Forms.TextBox()
        Me.Txt_YGridLineWidth3 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridLineWidth3 = New System.Windows.Forms.TextBox()
        Me.CBx_YGridColor3 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridCOlor3 = New System.Windows.Forms.ComboBox()
        Me.CBx_YGridStyle3 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridStyle3 = New System.Windows.Forms.ComboBox()
        Me.Chk_YGridOn3 = New System.Windows.Forms.CheckBox()
        Me.Chk_XGridOn3 = New System.Windows.Forms.CheckBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CBx_NumberFontSize23 = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CBx_YNumberFormat3 = New System.Windows.Forms.ComboBox()
        Me.CBx_XNumberFormat3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisFont3 = New System.Windows.Forms.ComboBox()
        Me.CBx_YLabelOrient3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisColor3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisSize3 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisStyle3 = New System.Windows.Forms.ComboBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.CBx_LineColor3 = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Txt_YAxis3 = New System.Windows.Forms.TextBox()
        Me.Txt_XAxis3 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Btn_Store4 = New System.Windows.Forms.Button()
        Me.Btn_Settings4_4 = New System.Windows.Forms.Button()
        Me.Btn_Settings3_4 = New System.Windows.Forms.Button()
        Me.Btn_Settings2_4 = New System.Windows.Forms.Button()
        Me.Btn_Settings1_4 = New System.Windows.Forms.Button()
        Me.Btn_Default4 = New System.Windows.Forms.Button()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Chk_ReverseX4 = New System.Windows.Forms.CheckBox()
        Me.Chk_XStartsAtZero4 = New System.Windows.Forms.CheckBox()
        Me.Chk_ReverseY4 = New System.Windows.Forms.CheckBox()
        Me.Chk_YStartsAtZero4 = New System.Windows.Forms.CheckBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Txt_AxisLineSize4 = New System.Windows.Forms.TextBox()
        Me.CBx_AxisEnds4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineStyle4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineColor4 = New System.Windows.Forms.ComboBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Txt_YMinorTics4 = New System.Windows.Forms.TextBox()
        Me.Txt_YMajorTics4 = New System.Windows.Forms.TextBox()
        Me.Txt_XMajorTics4 = New System.Windows.Forms.TextBox()
        Me.Txt_XMinorTics4 = New System.Windows.Forms.TextBox()
        Me.Chk_XMinorTics4 = New System.Windows.Forms.CheckBox()
        Me.Chk_YMinorTics4 = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.CBx_LegendColor4 = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.CBx_BackColor4 = New System.Windows.Forms.ComboBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.CBx_Background4 = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Txt_YGridInterval4 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridInterval4 = New System.Windows.Forms.TextBox()
        Me.Txt_YGridLineWidth4 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridLineWidth4 = New System.Windows.Forms.TextBox()
        Me.CBx_YGridColor4 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridCOlor4 = New System.Windows.Forms.ComboBox()
        Me.CBx_YGridStyle4 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridStyle4 = New System.Windows.Forms.ComboBox()
        Me.Chk_YGridOn4 = New System.Windows.Forms.CheckBox()
        Me.Chk_XGridOn4 = New System.Windows.Forms.CheckBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.CBx_NumberFontSize4 = New System.Windows.Forms.ComboBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.CBx_YNumberFormat4 = New System.Windows.Forms.ComboBox()
        Me.CBx_XNumberFormat4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisFont4 = New System.Windows.Forms.ComboBox()
        Me.CBx_YLabelOrient4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisColor4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisSize4 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisStyle4 = New System.Windows.Forms.ComboBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.CBx_LineColor4 = New System.Windows.Forms.ComboBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Txt_YAxis4 = New System.Windows.Forms.TextBox()
        Me.Txt_XAxis4 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Btn_Store5 = New System.Windows.Forms.Button()
        Me.Btn_Settings4_5 = New System.Windows.Forms.Button()
        Me.Btn_Settings3_5 = New System.Windows.Forms.Button()
        Me.Btn_Settings2_5 = New System.Windows.Forms.Button()
        Me.Btn_Settings1_5 = New System.Windows.Forms.Button()
        Me.Btn_default5 = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Chk_ReverseX5 = New System.Windows.Forms.CheckBox()
        Me.Chk_XStartsAtZero5 = New System.Windows.Forms.CheckBox()
        Me.Chk_ReverseY5 = New System.Windows.Forms.CheckBox()
        Me.Chk_YStartsAtZero5 = New System.Windows.Forms.CheckBox()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Txt_AxisLineSize5 = New System.Windows.Forms.TextBox()
        Me.CBx_AxisEnds5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineStyle5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisLineColor5 = New System.Windows.Forms.ComboBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Txt_YMinorTics5 = New System.Windows.Forms.TextBox()
        Me.Txt_YMajorTics5 = New System.Windows.Forms.TextBox()
        Me.Txt_XMajorTics5 = New System.Windows.Forms.TextBox()
        Me.Txt_XMinorTics5 = New System.Windows.Forms.TextBox()
        Me.Chk_XMinorTics5 = New System.Windows.Forms.CheckBox()
        Me.Chk_YMinroTics5 = New System.Windows.Forms.CheckBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.CBx_LegendColor5 = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.CBx_BackColor5 = New System.Windows.Forms.ComboBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.CBx_Background5 = New System.Windows.Forms.ComboBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Txt_YGridInterval5 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridInterval5 = New System.Windows.Forms.TextBox()
        Me.Txt_YGridLineWidth5 = New System.Windows.Forms.TextBox()
        Me.Txt_XGridLineWidth5 = New System.Windows.Forms.TextBox()
        Me.CBx_YGridColor5 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridCOlor5 = New System.Windows.Forms.ComboBox()
        Me.CBx_YGridStyle5 = New System.Windows.Forms.ComboBox()
        Me.CBx_XGridStyle5 = New System.Windows.Forms.ComboBox()
        Me.Chk_YGridOn5 = New System.Windows.Forms.CheckBox()
        Me.Chk_XGridOn5 = New System.Windows.Forms.CheckBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.CBx_NumberFontSize5 = New System.Windows.Forms.ComboBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.CBx_YNumberFormat5 = New System.Windows.Forms.ComboBox()
        Me.CBx_XNumberFormat5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisFont5 = New System.Windows.Forms.ComboBox()
        Me.CBx_YLabelOrient5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisColor5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisSize5 = New System.Windows.Forms.ComboBox()
        Me.CBx_AxisStyle5 = New System.Windows.Forms.ComboBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.CBx_LineColor5 = New System.Windows.Forms.ComboBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Txt_YAxis5 = New System.Windows.Forms.TextBox()
        Me.Txt_XAxis5 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Status1 = New System.Windows.Forms.StatusStrip()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(4, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(592, 531)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BackgroundImage = My.Resources.Resources.MainForm2
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.Btn_Store)
        Me.TabPage1.Controls.Add(Me.Btn1_Settings4)
        Me.TabPage1.Controls.Add(Me.Btn1_Settings3)
        Me.TabPage1.Controls.Add(Me.Btn1_Settings2)
        Me.TabPage1.Controls.Add(Me.Btn1_Settings1)
        Me.TabPage1.Controls.Add(Me.Btn_Default)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(584, 505)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'Btn_Store
        '
        Me.Btn_Store.Location = New System.Drawing.Point(507, 473)
        Me.Btn_Store.Name = "Btn_Store"
        Me.Btn_Store.Size = New System.Drawing.Size(57, 22)
        Me.Btn_Store.TabIndex = 13
        Me.Btn_Store.Text = "Store"
        Me.ToolTip1.SetToolTip(Me.Btn_Store, "Store Current Settings")
        Me.Btn_Store.UseVisualStyleBackColor = True
        '
        'Btn1_Settings4
        '
        Me.Btn1_Settings4.Location = New System.Drawing.Point(415, 473)
        Me.Btn1_Settings4.Name = "Btn1_Settings4"
        Me.Btn1_Settings4.Size = New System.Drawing.Size(81, 22)
        Me.Btn1_Settings4.TabIndex = 12
        Me.Btn1_Settings4.Text = "Settings 4"
        Me.ToolTip1.SetToolTip(Me.Btn1_Settings4, "Implements Settings 4")
        Me.Btn1_Settings4.UseVisualStyleBackColor = True
        '
        'Btn1_Settings3
        '
        Me.Btn1_Settings3.Location = New System.Drawing.Point(316, 473)
        Me.Btn1_Settings3.Name = "Btn1_Settings3"
        Me.Btn1_Settings3.Size = New System.Drawing.Size(81, 22)
        Me.Btn1_Settings3.TabIndex = 11
        Me.Btn1_Settings3.Text = "Settings 3"
        Me.ToolTip1.SetToolTip(Me.Btn1_Settings3, "Implements Settings 3")
        Me.Btn1_Settings3.UseVisualStyleBackColor = True
        '
        'Btn1_Settings2
        '
        Me.Btn1_Settings2.Location = New System.Drawing.Point(220, 473)
        Me.Btn1_Settings2.Name = "Btn1_Settings2"
        Me.Btn1_Settings2.Size = New System.Drawing.Size(81, 22)
        Me.Btn1_Settings2.TabIndex = 10
        Me.Btn1_Settings2.Text = "Settings 2"
        Me.ToolTip1.SetToolTip(Me.Btn1_Settings2, "Implements Settings 2")
        Me.Btn1_Settings2.UseVisualStyleBackColor = True
        '
        'Btn1_Settings1
        '
        Me.Btn1_Settings1.Location = New System.Drawing.Point(118, 473)
        Me.Btn1_Settings1.Name = "Btn1_Settings1"
        Me.Btn1_Settings1.Size = New System.Drawing.Size(81, 22)
        Me.Btn1_Settings1.TabIndex = 9
        Me.Btn1_Settings1.Text = "Settings 1"
        Me.ToolTip1.SetToolTip(Me.Btn1_Settings1, "Implements Settings 1")
        Me.Btn1_Settings1.UseVisualStyleBackColor = True
        '
        'Btn_Default
        '
        Me.Btn_Default.Location = New System.Drawing.Point(19, 473)
        Me.Btn_Default.Name = "Btn_Default"
        Me.Btn_Default.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Default.TabIndex = 8
        Me.Btn_Default.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Btn_Default, "Returns Settings to Default")
        Me.Btn_Default.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Chk_ReverseX)
        Me.Panel6.Controls.Add(Me.Chk_XStartsAtZero)
        Me.Panel6.Controls.Add(Me.Chk_ReverseY)
        Me.Panel6.Controls.Add(Me.Chk_StartsAtZero)
        Me.Panel6.Location = New System.Drawing.Point(287, 384)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(284, 78)
        Me.Panel6.TabIndex = 7
        '
        'Chk_ReverseX
        '
        Me.Chk_ReverseX.AutoSize = True
        Me.Chk_ReverseX.Location = New System.Drawing.Point(27, 42)
        Me.Chk_ReverseX.Name = "Chk_ReverseX"
        Me.Chk_ReverseX.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseX.TabIndex = 3
        Me.Chk_ReverseX.Text = "Reverse X Axis"
        Me.Chk_ReverseX.UseVisualStyleBackColor = True
        '
        'Chk_XStartsAtZero
        '
        Me.Chk_XStartsAtZero.AutoSize = True
        Me.Chk_XStartsAtZero.Location = New System.Drawing.Point(27, 14)
        Me.Chk_XStartsAtZero.Name = "Chk_XStartsAtZero"
        Me.Chk_XStartsAtZero.Size = New System.Drawing.Size(101, 17)
        Me.Chk_XStartsAtZero.TabIndex = 2
        Me.Chk_XStartsAtZero.Text = "X Starts At Zero"
        Me.Chk_XStartsAtZero.UseVisualStyleBackColor = True
        '
        'Chk_ReverseY
        '
        Me.Chk_ReverseY.AutoSize = True
        Me.Chk_ReverseY.Location = New System.Drawing.Point(151, 42)
        Me.Chk_ReverseY.Name = "Chk_ReverseY"
        Me.Chk_ReverseY.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseY.TabIndex = 1
        Me.Chk_ReverseY.Text = "Reverse Y Axis"
        Me.Chk_ReverseY.UseVisualStyleBackColor = True
        '
        'Chk_StartsAtZero
        '
        Me.Chk_StartsAtZero.AutoSize = True
        Me.Chk_StartsAtZero.Location = New System.Drawing.Point(151, 14)
        Me.Chk_StartsAtZero.Name = "Chk_StartsAtZero"
        Me.Chk_StartsAtZero.Size = New System.Drawing.Size(101, 17)
        Me.Chk_StartsAtZero.TabIndex = 0
        Me.Chk_StartsAtZero.Text = "Y Starts At Zero"
        Me.Chk_StartsAtZero.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Txt_AxisLineSize)
        Me.Panel5.Controls.Add(Me.CBx_AxisEnds)
        Me.Panel5.Controls.Add(Me.CBx_AxisLineStyle)
        Me.Panel5.Controls.Add(Me.CBx_AxisLineColor)
        Me.Panel5.Location = New System.Drawing.Point(4, 341)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(277, 121)
        Me.Panel5.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Axis Line Color"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Axis Line Style"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Axis End Style"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Axis Line Size"
        '
        'Txt_AxisLineSize
        '
        Me.Txt_AxisLineSize.Location = New System.Drawing.Point(90, 87)
        Me.Txt_AxisLineSize.Name = "Txt_AxisLineSize"
        Me.Txt_AxisLineSize.Size = New System.Drawing.Size(44, 20)
        Me.Txt_AxisLineSize.TabIndex = 21
        Me.Txt_AxisLineSize.Text = "1"
        Me.Txt_AxisLineSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AxisLineSize, "Width of Axis Lines (1 to 16)")
        '
        'CBx_AxisEnds
        '
        Me.CBx_AxisEnds.FormattingEnabled = True
        Me.CBx_AxisEnds.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        Me.CBx_AxisEnds.Location = New System.Drawing.Point(84, 60)
        Me.CBx_AxisEnds.Name = "CBx_AxisEnds"
        Me.CBx_AxisEnds.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisEnds.TabIndex = 13
        Me.CBx_AxisEnds.Text = "Axis Ends"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisEnds, "Sets the end of the axis")
        '
        'CBx_AxisLineStyle
        '
        Me.CBx_AxisLineStyle.FormattingEnabled = True
        Me.CBx_AxisLineStyle.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_AxisLineStyle.Location = New System.Drawing.Point(84, 33)
        Me.CBx_AxisLineStyle.Name = "CBx_AxisLineStyle"
        Me.CBx_AxisLineStyle.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineStyle.TabIndex = 12
        Me.CBx_AxisLineStyle.Text = "Axis Line Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineStyle, "Sets Axis Line Style")
        '
        'CBx_AxisLineColor
        '
        Me.CBx_AxisLineColor.FormattingEnabled = True
        Me.CBx_AxisLineColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisLineColor.Location = New System.Drawing.Point(84, 6)
        Me.CBx_AxisLineColor.Name = "CBx_AxisLineColor"
        Me.CBx_AxisLineColor.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineColor.TabIndex = 11
        Me.CBx_AxisLineColor.Text = "Axis Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineColor, "Sets Axis Line Color")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Txt_YMinorTics)
        Me.Panel4.Controls.Add(Me.Txt_YMajorTics)
        Me.Panel4.Controls.Add(Me.Txt_XMajorTics)
        Me.Panel4.Controls.Add(Me.Txt_XMinorTics)
        Me.Panel4.Controls.Add(Me.Chk_XMinorTics)
        Me.Panel4.Controls.Add(Me.Chk_YMinortics)
        Me.Panel4.Location = New System.Drawing.Point(287, 298)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(284, 80)
        Me.Panel4.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "X Major Ticks"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(154, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 13)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Y Major Ticks"
        '
        'Txt_YMinorTics
        '
        Me.Txt_YMinorTics.Location = New System.Drawing.Point(230, 41)
        Me.Txt_YMinorTics.Name = "Txt_YMinorTics"
        Me.Txt_YMinorTics.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMinorTics.TabIndex = 6
        Me.Txt_YMinorTics.Text = "Y Minor Ticks"
        Me.Txt_YMinorTics.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_YMajorTics
        '
        Me.Txt_YMajorTics.Location = New System.Drawing.Point(230, 10)
        Me.Txt_YMajorTics.Name = "Txt_YMajorTics"
        Me.Txt_YMajorTics.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMajorTics.TabIndex = 5
        Me.Txt_YMajorTics.Text = "Y Major Ticks"
        Me.Txt_YMajorTics.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMajorTics
        '
        Me.Txt_XMajorTics.Location = New System.Drawing.Point(91, 8)
        Me.Txt_XMajorTics.Name = "Txt_XMajorTics"
        Me.Txt_XMajorTics.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMajorTics.TabIndex = 4
        Me.Txt_XMajorTics.Text = "X Major Ticks"
        Me.Txt_XMajorTics.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMinorTics
        '
        Me.Txt_XMinorTics.Location = New System.Drawing.Point(91, 41)
        Me.Txt_XMinorTics.Name = "Txt_XMinorTics"
        Me.Txt_XMinorTics.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMinorTics.TabIndex = 3
        Me.Txt_XMinorTics.Text = "X Minor Ticks"
        Me.Txt_XMinorTics.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_XMinorTics
        '
        Me.Chk_XMinorTics.AutoSize = True
        Me.Chk_XMinorTics.Location = New System.Drawing.Point(5, 43)
        Me.Chk_XMinorTics.Name = "Chk_XMinorTics"
        Me.Chk_XMinorTics.Size = New System.Drawing.Size(91, 17)
        Me.Chk_XMinorTics.TabIndex = 28
        Me.Chk_XMinorTics.Text = "X Minor Ticks"
        Me.Chk_XMinorTics.UseVisualStyleBackColor = True
        '
        'Chk_YMinortics
        '
        Me.Chk_YMinortics.AutoSize = True
        Me.Chk_YMinortics.Location = New System.Drawing.Point(145, 44)
        Me.Chk_YMinortics.Name = "Chk_YMinortics"
        Me.Chk_YMinortics.Size = New System.Drawing.Size(91, 17)
        Me.Chk_YMinortics.TabIndex = 29
        Me.Chk_YMinortics.Text = "Y Minor Ticks"
        Me.Chk_YMinortics.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.CBx_LegendColor)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.CBx_BackColor)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.CBx_Background)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Txt_YGridInterval)
        Me.Panel3.Controls.Add(Me.Txt_XGridInterval)
        Me.Panel3.Controls.Add(Me.Txt_YGridLineWidth)
        Me.Panel3.Controls.Add(Me.Txt_XGridLineWidth)
        Me.Panel3.Controls.Add(Me.CBx_YGridColor)
        Me.Panel3.Controls.Add(Me.CBx_XGridCOlor)
        Me.Panel3.Controls.Add(Me.CBx_YGridStyle)
        Me.Panel3.Controls.Add(Me.CBx_XGridStyle)
        Me.Panel3.Controls.Add(Me.Chk_YGridOn)
        Me.Panel3.Controls.Add(Me.Chk_XGridOn)
        Me.Panel3.Location = New System.Drawing.Point(287, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(284, 286)
        Me.Panel3.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 257)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "Legend Color"
        '
        'CBx_LegendColor
        '
        Me.CBx_LegendColor.FormattingEnabled = True
        Me.CBx_LegendColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_LegendColor.Location = New System.Drawing.Point(117, 254)
        Me.CBx_LegendColor.Name = "CBx_LegendColor"
        Me.CBx_LegendColor.Size = New System.Drawing.Size(157, 21)
        Me.CBx_LegendColor.TabIndex = 30
        Me.CBx_LegendColor.Text = "Legend Color "
        Me.ToolTip1.SetToolTip(Me.CBx_LegendColor, "Sets Color of Legend Background")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 230)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 13)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Back Color"
        '
        'CBx_BackColor
        '
        Me.CBx_BackColor.FormattingEnabled = True
        Me.CBx_BackColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_BackColor.Location = New System.Drawing.Point(118, 227)
        Me.CBx_BackColor.Name = "CBx_BackColor"
        Me.CBx_BackColor.Size = New System.Drawing.Size(157, 21)
        Me.CBx_BackColor.TabIndex = 28
        Me.CBx_BackColor.Text = "Background Color"
        Me.ToolTip1.SetToolTip(Me.CBx_BackColor, "Sets Color of Background")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 202)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Chart Color"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Y Grid Color"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "X Grid Color"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Y Grid Style"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "X Grid Style"
        '
        'CBx_Background
        '
        Me.CBx_Background.FormattingEnabled = True
        Me.CBx_Background.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_Background.Location = New System.Drawing.Point(117, 199)
        Me.CBx_Background.Name = "CBx_Background"
        Me.CBx_Background.Size = New System.Drawing.Size(157, 21)
        Me.CBx_Background.TabIndex = 22
        Me.CBx_Background.Text = "Chart Color"
        Me.ToolTip1.SetToolTip(Me.CBx_Background, "Sets Color of Chart Background")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Grid Interval "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Grid Size (X and Y)"
        '
        'Txt_YGridInterval
        '
        Me.Txt_YGridInterval.Location = New System.Drawing.Point(176, 169)
        Me.Txt_YGridInterval.Name = "Txt_YGridInterval"
        Me.Txt_YGridInterval.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridInterval.TabIndex = 19
        Me.Txt_YGridInterval.Text = "1"
        Me.Txt_YGridInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridInterval, "Interval Between  Y Grid in Scale")
        '
        'Txt_XGridInterval
        '
        Me.Txt_XGridInterval.Location = New System.Drawing.Point(118, 169)
        Me.Txt_XGridInterval.Name = "Txt_XGridInterval"
        Me.Txt_XGridInterval.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridInterval.TabIndex = 18
        Me.Txt_XGridInterval.Text = "1"
        Me.Txt_XGridInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridInterval, "Interval Between  X Grid Points in data points")
        '
        'Txt_YGridLineWidth
        '
        Me.Txt_YGridLineWidth.Location = New System.Drawing.Point(176, 143)
        Me.Txt_YGridLineWidth.Name = "Txt_YGridLineWidth"
        Me.Txt_YGridLineWidth.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridLineWidth.TabIndex = 17
        Me.Txt_YGridLineWidth.Text = "1"
        Me.Txt_YGridLineWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridLineWidth, "Width of Grid Lines (1 to 16)")
        '
        'Txt_XGridLineWidth
        '
        Me.Txt_XGridLineWidth.Location = New System.Drawing.Point(117, 143)
        Me.Txt_XGridLineWidth.Name = "Txt_XGridLineWidth"
        Me.Txt_XGridLineWidth.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridLineWidth.TabIndex = 16
        Me.Txt_XGridLineWidth.Text = "1"
        Me.Txt_XGridLineWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridLineWidth, "Width of Grid Lines (1 to 16)")
        '
        'CBx_YGridColor
        '
        Me.CBx_YGridColor.FormattingEnabled = True
        Me.CBx_YGridColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_YGridColor.Location = New System.Drawing.Point(94, 116)
        Me.CBx_YGridColor.Name = "CBx_YGridColor"
        Me.CBx_YGridColor.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridColor.TabIndex = 15
        Me.CBx_YGridColor.Text = "Y Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_YGridColor, "Sets the Color of the Y Grid Lines")
        '
        'CBx_XGridCOlor
        '
        Me.CBx_XGridCOlor.FormattingEnabled = True
        Me.CBx_XGridCOlor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_XGridCOlor.Location = New System.Drawing.Point(93, 89)
        Me.CBx_XGridCOlor.Name = "CBx_XGridCOlor"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
