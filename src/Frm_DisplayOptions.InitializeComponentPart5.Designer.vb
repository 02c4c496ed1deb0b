Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Btn_default5
        '
        Me.Btn_default5.Name = "Btn_default5"
        Me.Btn_default5.Size = New System.Drawing.Size(81, 22)
        Me.Btn_default5.TabIndex = 20
        Me.Btn_default5.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Btn_default5, "Returns Settings to Default")
        Me.Btn_default5.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.White
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel31.Controls.Add(Me.Chk_ReverseX5)
        Me.Panel31.Controls.Add(Me.Chk_XStartsAtZero5)
        Me.Panel31.Controls.Add(Me.Chk_ReverseY5)
        Me.Panel31.Controls.Add(Me.Chk_YStartsAtZero5)
        Me.Panel31.Location = New System.Drawing.Point(290, 386)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(284, 78)
        Me.Panel31.TabIndex = 19
        '
        'Chk_ReverseX5
        '
        Me.Chk_ReverseX5.AutoSize = True
        Me.Chk_ReverseX5.Location = New System.Drawing.Point(27, 42)
        Me.Chk_ReverseX5.Name = "Chk_ReverseX5"
        Me.Chk_ReverseX5.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseX5.TabIndex = 3
        Me.Chk_ReverseX5.Text = "Reverse X Axis"
        Me.Chk_ReverseX5.UseVisualStyleBackColor = True
        '
        'Chk_XStartsAtZero5
        '
        Me.Chk_XStartsAtZero5.AutoSize = True
        Me.Chk_XStartsAtZero5.Location = New System.Drawing.Point(27, 14)
        Me.Chk_XStartsAtZero5.Name = "Chk_XStartsAtZero5"
        Me.Chk_XStartsAtZero5.Size = New System.Drawing.Size(101, 17)
        Me.Chk_XStartsAtZero5.TabIndex = 2
        Me.Chk_XStartsAtZero5.Text = "X Starts At Zero"
        Me.Chk_XStartsAtZero5.UseVisualStyleBackColor = True
        '
        'Chk_ReverseY5
        '
        Me.Chk_ReverseY5.AutoSize = True
        Me.Chk_ReverseY5.Location = New System.Drawing.Point(151, 42)
        Me.Chk_ReverseY5.Name = "Chk_ReverseY5"
        Me.Chk_ReverseY5.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseY5.TabIndex = 1
        Me.Chk_ReverseY5.Text = "Reverse Y Axis"
        Me.Chk_ReverseY5.UseVisualStyleBackColor = True
        '
        'Chk_YStartsAtZero5
        '
        Me.Chk_YStartsAtZero5.AutoSize = True
        Me.Chk_YStartsAtZero5.Location = New System.Drawing.Point(151, 14)
        Me.Chk_YStartsAtZero5.Name = "Chk_YStartsAtZero5"
        Me.Chk_YStartsAtZero5.Size = New System.Drawing.Size(101, 17)
        Me.Chk_YStartsAtZero5.TabIndex = 0
        Me.Chk_YStartsAtZero5.Text = "Y Starts At Zero"
        Me.Chk_YStartsAtZero5.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.White
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.Label131)
        Me.Panel32.Controls.Add(Me.Label132)
        Me.Panel32.Controls.Add(Me.Label133)
        Me.Panel32.Controls.Add(Me.Label134)
        Me.Panel32.Controls.Add(Me.Txt_AxisLineSize5)
        Me.Panel32.Controls.Add(Me.CBx_AxisEnds5)
        Me.Panel32.Controls.Add(Me.CBx_AxisLineStyle5)
        Me.Panel32.Controls.Add(Me.CBx_AxisLineColor5)
        Me.Panel32.Location = New System.Drawing.Point(7, 343)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(277, 121)
        Me.Panel32.TabIndex = 18
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(5, 14)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(76, 13)
        Me.Label131.TabIndex = 25
        Me.Label131.Text = "Axis Line Color"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(5, 41)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(75, 13)
        Me.Label132.TabIndex = 24
        Me.Label132.Text = "Axis Line Style"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(5, 68)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(74, 13)
        Me.Label133.TabIndex = 23
        Me.Label133.Text = "Axis End Style"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(10, 90)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(72, 13)
        Me.Label134.TabIndex = 22
        Me.Label134.Text = "Axis Line Size"
        '
        'Txt_AxisLineSize5
        '
        Me.Txt_AxisLineSize5.Location = New System.Drawing.Point(90, 87)
        Me.Txt_AxisLineSize5.Name = "Txt_AxisLineSize5"
        Me.Txt_AxisLineSize5.Size = New System.Drawing.Size(44, 20)
        Me.Txt_AxisLineSize5.TabIndex = 21
        Me.Txt_AxisLineSize5.Text = "1"
        Me.Txt_AxisLineSize5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AxisLineSize5, "Width of Axis Lines (1 to 16)")
        '
        'CBx_AxisEnds5
        '
        Me.CBx_AxisEnds5.FormattingEnabled = True
        Me.CBx_AxisEnds5.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        Me.CBx_AxisEnds5.Location = New System.Drawing.Point(84, 60)
        Me.CBx_AxisEnds5.Name = "CBx_AxisEnds5"
        Me.CBx_AxisEnds5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisEnds5.TabIndex = 13
        Me.CBx_AxisEnds5.Text = "Axis Ends"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisEnds5, "Sets the end of the axis")
        '
        'CBx_AxisLineStyle5
        '
        Me.CBx_AxisLineStyle5.FormattingEnabled = True
        Me.CBx_AxisLineStyle5.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_AxisLineStyle5.Location = New System.Drawing.Point(84, 33)
        Me.CBx_AxisLineStyle5.Name = "CBx_AxisLineStyle5"
        Me.CBx_AxisLineStyle5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineStyle5.TabIndex = 12
        Me.CBx_AxisLineStyle5.Text = "Axis Line Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineStyle5, "Sets Axis Line Style")
        '
        'CBx_AxisLineColor5
        '
        Me.CBx_AxisLineColor5.FormattingEnabled = True
        Me.CBx_AxisLineColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisLineColor5.Location = New System.Drawing.Point(84, 6)
        Me.CBx_AxisLineColor5.Name = "CBx_AxisLineColor5"
        Me.CBx_AxisLineColor5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineColor5.TabIndex = 11
        Me.CBx_AxisLineColor5.Text = "Axis Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineColor5, "Sets Axis Line Color")
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.White
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel33.Controls.Add(Me.Label135)
        Me.Panel33.Controls.Add(Me.Label136)
        Me.Panel33.Controls.Add(Me.Txt_YMinorTics5)
        Me.Panel33.Controls.Add(Me.Txt_YMajorTics5)
        Me.Panel33.Controls.Add(Me.Txt_XMajorTics5)
        Me.Panel33.Controls.Add(Me.Txt_XMinorTics5)
        Me.Panel33.Controls.Add(Me.Chk_XMinorTics5)
        Me.Panel33.Controls.Add(Me.Chk_YMinroTics5)
        Me.Panel33.Location = New System.Drawing.Point(290, 300)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(284, 80)
        Me.Panel33.TabIndex = 17
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(10, 12)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(72, 13)
        Me.Label135.TabIndex = 27
        Me.Label135.Text = "X Major Ticks"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(154, 13)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(72, 13)
        Me.Label136.TabIndex = 24
        Me.Label136.Text = "Y Major Ticks"
        '
        'Txt_YMinorTics5
        '
        Me.Txt_YMinorTics5.Location = New System.Drawing.Point(230, 41)
        Me.Txt_YMinorTics5.Name = "Txt_YMinorTics5"
        Me.Txt_YMinorTics5.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMinorTics5.TabIndex = 6
        Me.Txt_YMinorTics5.Text = "Y Minor Ticks"
        Me.Txt_YMinorTics5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_YMajorTics5
        '
        Me.Txt_YMajorTics5.Location = New System.Drawing.Point(230, 10)
        Me.Txt_YMajorTics5.Name = "Txt_YMajorTics5"
        Me.Txt_YMajorTics5.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMajorTics5.TabIndex = 5
        Me.Txt_YMajorTics5.Text = "Y Major Ticks"
        Me.Txt_YMajorTics5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMajorTics5
        '
        Me.Txt_XMajorTics5.Location = New System.Drawing.Point(91, 8)
        Me.Txt_XMajorTics5.Name = "Txt_XMajorTics5"
        Me.Txt_XMajorTics5.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMajorTics5.TabIndex = 4
        Me.Txt_XMajorTics5.Text = "X Major Ticks"
        Me.Txt_XMajorTics5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMinorTics5
        '
        Me.Txt_XMinorTics5.Location = New System.Drawing.Point(91, 41)
        Me.Txt_XMinorTics5.Name = "Txt_XMinorTics5"
        Me.Txt_XMinorTics5.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMinorTics5.TabIndex = 3
        Me.Txt_XMinorTics5.Text = "X Minor Ticks"
        Me.Txt_XMinorTics5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_XMinorTics5
        '
        Me.Chk_XMinorTics5.AutoSize = True
        Me.Chk_XMinorTics5.Location = New System.Drawing.Point(5, 43)
        Me.Chk_XMinorTics5.Name = "Chk_XMinorTics5"
        Me.Chk_XMinorTics5.Size = New System.Drawing.Size(91, 17)
        Me.Chk_XMinorTics5.TabIndex = 28
        Me.Chk_XMinorTics5.Text = "X Minor Ticks"
        Me.Chk_XMinorTics5.UseVisualStyleBackColor = True
        '
        'Chk_YMinroTics5
        '
        Me.Chk_YMinroTics5.AutoSize = True
        Me.Chk_YMinroTics5.Location = New System.Drawing.Point(145, 44)
        Me.Chk_YMinroTics5.Name = "Chk_YMinroTics5"
        Me.Chk_YMinroTics5.Size = New System.Drawing.Size(91, 17)
        Me.Chk_YMinroTics5.TabIndex = 29
        Me.Chk_YMinroTics5.Text = "Y Minor Ticks"
        Me.Chk_YMinroTics5.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.White
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel34.Controls.Add(Me.Label137)
        Me.Panel34.Controls.Add(Me.CBx_LegendColor5)
        Me.Panel34.Controls.Add(Me.Label138)
        Me.Panel34.Controls.Add(Me.CBx_BackColor5)
        Me.Panel34.Controls.Add(Me.Label139)
        Me.Panel34.Controls.Add(Me.Label140)
        Me.Panel34.Controls.Add(Me.Label141)
        Me.Panel34.Controls.Add(Me.Label142)
        Me.Panel34.Controls.Add(Me.Label143)
        Me.Panel34.Controls.Add(Me.CBx_Background5)
        Me.Panel34.Controls.Add(Me.Label144)
        Me.Panel34.Controls.Add(Me.Label145)
        Me.Panel34.Controls.Add(Me.Txt_YGridInterval5)
        Me.Panel34.Controls.Add(Me.Txt_XGridInterval5)
        Me.Panel34.Controls.Add(Me.Txt_YGridLineWidth5)
        Me.Panel34.Controls.Add(Me.Txt_XGridLineWidth5)
        Me.Panel34.Controls.Add(Me.CBx_YGridColor5)
        Me.Panel34.Controls.Add(Me.CBx_XGridCOlor5)
        Me.Panel34.Controls.Add(Me.CBx_YGridStyle5)
        Me.Panel34.Controls.Add(Me.CBx_XGridStyle5)
        Me.Panel34.Controls.Add(Me.Chk_YGridOn5)
        Me.Panel34.Controls.Add(Me.Chk_XGridOn5)
        Me.Panel34.Location = New System.Drawing.Point(290, 8)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(284, 286)
        Me.Panel34.TabIndex = 16
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(10, 257)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(70, 13)
        Me.Label137.TabIndex = 31
        Me.Label137.Text = "Legend Color"
        '
        'CBx_LegendColor5
        '
        Me.CBx_LegendColor5.FormattingEnabled = True
        Me.CBx_LegendColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_LegendColor5.Location = New System.Drawing.Point(117, 254)
        Me.CBx_LegendColor5.Name = "CBx_LegendColor5"
        Me.CBx_LegendColor5.Size = New System.Drawing.Size(157, 21)
        Me.CBx_LegendColor5.TabIndex = 30
        Me.CBx_LegendColor5.Text = "Legend Color "
        Me.ToolTip1.SetToolTip(Me.CBx_LegendColor5, "Sets Color of Legend Background")
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(11, 230)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(59, 13)
        Me.Label138.TabIndex = 29
        Me.Label138.Text = "Back Color"
        '
        'CBx_BackColor5
        '
        Me.CBx_BackColor5.FormattingEnabled = True
        Me.CBx_BackColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_BackColor5.Location = New System.Drawing.Point(118, 227)
        Me.CBx_BackColor5.Name = "CBx_BackColor5"
        Me.CBx_BackColor5.Size = New System.Drawing.Size(157, 21)
        Me.CBx_BackColor5.TabIndex = 28
        Me.CBx_BackColor5.Text = "Background Color"
        Me.ToolTip1.SetToolTip(Me.CBx_BackColor5, "Sets Color of Background")
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(10, 202)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(59, 13)
        Me.Label139.TabIndex = 27
        Me.Label139.Text = "Chart Color"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(8, 124)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(63, 13)
        Me.Label140.TabIndex = 26
        Me.Label140.Text = "Y Grid Color"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(10, 97)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(63, 13)
        Me.Label141.TabIndex = 25
        Me.Label141.Text = "X Grid Color"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(8, 70)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(62, 13)
        Me.Label142.TabIndex = 24
        Me.Label142.Text = "Y Grid Style"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(8, 41)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(62, 13)
        Me.Label143.TabIndex = 23
        Me.Label143.Text = "X Grid Style"
        '
        'CBx_Background5
        '
        Me.CBx_Background5.FormattingEnabled = True
        Me.CBx_Background5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_Background5.Location = New System.Drawing.Point(117, 199)
        Me.CBx_Background5.Name = "CBx_Background5"
        Me.CBx_Background5.Size = New System.Drawing.Size(157, 21)
        Me.CBx_Background5.TabIndex = 22
        Me.CBx_Background5.Text = "Chart Color"
        Me.ToolTip1.SetToolTip(Me.CBx_Background5, "Sets Color of Chart Background")
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(8, 172)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(67, 13)
        Me.Label144.TabIndex = 21
        Me.Label144.Text = "Grid Interval "
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(8, 150)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(96, 13)
        Me.Label145.TabIndex = 20
        Me.Label145.Text = "Grid Size (X and Y)"
        '
        'Txt_YGridInterval5
        '
        Me.Txt_YGridInterval5.Location = New System.Drawing.Point(176, 169)
        Me.Txt_YGridInterval5.Name = "Txt_YGridInterval5"
        Me.Txt_YGridInterval5.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridInterval5.TabIndex = 19
        Me.Txt_YGridInterval5.Text = "1"
        Me.Txt_YGridInterval5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridInterval5, "Interval Between  Y Grid in Scale")
        '
        'Txt_XGridInterval5
        '
        Me.Txt_XGridInterval5.Location = New System.Drawing.Point(118, 169)
        Me.Txt_XGridInterval5.Name = "Txt_XGridInterval5"
        Me.Txt_XGridInterval5.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridInterval5.TabIndex = 18
        Me.Txt_XGridInterval5.Text = "1"
        Me.Txt_XGridInterval5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridInterval5, "Interval Between  X Grid Points in data points")
        '
        'Txt_YGridLineWidth5
        '
        Me.Txt_YGridLineWidth5.Location = New System.Drawing.Point(176, 143)
        Me.Txt_YGridLineWidth5.Name = "Txt_YGridLineWidth5"
        Me.Txt_YGridLineWidth5.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridLineWidth5.TabIndex = 17
        Me.Txt_YGridLineWidth5.Text = "1"
        Me.Txt_YGridLineWidth5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridLineWidth5, "Width of Grid Lines (1 to 16)")
        '
        'Txt_XGridLineWidth5
        '
        Me.Txt_XGridLineWidth5.Location = New System.Drawing.Point(117, 143)
        Me.Txt_XGridLineWidth5.Name = "Txt_XGridLineWidth5"
        Me.Txt_XGridLineWidth5.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridLineWidth5.TabIndex = 16
        Me.Txt_XGridLineWidth5.Text = "1"
        Me.Txt_XGridLineWidth5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridLineWidth5, "Width of Grid Lines (1 to 16)")
        '
        'CBx_YGridColor5
        '
        Me.CBx_YGridColor5.FormattingEnabled = True
        Me.CBx_YGridColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_YGridColor5.Location = New System.Drawing.Point(94, 116)
        Me.CBx_YGridColor5.Name = "CBx_YGridColor5"
        Me.CBx_YGridColor5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridColor5.TabIndex = 15
        Me.CBx_YGridColor5.Text = "Y Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_YGridColor5, "Sets the Color of the Y Grid Lines")
        '
        'CBx_XGridCOlor5
        '
        Me.CBx_XGridCOlor5.FormattingEnabled = True
        Me.CBx_XGridCOlor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_XGridCOlor5.Location = New System.Drawing.Point(93, 89)
        Me.CBx_XGridCOlor5.Name = "CBx_XGridCOlor5"
        Me.CBx_XGridCOlor5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridCOlor5.TabIndex = 14
        Me.CBx_XGridCOlor5.Text = "X Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_XGridCOlor5, "Sets the Color of the X Grid Lines")
        '
        'CBx_YGridStyle5
        '
        Me.CBx_YGridStyle5.FormattingEnabled = True
        Me.CBx_YGridStyle5.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_YGridStyle5.Location = New System.Drawing.Point(93, 62)
        Me.CBx_YGridStyle5.Name = "CBx_YGridStyle5"
        Me.CBx_YGridStyle5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridStyle5.TabIndex = 13
        Me.CBx_YGridStyle5.Text = "Y Grid Style"
        '
        'CBx_XGridStyle5
        '
        Me.CBx_XGridStyle5.FormattingEnabled = True
        Me.CBx_XGridStyle5.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_XGridStyle5.Location = New System.Drawing.Point(93, 35)
        Me.CBx_XGridStyle5.Name = "CBx_XGridStyle5"
        Me.CBx_XGridStyle5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridStyle5.TabIndex = 12
        Me.CBx_XGridStyle5.Text = "X Grid Style"
        '
        'Chk_YGridOn5
        '
        Me.Chk_YGridOn5.AutoSize = True
        Me.Chk_YGridOn5.Checked = True
        Me.Chk_YGridOn5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_YGridOn5.Location = New System.Drawing.Point(99, 9)
        Me.Chk_YGridOn5.Name = "Chk_YGridOn5"
        Me.Chk_YGridOn5.Size = New System.Drawing.Size(72, 17)
        Me.Chk_YGridOn5.TabIndex = 11
        Me.Chk_YGridOn5.Text = "Y Grid On"
        Me.Chk_YGridOn5.UseVisualStyleBackColor = True
        '
        'Chk_XGridOn5
        '
        Me.Chk_XGridOn5.AutoSize = True
        Me.Chk_XGridOn5.Checked = True
        Me.Chk_XGridOn5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_XGridOn5.Location = New System.Drawing.Point(21, 9)
        Me.Chk_XGridOn5.Name = "Chk_XGridOn5"
        Me.Chk_XGridOn5.Size = New System.Drawing.Size(72, 17)
        Me.Chk_XGridOn5.TabIndex = 10
        Me.Chk_XGridOn5.Text = "X Grid On"
        Me.Chk_XGridOn5.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.White
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.Label146)
        Me.Panel35.Controls.Add(Me.CBx_NumberFontSize5)
        Me.Panel35.Controls.Add(Me.Label147)
        Me.Panel35.Controls.Add(Me.Label148)
        Me.Panel35.Controls.Add(Me.Label149)
        Me.Panel35.Controls.Add(Me.Label150)
        Me.Panel35.Controls.Add(Me.Label151)
        Me.Panel35.Controls.Add(Me.Label152)
        Me.Panel35.Controls.Add(Me.Label153)
        Me.Panel35.Controls.Add(Me.CBx_YNumberFormat5)
        Me.Panel35.Controls.Add(Me.CBx_XNumberFormat5)
        Me.Panel35.Controls.Add(Me.CBx_AxisFont5)
        Me.Panel35.Controls.Add(Me.CBx_YLabelOrient5)
        Me.Panel35.Controls.Add(Me.CBx_AxisColor5)
        Me.Panel35.Controls.Add(Me.CBx_AxisSize5)
        Me.Panel35.Controls.Add(Me.CBx_AxisStyle5)
        Me.Panel35.Location = New System.Drawing.Point(7, 115)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(277, 222)
        Me.Panel35.TabIndex = 15
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(5, 193)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(71, 13)
        Me.Label146.TabIndex = 23
        Me.Label146.Text = "No. Font Size"
        '
        'CBx_NumberFontSize5
        '
        Me.CBx_NumberFontSize5.FormattingEnabled = True
        Me.CBx_NumberFontSize5.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_NumberFontSize5.Location = New System.Drawing.Point(84, 188)
        Me.CBx_NumberFontSize5.Name = "CBx_NumberFontSize5"
        Me.CBx_NumberFontSize5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_NumberFontSize5.TabIndex = 22
        Me.CBx_NumberFontSize5.Text = "No. Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_NumberFontSize5, "Sets size of Axis Numbers")
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(5, 168)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(69, 13)
        Me.Label147.TabIndex = 21
        Me.Label147.Text = "Y No. Format"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(5, 141)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(69, 13)
        Me.Label148.TabIndex = 20
        Me.Label148.Text = "X No. Format"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(5, 113)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(79, 13)
        Me.Label149.TabIndex = 19
        Me.Label149.Text = "Axis Label Font"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(5, 90)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(77, 13)
        Me.Label150.TabIndex = 18
        Me.Label150.Text = "Y Label Orient."
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(13, 68)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(60, 13)
        Me.Label151.TabIndex = 17
        Me.Label151.Text = "Label Color"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(5, 42)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(73, 13)
        Me.Label152.TabIndex = 16
        Me.Label152.Text = "Axis Font Size"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(13, 15)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(52, 13)
        Me.Label153.TabIndex = 15
        Me.Label153.Text = "Axis Style"
        '
        'CBx_YNumberFormat5
        '
        Me.CBx_YNumberFormat5.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.CBx_YNumberFormat5.FormattingEnabled = True
        Me.CBx_YNumberFormat5.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.CBx_YNumberFormat5.Location = New System.Drawing.Point(84, 160)
        Me.CBx_YNumberFormat5.Name = "CBx_YNumberFormat5"
        Me.CBx_YNumberFormat5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YNumberFormat5.TabIndex = 14
        Me.CBx_YNumberFormat5.Text = "Y Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_YNumberFormat5, "Sets the number format for the Y axis")
        '
        'CBx_XNumberFormat5
        '
        Me.CBx_XNumberFormat5.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.CBx_XNumberFormat5.FormattingEnabled = True
        Me.CBx_XNumberFormat5.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.CBx_XNumberFormat5.Location = New System.Drawing.Point(85, 133)
        Me.CBx_XNumberFormat5.Name = "CBx_XNumberFormat5"
        Me.CBx_XNumberFormat5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XNumberFormat5.TabIndex = 13
        Me.CBx_XNumberFormat5.Text = "X Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_XNumberFormat5, "Sets the number format for the X axis")
        '
        'CBx_AxisFont5
        '
        Me.CBx_AxisFont5.FormattingEnabled = True
        Me.CBx_AxisFont5.Location = New System.Drawing.Point(84, 107)
        Me.CBx_AxisFont5.Name = "CBx_AxisFont5"
        Me.CBx_AxisFont5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisFont5.TabIndex = 12
        Me.CBx_AxisFont5.Text = "Axis Label Font"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisFont5, "Sets the Font of the Axis Labels")
        '
        'CBx_YLabelOrient5
        '
        Me.CBx_YLabelOrient5.FormattingEnabled = True
        Me.CBx_YLabelOrient5.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        Me.CBx_YLabelOrient5.Location = New System.Drawing.Point(84, 82)
        Me.CBx_YLabelOrient5.Name = "CBx_YLabelOrient5"
        Me.CBx_YLabelOrient5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YLabelOrient5.TabIndex = 11
        Me.CBx_YLabelOrient5.Text = "Y Label Orientation"
        Me.ToolTip1.SetToolTip(Me.CBx_YLabelOrient5, "Sets the Orientation of the Y Axis Label")
        '
        'CBx_AxisColor5
        '
        Me.CBx_AxisColor5.FormattingEnabled = True
        Me.CBx_AxisColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisColor5.Location = New System.Drawing.Point(85, 60)
        Me.CBx_AxisColor5.Name = "CBx_AxisColor5"
        Me.CBx_AxisColor5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisColor5.TabIndex = 10
        Me.CBx_AxisColor5.Text = "Axis Label Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisColor5, "Sets Axis Label Color")
        '
        'CBx_AxisSize5
        '
        Me.CBx_AxisSize5.FormattingEnabled = True
        Me.CBx_AxisSize5.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_AxisSize5.Location = New System.Drawing.Point(84, 34)
        Me.CBx_AxisSize5.Name = "CBx_AxisSize5"
        Me.CBx_AxisSize5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisSize5.TabIndex = 9
        Me.CBx_AxisSize5.Text = "Axis Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisSize5, "Sets Axis Label Size")
        '
        'CBx_AxisStyle5
        '
        Me.CBx_AxisStyle5.FormattingEnabled = True
        Me.CBx_AxisStyle5.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        Me.CBx_AxisStyle5.Location = New System.Drawing.Point(85, 7)
        Me.CBx_AxisStyle5.Name = "CBx_AxisStyle5"
        Me.CBx_AxisStyle5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisStyle5.TabIndex = 8
        Me.CBx_AxisStyle5.Text = "Axis Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisStyle5, "Sets Axis Label Style")
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.White
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.Label154)
        Me.Panel36.Controls.Add(Me.CBx_LineColor5)
        Me.Panel36.Controls.Add(Me.Label155)
        Me.Panel36.Controls.Add(Me.Label156)
        Me.Panel36.Controls.Add(Me.Txt_YAxis5)
        Me.Panel36.Controls.Add(Me.Txt_XAxis5)
        Me.Panel36.Location = New System.Drawing.Point(7, 8)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(277, 101)
        Me.Panel36.TabIndex = 14
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(13, 72)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(54, 13)
        Me.Label154.TabIndex = 19
        Me.Label154.Text = "Line Color"
        '
        'CBx_LineColor5
        '
        Me.CBx_LineColor5.FormattingEnabled = True
        Me.CBx_LineColor5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_LineColor5.Location = New System.Drawing.Point(85, 67)
        Me.CBx_LineColor5.Name = "CBx_LineColor5"
        Me.CBx_LineColor5.Size = New System.Drawing.Size(180, 21)
        Me.CBx_LineColor5.TabIndex = 18
        Me.CBx_LineColor5.Text = "Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_LineColor5, "Sets Series Line Color")
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(13, 46)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(59, 13)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "Y Axis Title"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(13, 17)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(59, 13)
        Me.Label156.TabIndex = 3
        Me.Label156.Text = "X Axis Title"
        '
        'Txt_YAxis5
        '
        Me.Txt_YAxis5.Location = New System.Drawing.Point(85, 39)
        Me.Txt_YAxis5.Name = "Txt_YAxis5"
        Me.Txt_YAxis5.Size = New System.Drawing.Size(180, 20)
        Me.Txt_YAxis5.TabIndex = 2
        Me.Txt_YAxis5.Text = "Y Axis"
        Me.Txt_YAxis5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XAxis5
        '
        Me.Txt_XAxis5.Location = New System.Drawing.Point(85, 10)
        Me.Txt_XAxis5.Name = "Txt_XAxis5"
        Me.Txt_XAxis5.Size = New System.Drawing.Size(180, 20)
        Me.Txt_XAxis5.TabIndex = 1
        Me.Txt_XAxis5.Text = "X Axis"
        Me.Txt_XAxis5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(505, 473)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(57, 22)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Store"
        Me.ToolTip1.SetToolTip(Me.Button1, "Store Current Settings")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(413, 473)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 22)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Settings 4"
        Me.ToolTip1.SetToolTip(Me.Button2, "Implements Settings 4")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(314, 473)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 22)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "Settings 3"
        Me.ToolTip1.SetToolTip(Me.Button3, "Implements Settings 3")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(218, 473)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(81, 22)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Settings 2"
        Me.ToolTip1.SetToolTip(Me.Button4, "Implements Settings 2")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(116, 473)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(81, 22)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Settings 1"
        Me.ToolTip1.SetToolTip(Me.Button5, "Implements Settings 1")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(17, 473)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(81, 22)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Button6, "Returns Settings to Default")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(90, 87)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1.TabIndex = 21
        Me.TextBox1.Text = "1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Width of Axis Lines (1 to 16)")
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        Me.ComboBox1.Location = New System.Drawing.Point(84, 60)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox1.TabIndex = 13
        Me.ComboBox1.Text = "Axis Ends"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Sets the end of the axis")
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.ComboBox2.Location = New System.Drawing.Point(84, 33)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.Text = "Axis Line Style"
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "Sets Axis Line Style")
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.ComboBox3.Location = New System.Drawing.Point(84, 6)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox3.TabIndex = 11
        Me.ComboBox3.Text = "Axis Line Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox3, "Sets Axis Line Color")
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.ComboBox4.Location = New System.Drawing.Point(117, 254)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox4.TabIndex = 30
        Me.ComboBox4.Text = "Legend Color "
        Me.ToolTip1.SetToolTip(Me.ComboBox4, "Sets Color of Legend Background")
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.ComboBox5.Location = New System.Drawing.Point(118, 227)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox5.TabIndex = 28
        Me.ComboBox5.Text = "Background Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox5, "Sets Color of Background")
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.ComboBox6.Location = New System.Drawing.Point(117, 199)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox6.TabIndex = 22
        Me.ComboBox6.Text = "Chart Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox6, "Sets Color of Chart Background")
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(176, 169)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(44, 20)
        Me.TextBox6.TabIndex = 19
        Me.TextBox6.Text = "1"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox6, "Interval Between  Y Grid in Scale")
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(118, 169)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(44, 20)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.Text = "1"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox7, "Interval Between  X Grid Points in data points")
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(176, 143)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(44, 20)
        Me.TextBox8.TabIndex = 17
        Me.TextBox8.Text = "1"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox8, "Width of Grid Lines (1 to 16)")
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(117, 143)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(44, 20)
        Me.TextBox9.TabIndex = 16
        Me.TextBox9.Text = "1"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox9, "Width of Grid Lines (1 to 16)")
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.ComboBox7.Location = New System.Drawing.Point(94, 116)
        Me.ComboBox7.Name = "ComboBox7"
    End Sub

End Class
