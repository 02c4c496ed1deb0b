Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart4()
        Panel24.Controls.Add(Label102)
        Panel24.Controls.Add(CBx_LineColor3)
        Panel24.Controls.Add(Label103)
        Panel24.Controls.Add(Label104)
        Panel24.Controls.Add(Txt_YAxis3)
        Panel24.Controls.Add(Txt_XAxis3)
        Panel24.Location = New System.Drawing.Point(7, 8)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(277, 101)
        Panel24.TabIndex = 14
        '
        'Label102
        '
        Label102.AutoSize = True
        Label102.Location = New System.Drawing.Point(13, 72)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(54, 13)
        Label102.TabIndex = 19
        Label102.Text = "Line Color"
        '
        'CBx_LineColor3
        '
        CBx_LineColor3.FormattingEnabled = True
        CBx_LineColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_LineColor3.Location = New System.Drawing.Point(85, 67)
        CBx_LineColor3.Name = "CBx_LineColor3"
        CBx_LineColor3.Size = New System.Drawing.Size(180, 21)
        CBx_LineColor3.TabIndex = 18
        CBx_LineColor3.Text = "Line Color"
        ToolTip1.SetToolTip(CBx_LineColor3, "Sets Series Line Color")
        '
        'Label103
        '
        Label103.AutoSize = True
        Label103.Location = New System.Drawing.Point(13, 46)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(59, 13)
        Label103.TabIndex = 4
        Label103.Text = "Y Axis Title"
        '
        'Label104
        '
        Label104.AutoSize = True
        Label104.Location = New System.Drawing.Point(13, 17)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(59, 13)
        Label104.TabIndex = 3
        Label104.Text = "X Axis Title"
        '
        'Txt_YAxis3
        '
        Txt_YAxis3.Location = New System.Drawing.Point(85, 39)
        Txt_YAxis3.Name = "Txt_YAxis3"
        Txt_YAxis3.Size = New System.Drawing.Size(180, 20)
        Txt_YAxis3.TabIndex = 2
        Txt_YAxis3.Text = "Y Axis"
        Txt_YAxis3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XAxis3
        '
        Txt_XAxis3.Location = New System.Drawing.Point(85, 10)
        Txt_XAxis3.Name = "Txt_XAxis3"
        Txt_XAxis3.Size = New System.Drawing.Size(180, 20)
        Txt_XAxis3.TabIndex = 1
        Txt_XAxis3.Text = "X Axis"
        Txt_XAxis3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage4
        '
        TabPage4.BackgroundImage = My.Resources.Resources.MainForm2
        TabPage4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        TabPage4.Controls.Add(Btn_Store4)
        TabPage4.Controls.Add(Btn_Settings4_4)
        TabPage4.Controls.Add(Btn_Settings3_4)
        TabPage4.Controls.Add(Btn_Settings2_4)
        TabPage4.Controls.Add(Btn_Settings1_4)
        TabPage4.Controls.Add(Btn_Default4)
        TabPage4.Controls.Add(Panel25)
        TabPage4.Controls.Add(Panel26)
        TabPage4.Controls.Add(Panel27)
        TabPage4.Controls.Add(Panel28)
        TabPage4.Controls.Add(Panel29)
        TabPage4.Controls.Add(Panel30)
        TabPage4.Location = New System.Drawing.Point(4, 22)
        TabPage4.Name = "TabPage4"
        TabPage4.Size = New System.Drawing.Size(584, 505)
        TabPage4.TabIndex = 3
        TabPage4.Text = "Graph 4"
        TabPage4.UseVisualStyleBackColor = True
        '
        'Btn_Store4
        '
        Btn_Store4.Location = New System.Drawing.Point(510, 475)
        Btn_Store4.Name = "Btn_Store4"
        Btn_Store4.Size = New System.Drawing.Size(57, 22)
        Btn_Store4.TabIndex = 25
        Btn_Store4.Text = "Store"
        ToolTip1.SetToolTip(Btn_Store4, "Store Current Settings")
        Btn_Store4.UseVisualStyleBackColor = True
        '
        'Btn_Settings4_4
        '
        Btn_Settings4_4.Location = New System.Drawing.Point(418, 475)
        Btn_Settings4_4.Name = "Btn_Settings4_4"
        Btn_Settings4_4.Size = New System.Drawing.Size(81, 22)
        Btn_Settings4_4.TabIndex = 24
        Btn_Settings4_4.Text = "Settings 4"
        ToolTip1.SetToolTip(Btn_Settings4_4, "Implements Settings 4")
        Btn_Settings4_4.UseVisualStyleBackColor = True
        '
        'Btn_Settings3_4
        '
        Btn_Settings3_4.Location = New System.Drawing.Point(319, 475)
        Btn_Settings3_4.Name = "Btn_Settings3_4"
        Btn_Settings3_4.Size = New System.Drawing.Size(81, 22)
        Btn_Settings3_4.TabIndex = 23
        Btn_Settings3_4.Text = "Settings 3"
        ToolTip1.SetToolTip(Btn_Settings3_4, "Implements Settings 3")
        Btn_Settings3_4.UseVisualStyleBackColor = True
        '
        'Btn_Settings2_4
        '
        Btn_Settings2_4.Location = New System.Drawing.Point(223, 475)
        Btn_Settings2_4.Name = "Btn_Settings2_4"
        Btn_Settings2_4.Size = New System.Drawing.Size(81, 22)
        Btn_Settings2_4.TabIndex = 22
        Btn_Settings2_4.Text = "Settings 2"
        ToolTip1.SetToolTip(Btn_Settings2_4, "Implements Settings 2")
        Btn_Settings2_4.UseVisualStyleBackColor = True
        '
        'Btn_Settings1_4
        '
        Btn_Settings1_4.Location = New System.Drawing.Point(121, 475)
        Btn_Settings1_4.Name = "Btn_Settings1_4"
        Btn_Settings1_4.Size = New System.Drawing.Size(81, 22)
        Btn_Settings1_4.TabIndex = 21
        Btn_Settings1_4.Text = "Settings 1"
        ToolTip1.SetToolTip(Btn_Settings1_4, "Implements Settings 1")
        Btn_Settings1_4.UseVisualStyleBackColor = True
        '
        'Btn_Default4
        '
        Btn_Default4.Location = New System.Drawing.Point(22, 475)
        Btn_Default4.Name = "Btn_Default4"
        Btn_Default4.Size = New System.Drawing.Size(81, 22)
        Btn_Default4.TabIndex = 20
        Btn_Default4.Text = "Default"
        ToolTip1.SetToolTip(Btn_Default4, "Returns Settings to Default")
        Btn_Default4.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Panel25.BackColor = System.Drawing.Color.White
        Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel25.Controls.Add(Chk_ReverseX4)
        Panel25.Controls.Add(Chk_XStartsAtZero4)
        Panel25.Controls.Add(Chk_ReverseY4)
        Panel25.Controls.Add(Chk_YStartsAtZero4)
        Panel25.Location = New System.Drawing.Point(290, 386)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(284, 78)
        Panel25.TabIndex = 19
        '
        'Chk_ReverseX4
        '
        Chk_ReverseX4.AutoSize = True
        Chk_ReverseX4.Location = New System.Drawing.Point(27, 42)
        Chk_ReverseX4.Name = "Chk_ReverseX4"
        Chk_ReverseX4.Size = New System.Drawing.Size(98, 17)
        Chk_ReverseX4.TabIndex = 3
        Chk_ReverseX4.Text = "Reverse X Axis"
        Chk_ReverseX4.UseVisualStyleBackColor = True
        '
        'Chk_XStartsAtZero4
        '
        Chk_XStartsAtZero4.AutoSize = True
        Chk_XStartsAtZero4.Location = New System.Drawing.Point(27, 14)
        Chk_XStartsAtZero4.Name = "Chk_XStartsAtZero4"
        Chk_XStartsAtZero4.Size = New System.Drawing.Size(101, 17)
        Chk_XStartsAtZero4.TabIndex = 2
        Chk_XStartsAtZero4.Text = "X Starts At Zero"
        Chk_XStartsAtZero4.UseVisualStyleBackColor = True
        '
        'Chk_ReverseY4
        '
        Chk_ReverseY4.AutoSize = True
        Chk_ReverseY4.Location = New System.Drawing.Point(151, 42)
        Chk_ReverseY4.Name = "Chk_ReverseY4"
        Chk_ReverseY4.Size = New System.Drawing.Size(98, 17)
        Chk_ReverseY4.TabIndex = 1
        Chk_ReverseY4.Text = "Reverse Y Axis"
        Chk_ReverseY4.UseVisualStyleBackColor = True
        '
        'Chk_YStartsAtZero4
        '
        Chk_YStartsAtZero4.AutoSize = True
        Chk_YStartsAtZero4.Location = New System.Drawing.Point(151, 14)
        Chk_YStartsAtZero4.Name = "Chk_YStartsAtZero4"
        Chk_YStartsAtZero4.Size = New System.Drawing.Size(101, 17)
        Chk_YStartsAtZero4.TabIndex = 0
        Chk_YStartsAtZero4.Text = "Y Starts At Zero"
        Chk_YStartsAtZero4.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Panel26.BackColor = System.Drawing.Color.White
        Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel26.Controls.Add(Label105)
        Panel26.Controls.Add(Label106)
        Panel26.Controls.Add(Label107)
        Panel26.Controls.Add(Label108)
        Panel26.Controls.Add(Txt_AxisLineSize4)
        Panel26.Controls.Add(CBx_AxisEnds4)
        Panel26.Controls.Add(CBx_AxisLineStyle4)
        Panel26.Controls.Add(CBx_AxisLineColor4)
        Panel26.Location = New System.Drawing.Point(7, 343)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(277, 121)
        Panel26.TabIndex = 18
        '
        'Label105
        '
        Label105.AutoSize = True
        Label105.Location = New System.Drawing.Point(5, 14)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(76, 13)
        Label105.TabIndex = 25
        Label105.Text = "Axis Line Color"
        '
        'Label106
        '
        Label106.AutoSize = True
        Label106.Location = New System.Drawing.Point(5, 41)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(75, 13)
        Label106.TabIndex = 24
        Label106.Text = "Axis Line Style"
        '
        'Label107
        '
        Label107.AutoSize = True
        Label107.Location = New System.Drawing.Point(5, 68)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(74, 13)
        Label107.TabIndex = 23
        Label107.Text = "Axis End Style"
        '
        'Label108
        '
        Label108.AutoSize = True
        Label108.Location = New System.Drawing.Point(10, 90)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(72, 13)
        Label108.TabIndex = 22
        Label108.Text = "Axis Line Size"
        '
        'Txt_AxisLineSize4
        '
        Txt_AxisLineSize4.Location = New System.Drawing.Point(90, 87)
        Txt_AxisLineSize4.Name = "Txt_AxisLineSize4"
        Txt_AxisLineSize4.Size = New System.Drawing.Size(44, 20)
        Txt_AxisLineSize4.TabIndex = 21
        Txt_AxisLineSize4.Text = "1"
        Txt_AxisLineSize4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Txt_AxisLineSize4, "Width of Axis Lines (1 to 16)")
        '
        'CBx_AxisEnds4
        '
        CBx_AxisEnds4.FormattingEnabled = True
        CBx_AxisEnds4.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        CBx_AxisEnds4.Location = New System.Drawing.Point(84, 60)
        CBx_AxisEnds4.Name = "CBx_AxisEnds4"
        CBx_AxisEnds4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisEnds4.TabIndex = 13
        CBx_AxisEnds4.Text = "Axis Ends"
        ToolTip1.SetToolTip(CBx_AxisEnds4, "Sets the end of the axis")
        '
        'CBx_AxisLineStyle4
        '
        CBx_AxisLineStyle4.FormattingEnabled = True
        CBx_AxisLineStyle4.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        CBx_AxisLineStyle4.Location = New System.Drawing.Point(84, 33)
        CBx_AxisLineStyle4.Name = "CBx_AxisLineStyle4"
        CBx_AxisLineStyle4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisLineStyle4.TabIndex = 12
        CBx_AxisLineStyle4.Text = "Axis Line Style"
        ToolTip1.SetToolTip(CBx_AxisLineStyle4, "Sets Axis Line Style")
        '
        'CBx_AxisLineColor4
        '
        CBx_AxisLineColor4.FormattingEnabled = True
        CBx_AxisLineColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_AxisLineColor4.Location = New System.Drawing.Point(84, 6)
        CBx_AxisLineColor4.Name = "CBx_AxisLineColor4"
        CBx_AxisLineColor4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisLineColor4.TabIndex = 11
        CBx_AxisLineColor4.Text = "Axis Line Color"
        ToolTip1.SetToolTip(CBx_AxisLineColor4, "Sets Axis Line Color")
        '
        'Panel27
        '
        Panel27.BackColor = System.Drawing.Color.White
        Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel27.Controls.Add(Label109)
        Panel27.Controls.Add(Label110)
        Panel27.Controls.Add(Txt_YMinorTics4)
        Panel27.Controls.Add(Txt_YMajorTics4)
        Panel27.Controls.Add(Txt_XMajorTics4)
        Panel27.Controls.Add(Txt_XMinorTics4)
        Panel27.Controls.Add(Chk_XMinorTics4)
        Panel27.Controls.Add(Chk_YMinorTics4)
        Panel27.Location = New System.Drawing.Point(290, 300)
        Panel27.Name = "Panel27"
        Panel27.Size = New System.Drawing.Size(284, 80)
        Panel27.TabIndex = 17
        '
        'Label109
        '
        Label109.AutoSize = True
        Label109.Location = New System.Drawing.Point(10, 12)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(72, 13)
        Label109.TabIndex = 27
        Label109.Text = "X Major Ticks"
        '
        'Label110
        '
        Label110.AutoSize = True
        Label110.Location = New System.Drawing.Point(154, 13)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(72, 13)
        Label110.TabIndex = 24
        Label110.Text = "Y Major Ticks"
        '
        'Txt_YMinorTics4
        '
        Txt_YMinorTics4.Location = New System.Drawing.Point(230, 41)
        Txt_YMinorTics4.Name = "Txt_YMinorTics4"
        Txt_YMinorTics4.Size = New System.Drawing.Size(46, 20)
        Txt_YMinorTics4.TabIndex = 6
        Txt_YMinorTics4.Text = "Y Minor Ticks"
        Txt_YMinorTics4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_YMajorTics4
        '
        Txt_YMajorTics4.Location = New System.Drawing.Point(230, 10)
        Txt_YMajorTics4.Name = "Txt_YMajorTics4"
        Txt_YMajorTics4.Size = New System.Drawing.Size(46, 20)
        Txt_YMajorTics4.TabIndex = 5
        Txt_YMajorTics4.Text = "Y Major Ticks"
        Txt_YMajorTics4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMajorTics4
        '
        Txt_XMajorTics4.Location = New System.Drawing.Point(91, 8)
        Txt_XMajorTics4.Name = "Txt_XMajorTics4"
        Txt_XMajorTics4.Size = New System.Drawing.Size(46, 20)
        Txt_XMajorTics4.TabIndex = 4
        Txt_XMajorTics4.Text = "X Major Ticks"
        Txt_XMajorTics4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMinorTics4
        '
        Txt_XMinorTics4.Location = New System.Drawing.Point(91, 41)
        Txt_XMinorTics4.Name = "Txt_XMinorTics4"
        Txt_XMinorTics4.Size = New System.Drawing.Size(46, 20)
        Txt_XMinorTics4.TabIndex = 3
        Txt_XMinorTics4.Text = "X Minor Ticks"
        Txt_XMinorTics4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_XMinorTics4
        '
        Chk_XMinorTics4.AutoSize = True
        Chk_XMinorTics4.Location = New System.Drawing.Point(5, 43)
        Chk_XMinorTics4.Name = "Chk_XMinorTics4"
        Chk_XMinorTics4.Size = New System.Drawing.Size(91, 17)
        Chk_XMinorTics4.TabIndex = 28
        Chk_XMinorTics4.Text = "X Minor Ticks"
        Chk_XMinorTics4.UseVisualStyleBackColor = True
        '
        'Chk_YMinorTics4
        '
        Chk_YMinorTics4.AutoSize = True
        Chk_YMinorTics4.Location = New System.Drawing.Point(145, 44)
        Chk_YMinorTics4.Name = "Chk_YMinorTics4"
        Chk_YMinorTics4.Size = New System.Drawing.Size(91, 17)
        Chk_YMinorTics4.TabIndex = 29
        Chk_YMinorTics4.Text = "Y Minor Ticks"
        Chk_YMinorTics4.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Panel28.BackColor = System.Drawing.Color.White
        Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel28.Controls.Add(Label111)
        Panel28.Controls.Add(CBx_LegendColor4)
        Panel28.Controls.Add(Label112)
        Panel28.Controls.Add(CBx_BackColor4)
        Panel28.Controls.Add(Label113)
        Panel28.Controls.Add(Label114)
        Panel28.Controls.Add(Label115)
        Panel28.Controls.Add(Label116)
        Panel28.Controls.Add(Label117)
        Panel28.Controls.Add(CBx_Background4)
        Panel28.Controls.Add(Label118)
        Panel28.Controls.Add(Label119)
        Panel28.Controls.Add(Txt_YGridInterval4)
        Panel28.Controls.Add(Txt_XGridInterval4)
        Panel28.Controls.Add(Txt_YGridLineWidth4)
        Panel28.Controls.Add(Txt_XGridLineWidth4)
        Panel28.Controls.Add(CBx_YGridColor4)
        Panel28.Controls.Add(CBx_XGridCOlor4)
        Panel28.Controls.Add(CBx_YGridStyle4)
        Panel28.Controls.Add(CBx_XGridStyle4)
        Panel28.Controls.Add(Chk_YGridOn4)
        Panel28.Controls.Add(Chk_XGridOn4)
        Panel28.Location = New System.Drawing.Point(290, 8)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(284, 286)
        Panel28.TabIndex = 16
        '
        'Label111
        '
        Label111.AutoSize = True
        Label111.Location = New System.Drawing.Point(10, 257)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(70, 13)
        Label111.TabIndex = 31
        Label111.Text = "Legend Color"
        '
        'CBx_LegendColor4
        '
        CBx_LegendColor4.FormattingEnabled = True
        CBx_LegendColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        CBx_LegendColor4.Location = New System.Drawing.Point(117, 254)
        CBx_LegendColor4.Name = "CBx_LegendColor4"
        CBx_LegendColor4.Size = New System.Drawing.Size(157, 21)
        CBx_LegendColor4.TabIndex = 30
        CBx_LegendColor4.Text = "Legend Color "
        ToolTip1.SetToolTip(CBx_LegendColor4, "Sets Color of Legend Background")
        '
        'Label112
        '
        Label112.AutoSize = True
        Label112.Location = New System.Drawing.Point(11, 230)
        Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(59, 13)
        Label112.TabIndex = 29
        Label112.Text = "Back Color"
        '
        'CBx_BackColor4
        '
        CBx_BackColor4.FormattingEnabled = True
        CBx_BackColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        CBx_BackColor4.Location = New System.Drawing.Point(118, 227)
        CBx_BackColor4.Name = "CBx_BackColor4"
        CBx_BackColor4.Size = New System.Drawing.Size(157, 21)
        CBx_BackColor4.TabIndex = 28
        CBx_BackColor4.Text = "Background Color"
        ToolTip1.SetToolTip(CBx_BackColor4, "Sets Color of Background")
        '
        'Label113
        '
        Label113.AutoSize = True
        Label113.Location = New System.Drawing.Point(10, 202)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(59, 13)
        Label113.TabIndex = 27
        Label113.Text = "Chart Color"
        '
        'Label114
        '
        Label114.AutoSize = True
        Label114.Location = New System.Drawing.Point(8, 124)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(63, 13)
        Label114.TabIndex = 26
        Label114.Text = "Y Grid Color"
        '
        'Label115
        '
        Label115.AutoSize = True
        Label115.Location = New System.Drawing.Point(10, 97)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(63, 13)
        Label115.TabIndex = 25
        Label115.Text = "X Grid Color"
        '
        'Label116
        '
        Label116.AutoSize = True
        Label116.Location = New System.Drawing.Point(8, 70)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(62, 13)
        Label116.TabIndex = 24
        Label116.Text = "Y Grid Style"
        '
        'Label117
        '
        Label117.AutoSize = True
        Label117.Location = New System.Drawing.Point(8, 41)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(62, 13)
        Label117.TabIndex = 23
        Label117.Text = "X Grid Style"
        '
        'CBx_Background4
        '
        CBx_Background4.FormattingEnabled = True
        CBx_Background4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_Background4.Location = New System.Drawing.Point(117, 199)
        CBx_Background4.Name = "CBx_Background4"
        CBx_Background4.Size = New System.Drawing.Size(157, 21)
        CBx_Background4.TabIndex = 22
        CBx_Background4.Text = "Chart Color"
        ToolTip1.SetToolTip(CBx_Background4, "Sets Color of Chart Background")
        '
        'Label118
        '
        Label118.AutoSize = True
        Label118.Location = New System.Drawing.Point(8, 172)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(67, 13)
        Label118.TabIndex = 21
        Label118.Text = "Grid Interval "
        '
        'Label119
        '
        Label119.AutoSize = True
        Label119.Location = New System.Drawing.Point(8, 150)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(96, 13)
        Label119.TabIndex = 20
        Label119.Text = "Grid Size (X and Y)"
        '
        'Txt_YGridInterval4
        '
        Txt_YGridInterval4.Location = New System.Drawing.Point(176, 169)
        Txt_YGridInterval4.Name = "Txt_YGridInterval4"
        Txt_YGridInterval4.Size = New System.Drawing.Size(44, 20)
        Txt_YGridInterval4.TabIndex = 19
        Txt_YGridInterval4.Text = "1"
        Txt_YGridInterval4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Txt_YGridInterval4, "Interval Between  Y Grid in Scale")
        '
        'Txt_XGridInterval4
        '
        Txt_XGridInterval4.Location = New System.Drawing.Point(118, 169)
        Txt_XGridInterval4.Name = "Txt_XGridInterval4"
        Txt_XGridInterval4.Size = New System.Drawing.Size(44, 20)
        Txt_XGridInterval4.TabIndex = 18
        Txt_XGridInterval4.Text = "1"
        Txt_XGridInterval4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Txt_XGridInterval4, "Interval Between  X Grid Points in data points")
        '
        'Txt_YGridLineWidth4
        '
        Txt_YGridLineWidth4.Location = New System.Drawing.Point(176, 143)
        Txt_YGridLineWidth4.Name = "Txt_YGridLineWidth4"
        Txt_YGridLineWidth4.Size = New System.Drawing.Size(44, 20)
        Txt_YGridLineWidth4.TabIndex = 17
        Txt_YGridLineWidth4.Text = "1"
        Txt_YGridLineWidth4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Txt_YGridLineWidth4, "Width of Grid Lines (1 to 16)")
        '
        'Txt_XGridLineWidth4
        '
        Txt_XGridLineWidth4.Location = New System.Drawing.Point(117, 143)
        Txt_XGridLineWidth4.Name = "Txt_XGridLineWidth4"
        Txt_XGridLineWidth4.Size = New System.Drawing.Size(44, 20)
        Txt_XGridLineWidth4.TabIndex = 16
        Txt_XGridLineWidth4.Text = "1"
        Txt_XGridLineWidth4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Txt_XGridLineWidth4, "Width of Grid Lines (1 to 16)")
        '
        'CBx_YGridColor4
        '
        CBx_YGridColor4.FormattingEnabled = True
        CBx_YGridColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_YGridColor4.Location = New System.Drawing.Point(94, 116)
        CBx_YGridColor4.Name = "CBx_YGridColor4"
        CBx_YGridColor4.Size = New System.Drawing.Size(180, 21)
        CBx_YGridColor4.TabIndex = 15
        CBx_YGridColor4.Text = "Y Grid Color"
        ToolTip1.SetToolTip(CBx_YGridColor4, "Sets the Color of the Y Grid Lines")
        '
        'CBx_XGridCOlor4
        '
        CBx_XGridCOlor4.FormattingEnabled = True
        CBx_XGridCOlor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_XGridCOlor4.Location = New System.Drawing.Point(93, 89)
        CBx_XGridCOlor4.Name = "CBx_XGridCOlor4"
        CBx_XGridCOlor4.Size = New System.Drawing.Size(180, 21)
        CBx_XGridCOlor4.TabIndex = 14
        CBx_XGridCOlor4.Text = "X Grid Color"
        ToolTip1.SetToolTip(CBx_XGridCOlor4, "Sets the Color of the X Grid Lines")
        '
        'CBx_YGridStyle4
        '
        CBx_YGridStyle4.FormattingEnabled = True
        CBx_YGridStyle4.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        CBx_YGridStyle4.Location = New System.Drawing.Point(93, 62)
        CBx_YGridStyle4.Name = "CBx_YGridStyle4"
        CBx_YGridStyle4.Size = New System.Drawing.Size(180, 21)
        CBx_YGridStyle4.TabIndex = 13
        CBx_YGridStyle4.Text = "Y Grid Style"
        '
        'CBx_XGridStyle4
        '
        CBx_XGridStyle4.FormattingEnabled = True
        CBx_XGridStyle4.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        CBx_XGridStyle4.Location = New System.Drawing.Point(93, 35)
        CBx_XGridStyle4.Name = "CBx_XGridStyle4"
        CBx_XGridStyle4.Size = New System.Drawing.Size(180, 21)
        CBx_XGridStyle4.TabIndex = 12
        CBx_XGridStyle4.Text = "X Grid Style"
        '
        'Chk_YGridOn4
        '
        Chk_YGridOn4.AutoSize = True
        Chk_YGridOn4.Checked = True
        Chk_YGridOn4.CheckState = System.Windows.Forms.CheckState.Checked
        Chk_YGridOn4.Location = New System.Drawing.Point(99, 9)
        Chk_YGridOn4.Name = "Chk_YGridOn4"
        Chk_YGridOn4.Size = New System.Drawing.Size(72, 17)
        Chk_YGridOn4.TabIndex = 11
        Chk_YGridOn4.Text = "Y Grid On"
        Chk_YGridOn4.UseVisualStyleBackColor = True
        '
        'Chk_XGridOn4
        '
        Chk_XGridOn4.AutoSize = True
        Chk_XGridOn4.Checked = True
        Chk_XGridOn4.CheckState = System.Windows.Forms.CheckState.Checked
        Chk_XGridOn4.Location = New System.Drawing.Point(21, 9)
        Chk_XGridOn4.Name = "Chk_XGridOn4"
        Chk_XGridOn4.Size = New System.Drawing.Size(72, 17)
        Chk_XGridOn4.TabIndex = 10
        Chk_XGridOn4.Text = "X Grid On"
        Chk_XGridOn4.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Panel29.BackColor = System.Drawing.Color.White
        Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel29.Controls.Add(Label120)
        Panel29.Controls.Add(CBx_NumberFontSize4)
        Panel29.Controls.Add(Label121)
        Panel29.Controls.Add(Label122)
        Panel29.Controls.Add(Label123)
        Panel29.Controls.Add(Label124)
        Panel29.Controls.Add(Label125)
        Panel29.Controls.Add(Label126)
        Panel29.Controls.Add(Label127)
        Panel29.Controls.Add(CBx_YNumberFormat4)
        Panel29.Controls.Add(CBx_XNumberFormat4)
        Panel29.Controls.Add(CBx_AxisFont4)
        Panel29.Controls.Add(CBx_YLabelOrient4)
        Panel29.Controls.Add(CBx_AxisColor4)
        Panel29.Controls.Add(CBx_AxisSize4)
        Panel29.Controls.Add(CBx_AxisStyle4)
        Panel29.Location = New System.Drawing.Point(7, 115)
        Panel29.Name = "Panel29"
        Panel29.Size = New System.Drawing.Size(277, 222)
        Panel29.TabIndex = 15
        '
        'Label120
        '
        Label120.AutoSize = True
        Label120.Location = New System.Drawing.Point(5, 193)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(71, 13)
        Label120.TabIndex = 23
        Label120.Text = "No. Font Size"
        '
        'CBx_NumberFontSize4
        '
        CBx_NumberFontSize4.FormattingEnabled = True
        CBx_NumberFontSize4.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        CBx_NumberFontSize4.Location = New System.Drawing.Point(84, 188)
        CBx_NumberFontSize4.Name = "CBx_NumberFontSize4"
        CBx_NumberFontSize4.Size = New System.Drawing.Size(180, 21)
        CBx_NumberFontSize4.TabIndex = 22
        CBx_NumberFontSize4.Text = "No. Font Size"
        ToolTip1.SetToolTip(CBx_NumberFontSize4, "Sets size of Axis Numbers")
        '
        'Label121
        '
        Label121.AutoSize = True
        Label121.Location = New System.Drawing.Point(5, 168)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(69, 13)
        Label121.TabIndex = 21
        Label121.Text = "Y No. Format"
        '
        'Label122
        '
        Label122.AutoSize = True
        Label122.Location = New System.Drawing.Point(5, 141)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(69, 13)
        Label122.TabIndex = 20
        Label122.Text = "X No. Format"
        '
        'Label123
        '
        Label123.AutoSize = True
        Label123.Location = New System.Drawing.Point(5, 113)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(79, 13)
        Label123.TabIndex = 19
        Label123.Text = "Axis Label Font"
        '
        'Label124
        '
        Label124.AutoSize = True
        Label124.Location = New System.Drawing.Point(5, 90)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(77, 13)
        Label124.TabIndex = 18
        Label124.Text = "Y Label Orient."
        '
        'Label125
        '
        Label125.AutoSize = True
        Label125.Location = New System.Drawing.Point(13, 68)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(60, 13)
        Label125.TabIndex = 17
        Label125.Text = "Label Color"
        '
        'Label126
        '
        Label126.AutoSize = True
        Label126.Location = New System.Drawing.Point(5, 42)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(73, 13)
        Label126.TabIndex = 16
        Label126.Text = "Axis Font Size"
        '
        'Label127
        '
        Label127.AutoSize = True
        Label127.Location = New System.Drawing.Point(13, 15)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(52, 13)
        Label127.TabIndex = 15
        Label127.Text = "Axis Style"
        '
        'CBx_YNumberFormat4
        '
        CBx_YNumberFormat4.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        CBx_YNumberFormat4.FormattingEnabled = True
        CBx_YNumberFormat4.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        CBx_YNumberFormat4.Location = New System.Drawing.Point(84, 160)
        CBx_YNumberFormat4.Name = "CBx_YNumberFormat4"
        CBx_YNumberFormat4.Size = New System.Drawing.Size(180, 21)
        CBx_YNumberFormat4.TabIndex = 14
        CBx_YNumberFormat4.Text = "Y Axis Number Format"
        ToolTip1.SetToolTip(CBx_YNumberFormat4, "Sets the number format for the Y axis")
        '
        'CBx_XNumberFormat4
        '
        CBx_XNumberFormat4.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        CBx_XNumberFormat4.FormattingEnabled = True
        CBx_XNumberFormat4.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        CBx_XNumberFormat4.Location = New System.Drawing.Point(85, 133)
        CBx_XNumberFormat4.Name = "CBx_XNumberFormat4"
        CBx_XNumberFormat4.Size = New System.Drawing.Size(180, 21)
        CBx_XNumberFormat4.TabIndex = 13
        CBx_XNumberFormat4.Text = "X Axis Number Format"
        ToolTip1.SetToolTip(CBx_XNumberFormat4, "Sets the number format for the X axis")
        '
        'CBx_AxisFont4
        '
        CBx_AxisFont4.FormattingEnabled = True
        CBx_AxisFont4.Location = New System.Drawing.Point(84, 107)
        CBx_AxisFont4.Name = "CBx_AxisFont4"
        CBx_AxisFont4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisFont4.TabIndex = 12
        CBx_AxisFont4.Text = "Axis Label Font"
        ToolTip1.SetToolTip(CBx_AxisFont4, "Sets the Font of the Axis Labels")
        '
        'CBx_YLabelOrient4
        '
        CBx_YLabelOrient4.FormattingEnabled = True
        CBx_YLabelOrient4.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        CBx_YLabelOrient4.Location = New System.Drawing.Point(84, 82)
        CBx_YLabelOrient4.Name = "CBx_YLabelOrient4"
        CBx_YLabelOrient4.Size = New System.Drawing.Size(180, 21)
        CBx_YLabelOrient4.TabIndex = 11
        CBx_YLabelOrient4.Text = "Y Label Orientation"
        ToolTip1.SetToolTip(CBx_YLabelOrient4, "Sets the Orientation of the Y Axis Label")
        '
        'CBx_AxisColor4
        '
        CBx_AxisColor4.FormattingEnabled = True
        CBx_AxisColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        CBx_AxisColor4.Location = New System.Drawing.Point(85, 60)
        CBx_AxisColor4.Name = "CBx_AxisColor4"
        CBx_AxisColor4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisColor4.TabIndex = 10
        CBx_AxisColor4.Text = "Axis Label Color"
        ToolTip1.SetToolTip(CBx_AxisColor4, "Sets Axis Label Color")
        '
        'CBx_AxisSize4
        '
        CBx_AxisSize4.FormattingEnabled = True
        CBx_AxisSize4.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        CBx_AxisSize4.Location = New System.Drawing.Point(84, 34)
        CBx_AxisSize4.Name = "CBx_AxisSize4"
        CBx_AxisSize4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisSize4.TabIndex = 9
        CBx_AxisSize4.Text = "Axis Font Size"
        ToolTip1.SetToolTip(CBx_AxisSize4, "Sets Axis Label Size")
        '
        'CBx_AxisStyle4
        '
        CBx_AxisStyle4.FormattingEnabled = True
        CBx_AxisStyle4.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        CBx_AxisStyle4.Location = New System.Drawing.Point(85, 7)
        CBx_AxisStyle4.Name = "CBx_AxisStyle4"
        CBx_AxisStyle4.Size = New System.Drawing.Size(180, 21)
        CBx_AxisStyle4.TabIndex = 8
        CBx_AxisStyle4.Text = "Axis Style"
        ToolTip1.SetToolTip(CBx_AxisStyle4, "Sets Axis Label Style")
        '
        'Panel30
        '
        Panel30.BackColor = System.Drawing.Color.White
        Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel30.Controls.Add(Label128)
        Panel30.Controls.Add(CBx_LineColor4)
        Panel30.Controls.Add(Label129)
        Panel30.Controls.Add(Label130)
        Panel30.Controls.Add(Txt_YAxis4)
        Panel30.Controls.Add(Txt_XAxis4)
        Panel30.Location = New System.Drawing.Point(7, 8)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(277, 101)
        Panel30.TabIndex = 14
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Location = New System.Drawing.Point(13, 72)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(54, 13)
        Label128.TabIndex = 19
        Label128.Text = "Line Color"
        '
        'CBx_LineColor4
        '
        CBx_LineColor4.FormattingEnabled = True
        CBx_LineColor4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        CBx_LineColor4.Location = New System.Drawing.Point(85, 67)
        CBx_LineColor4.Name = "CBx_LineColor4"
        CBx_LineColor4.Size = New System.Drawing.Size(180, 21)
        CBx_LineColor4.TabIndex = 18
        CBx_LineColor4.Text = "Line Color"
        ToolTip1.SetToolTip(CBx_LineColor4, "Sets Series Line Color")
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.Location = New System.Drawing.Point(13, 46)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(59, 13)
        Label129.TabIndex = 4
        Label129.Text = "Y Axis Title"
        '
        'Label130
        '
        Label130.AutoSize = True
        Label130.Location = New System.Drawing.Point(13, 17)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(59, 13)
        Label130.TabIndex = 3
        Label130.Text = "X Axis Title"
        '
        'Txt_YAxis4
        '
        Txt_YAxis4.Location = New System.Drawing.Point(85, 39)
        Txt_YAxis4.Name = "Txt_YAxis4"
        Txt_YAxis4.Size = New System.Drawing.Size(180, 20)
        Txt_YAxis4.TabIndex = 2
        Txt_YAxis4.Text = "Y Axis"
        Txt_YAxis4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XAxis4
        '
        Txt_XAxis4.Location = New System.Drawing.Point(85, 10)
        Txt_XAxis4.Name = "Txt_XAxis4"
        Txt_XAxis4.Size = New System.Drawing.Size(180, 20)
        Txt_XAxis4.TabIndex = 1
        Txt_XAxis4.Text = "X Axis"
        Txt_XAxis4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        TabPage5.BackgroundImage = My.Resources.Resources.MainForm2
        TabPage5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        TabPage5.Controls.Add(Btn_Store5)
        TabPage5.Controls.Add(Btn_Settings4_5)
        TabPage5.Controls.Add(Btn_Settings3_5)
        TabPage5.Controls.Add(Btn_Settings2_5)
        TabPage5.Controls.Add(Btn_Settings1_5)
        TabPage5.Controls.Add(Btn_default5)
        TabPage5.Controls.Add(Panel31)
        TabPage5.Controls.Add(Panel32)
        TabPage5.Controls.Add(Panel33)
        TabPage5.Controls.Add(Panel34)
        TabPage5.Controls.Add(Panel35)
        TabPage5.Controls.Add(Panel36)
        TabPage5.Location = New System.Drawing.Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Size = New System.Drawing.Size(584, 505)
        TabPage5.TabIndex = 4
        TabPage5.Text = "Graph 5"
        TabPage5.UseVisualStyleBackColor = True
        '
        'Btn_Store5
        '
        Btn_Store5.Location = New System.Drawing.Point(510, 475)
        Btn_Store5.Name = "Btn_Store5"
        Btn_Store5.Size = New System.Drawing.Size(57, 22)
        Btn_Store5.TabIndex = 25
        Btn_Store5.Text = "Store"
        ToolTip1.SetToolTip(Btn_Store5, "Store Current Settings")
        Btn_Store5.UseVisualStyleBackColor = True
        '
        'Btn_Settings4_5
        '
        Btn_Settings4_5.Location = New System.Drawing.Point(418, 475)
        Btn_Settings4_5.Name = "Btn_Settings4_5"
        Btn_Settings4_5.Size = New System.Drawing.Size(81, 22)
        Btn_Settings4_5.TabIndex = 24
        Btn_Settings4_5.Text = "Settings 4"
        ToolTip1.SetToolTip(Btn_Settings4_5, "Implements Settings 4")
        Btn_Settings4_5.UseVisualStyleBackColor = True
        '
        'Btn_Settings3_5
        '
        Btn_Settings3_5.Location = New System.Drawing.Point(319, 475)
        Btn_Settings3_5.Name = "Btn_Settings3_5"
        Btn_Settings3_5.Size = New System.Drawing.Size(81, 22)
        Btn_Settings3_5.TabIndex = 23
        Btn_Settings3_5.Text = "Settings 3"
        ToolTip1.SetToolTip(Btn_Settings3_5, "Implements Settings 3")
        Btn_Settings3_5.UseVisualStyleBackColor = True
        '
        'Btn_Settings2_5
        '
        Btn_Settings2_5.Location = New System.Drawing.Point(223, 475)
        Btn_Settings2_5.Name = "Btn_Settings2_5"
        Btn_Settings2_5.Size = New System.Drawing.Size(81, 22)
        Btn_Settings2_5.TabIndex = 22
        Btn_Settings2_5.Text = "Settings 2"
        ToolTip1.SetToolTip(Btn_Settings2_5, "Implements Settings 2")
        Btn_Settings2_5.UseVisualStyleBackColor = True
        '
        'Btn_Settings1_5
        '
        Btn_Settings1_5.Location = New System.Drawing.Point(121, 475)
        Btn_Settings1_5.Name = "Btn_Settings1_5"
        Btn_Settings1_5.Size = New System.Drawing.Size(81, 22)
        Btn_Settings1_5.TabIndex = 21
        Btn_Settings1_5.Text = "Settings 1"
        ToolTip1.SetToolTip(Btn_Settings1_5, "Implements Settings 1")
        Btn_Settings1_5.UseVisualStyleBackColor = True
        '
        'Btn_default5
        '
        Btn_default5.Location = New System.Drawing.Point(22, 475)
    End Sub
End Class
