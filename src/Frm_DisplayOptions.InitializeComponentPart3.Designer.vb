Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(13, 15)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(52, 13)
        Me.Label75.TabIndex = 15
        Me.Label75.Text = "Axis Style"
        '
        'CBx_YNumberFormat2
        '
        Me.CBx_YNumberFormat2.AutoCompleteCustomSource.AddRange(New String() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Time", _
                    "Percentage"})
        Me.CBx_YNumberFormat2.FormattingEnabled = True
        Me.CBx_YNumberFormat2.Items.AddRange(New Object() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Time", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Percentage"})
        Me.CBx_YNumberFormat2.Location = New System.Drawing.Point(84, 160)
        Me.CBx_YNumberFormat2.Name = "CBx_YNumberFormat2"
        Me.CBx_YNumberFormat2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YNumberFormat2.TabIndex = 14
        Me.CBx_YNumberFormat2.Text = "Y Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_YNumberFormat2, "Sets the number format for the Y axis")
        '
        'CBx_XNumberFormat2
        '
        Me.CBx_XNumberFormat2.AutoCompleteCustomSource.AddRange(New String() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Time", _
                    "Percentage"})
        Me.CBx_XNumberFormat2.FormattingEnabled = True
        Me.CBx_XNumberFormat2.Items.AddRange(New Object() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Time", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Percentage"})
        Me.CBx_XNumberFormat2.Location = New System.Drawing.Point(85, 133)
        Me.CBx_XNumberFormat2.Name = "CBx_XNumberFormat2"
        Me.CBx_XNumberFormat2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XNumberFormat2.TabIndex = 13
        Me.CBx_XNumberFormat2.Text = "X Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_XNumberFormat2, "Sets the number format for the X axis")
        '
        'Cbx_AxisFont2
        '
        Me.Cbx_AxisFont2.FormattingEnabled = True
        Me.Cbx_AxisFont2.Location = New System.Drawing.Point(84, 107)
        Me.Cbx_AxisFont2.Name = "Cbx_AxisFont2"
        Me.Cbx_AxisFont2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisFont2.TabIndex = 12
        Me.Cbx_AxisFont2.Text = "Axis Label Font"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisFont2, "Sets the Font of the Axis Labels")
        '
        'CBx_YLabelOrient2
        '
        Me.CBx_YLabelOrient2.FormattingEnabled = True
        Me.CBx_YLabelOrient2.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        Me.CBx_YLabelOrient2.Location = New System.Drawing.Point(84, 82)
        Me.CBx_YLabelOrient2.Name = "CBx_YLabelOrient2"
        Me.CBx_YLabelOrient2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YLabelOrient2.TabIndex = 11
        Me.CBx_YLabelOrient2.Text = "Y Label Orientation"
        Me.ToolTip1.SetToolTip(Me.CBx_YLabelOrient2, "Sets the Orientation of the Y Axis Label")
        '
        'Cbx_AxisColor2
        '
        Me.Cbx_AxisColor2.FormattingEnabled = True
        Me.Cbx_AxisColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.Cbx_AxisColor2.Location = New System.Drawing.Point(85, 60)
        Me.Cbx_AxisColor2.Name = "Cbx_AxisColor2"
        Me.Cbx_AxisColor2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisColor2.TabIndex = 10
        Me.Cbx_AxisColor2.Text = "Axis Label Color"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisColor2, "Sets Axis Label Color")
        '
        'Cbx_AxisSize2
        '
        Me.Cbx_AxisSize2.FormattingEnabled = True
        Me.Cbx_AxisSize2.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.Cbx_AxisSize2.Location = New System.Drawing.Point(84, 34)
        Me.Cbx_AxisSize2.Name = "Cbx_AxisSize2"
        Me.Cbx_AxisSize2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisSize2.TabIndex = 9
        Me.Cbx_AxisSize2.Text = "Axis Font Size"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisSize2, "Sets Axis Label Size")
        '
        'Cbx_AxisStyle2
        '
        Me.Cbx_AxisStyle2.FormattingEnabled = True
        Me.Cbx_AxisStyle2.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        Me.Cbx_AxisStyle2.Location = New System.Drawing.Point(85, 7)
        Me.Cbx_AxisStyle2.Name = "Cbx_AxisStyle2"
        Me.Cbx_AxisStyle2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisStyle2.TabIndex = 8
        Me.Cbx_AxisStyle2.Text = "Axis Style"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisStyle2, "Sets Axis Label Style")
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.Label76)
        Me.Panel18.Controls.Add(Me.Cbx_LineColor2)
        Me.Panel18.Controls.Add(Me.Label77)
        Me.Panel18.Controls.Add(Me.Label78)
        Me.Panel18.Controls.Add(Me.Txt_YAxis2)
        Me.Panel18.Controls.Add(Me.Txt_XAxis2)
        Me.Panel18.Location = New System.Drawing.Point(6, 8)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(277, 101)
        Me.Panel18.TabIndex = 14
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(13, 72)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(54, 13)
        Me.Label76.TabIndex = 19
        Me.Label76.Text = "Line Color"
        '
        'Cbx_LineColor2
        '
        Me.Cbx_LineColor2.FormattingEnabled = True
        Me.Cbx_LineColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.Cbx_LineColor2.Location = New System.Drawing.Point(85, 67)
        Me.Cbx_LineColor2.Name = "Cbx_LineColor2"
        Me.Cbx_LineColor2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_LineColor2.TabIndex = 18
        Me.Cbx_LineColor2.Text = "Line Color"
        Me.ToolTip1.SetToolTip(Me.Cbx_LineColor2, "Sets Series Line Color")
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(13, 46)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(59, 13)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "Y Axis Title"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(13, 17)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(59, 13)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "X Axis Title"
        '
        'Txt_YAxis2
        '
        Me.Txt_YAxis2.Location = New System.Drawing.Point(85, 39)
        Me.Txt_YAxis2.Name = "Txt_YAxis2"
        Me.Txt_YAxis2.Size = New System.Drawing.Size(180, 20)
        Me.Txt_YAxis2.TabIndex = 2
        Me.Txt_YAxis2.Text = "Y Axis"
        Me.Txt_YAxis2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XAxis2
        '
        Me.Txt_XAxis2.Location = New System.Drawing.Point(85, 10)
        Me.Txt_XAxis2.Name = "Txt_XAxis2"
        Me.Txt_XAxis2.Size = New System.Drawing.Size(180, 20)
        Me.Txt_XAxis2.TabIndex = 1
        Me.Txt_XAxis2.Text = "X Axis"
        Me.Txt_XAxis2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.MainForm2
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage3.Controls.Add(Me.Btn_Store3)
        Me.TabPage3.Controls.Add(Me.Btn_Settings4_3)
        Me.TabPage3.Controls.Add(Me.Btn_Settings3_3)
        Me.TabPage3.Controls.Add(Me.Btn_Settings2_3)
        Me.TabPage3.Controls.Add(Me.Btn_Settings1_3)
        Me.TabPage3.Controls.Add(Me.Btn_Default3)
        Me.TabPage3.Controls.Add(Me.Panel19)
        Me.TabPage3.Controls.Add(Me.Panel20)
        Me.TabPage3.Controls.Add(Me.Panel21)
        Me.TabPage3.Controls.Add(Me.Panel22)
        Me.TabPage3.Controls.Add(Me.Panel23)
        Me.TabPage3.Controls.Add(Me.Panel24)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(584, 505)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "FFT"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Btn_Store3
        '
        Me.Btn_Store3.Location = New System.Drawing.Point(510, 475)
        Me.Btn_Store3.Name = "Btn_Store3"
        Me.Btn_Store3.Size = New System.Drawing.Size(57, 22)
        Me.Btn_Store3.TabIndex = 25
        Me.Btn_Store3.Text = "Store"
        Me.ToolTip1.SetToolTip(Me.Btn_Store3, "Store Current Settings")
        Me.Btn_Store3.UseVisualStyleBackColor = True
        '
        'Btn_Settings4_3
        '
        Me.Btn_Settings4_3.Location = New System.Drawing.Point(418, 475)
        Me.Btn_Settings4_3.Name = "Btn_Settings4_3"
        Me.Btn_Settings4_3.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings4_3.TabIndex = 24
        Me.Btn_Settings4_3.Text = "Settings 4"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings4_3, "Implements Settings 4")
        Me.Btn_Settings4_3.UseVisualStyleBackColor = True
        '
        'Btn_Settings3_3
        '
        Me.Btn_Settings3_3.Location = New System.Drawing.Point(319, 475)
        Me.Btn_Settings3_3.Name = "Btn_Settings3_3"
        Me.Btn_Settings3_3.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings3_3.TabIndex = 23
        Me.Btn_Settings3_3.Text = "Settings 3"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings3_3, "Implements Settings 3")
        Me.Btn_Settings3_3.UseVisualStyleBackColor = True
        '
        'Btn_Settings2_3
        '
        Me.Btn_Settings2_3.Location = New System.Drawing.Point(223, 475)
        Me.Btn_Settings2_3.Name = "Btn_Settings2_3"
        Me.Btn_Settings2_3.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings2_3.TabIndex = 22
        Me.Btn_Settings2_3.Text = "Settings 2"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings2_3, "Implements Settings 2")
        Me.Btn_Settings2_3.UseVisualStyleBackColor = True
        '
        'Btn_Settings1_3
        '
        Me.Btn_Settings1_3.Location = New System.Drawing.Point(121, 475)
        Me.Btn_Settings1_3.Name = "Btn_Settings1_3"
        Me.Btn_Settings1_3.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings1_3.TabIndex = 21
        Me.Btn_Settings1_3.Text = "Settings 1"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings1_3, "Implements Settings 1")
        Me.Btn_Settings1_3.UseVisualStyleBackColor = True
        '
        'Btn_Default3
        '
        Me.Btn_Default3.Location = New System.Drawing.Point(22, 475)
        Me.Btn_Default3.Name = "Btn_Default3"
        Me.Btn_Default3.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Default3.TabIndex = 20
        Me.Btn_Default3.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Btn_Default3, "Returns Settings to Default")
        Me.Btn_Default3.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.Chk_ReverseX3)
        Me.Panel19.Controls.Add(Me.Chk_XStartsAtZero3)
        Me.Panel19.Controls.Add(Me.Chk_ReverseY3)
        Me.Panel19.Controls.Add(Me.Chk_YStartsAtZero3)
        Me.Panel19.Location = New System.Drawing.Point(290, 386)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(284, 78)
        Me.Panel19.TabIndex = 19
        '
        'Chk_ReverseX3
        '
        Me.Chk_ReverseX3.AutoSize = True
        Me.Chk_ReverseX3.Location = New System.Drawing.Point(27, 42)
        Me.Chk_ReverseX3.Name = "Chk_ReverseX3"
        Me.Chk_ReverseX3.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseX3.TabIndex = 3
        Me.Chk_ReverseX3.Text = "Reverse X Axis"
        Me.Chk_ReverseX3.UseVisualStyleBackColor = True
        '
        'Chk_XStartsAtZero3
        '
        Me.Chk_XStartsAtZero3.AutoSize = True
        Me.Chk_XStartsAtZero3.Location = New System.Drawing.Point(27, 14)
        Me.Chk_XStartsAtZero3.Name = "Chk_XStartsAtZero3"
        Me.Chk_XStartsAtZero3.Size = New System.Drawing.Size(101, 17)
        Me.Chk_XStartsAtZero3.TabIndex = 2
        Me.Chk_XStartsAtZero3.Text = "X Starts At Zero"
        Me.Chk_XStartsAtZero3.UseVisualStyleBackColor = True
        '
        'Chk_ReverseY3
        '
        Me.Chk_ReverseY3.AutoSize = True
        Me.Chk_ReverseY3.Location = New System.Drawing.Point(151, 42)
        Me.Chk_ReverseY3.Name = "Chk_ReverseY3"
        Me.Chk_ReverseY3.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseY3.TabIndex = 1
        Me.Chk_ReverseY3.Text = "Reverse Y Axis"
        Me.Chk_ReverseY3.UseVisualStyleBackColor = True
        '
        'Chk_YStartsAtZero3
        '
        Me.Chk_YStartsAtZero3.AutoSize = True
        Me.Chk_YStartsAtZero3.Location = New System.Drawing.Point(151, 14)
        Me.Chk_YStartsAtZero3.Name = "Chk_YStartsAtZero3"
        Me.Chk_YStartsAtZero3.Size = New System.Drawing.Size(101, 17)
        Me.Chk_YStartsAtZero3.TabIndex = 0
        Me.Chk_YStartsAtZero3.Text = "Y Starts At Zero"
        Me.Chk_YStartsAtZero3.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.Label79)
        Me.Panel20.Controls.Add(Me.Label80)
        Me.Panel20.Controls.Add(Me.Label81)
        Me.Panel20.Controls.Add(Me.Label82)
        Me.Panel20.Controls.Add(Me.Txt_AxisLineSize3)
        Me.Panel20.Controls.Add(Me.CBx_AxisEnds3)
        Me.Panel20.Controls.Add(Me.CBx_AxisLineStyle3)
        Me.Panel20.Controls.Add(Me.CBx_AxisLineColor3)
        Me.Panel20.Location = New System.Drawing.Point(7, 343)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(277, 121)
        Me.Panel20.TabIndex = 18
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(5, 14)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(76, 13)
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "Axis Line Color"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(5, 41)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(75, 13)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "Axis Line Style"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(5, 68)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(74, 13)
        Me.Label81.TabIndex = 23
        Me.Label81.Text = "Axis End Style"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(10, 90)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(72, 13)
        Me.Label82.TabIndex = 22
        Me.Label82.Text = "Axis Line Size"
        '
        'Txt_AxisLineSize3
        '
        Me.Txt_AxisLineSize3.Location = New System.Drawing.Point(90, 87)
        Me.Txt_AxisLineSize3.Name = "Txt_AxisLineSize3"
        Me.Txt_AxisLineSize3.Size = New System.Drawing.Size(44, 20)
        Me.Txt_AxisLineSize3.TabIndex = 21
        Me.Txt_AxisLineSize3.Text = "1"
        Me.Txt_AxisLineSize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AxisLineSize3, "Width of Axis Lines (1 to 16)")
        '
        'CBx_AxisEnds3
        '
        Me.CBx_AxisEnds3.FormattingEnabled = True
        Me.CBx_AxisEnds3.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        Me.CBx_AxisEnds3.Location = New System.Drawing.Point(84, 60)
        Me.CBx_AxisEnds3.Name = "CBx_AxisEnds3"
        Me.CBx_AxisEnds3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisEnds3.TabIndex = 13
        Me.CBx_AxisEnds3.Text = "Axis Ends"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisEnds3, "Sets the end of the axis")
        '
        'CBx_AxisLineStyle3
        '
        Me.CBx_AxisLineStyle3.FormattingEnabled = True
        Me.CBx_AxisLineStyle3.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_AxisLineStyle3.Location = New System.Drawing.Point(84, 33)
        Me.CBx_AxisLineStyle3.Name = "CBx_AxisLineStyle3"
        Me.CBx_AxisLineStyle3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineStyle3.TabIndex = 12
        Me.CBx_AxisLineStyle3.Text = "Axis Line Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineStyle3, "Sets Axis Line Style")
        '
        'CBx_AxisLineColor3
        '
        Me.CBx_AxisLineColor3.FormattingEnabled = True
        Me.CBx_AxisLineColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisLineColor3.Location = New System.Drawing.Point(84, 6)
        Me.CBx_AxisLineColor3.Name = "CBx_AxisLineColor3"
        Me.CBx_AxisLineColor3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineColor3.TabIndex = 11
        Me.CBx_AxisLineColor3.Text = "Axis Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineColor3, "Sets Axis Line Color")
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.Label83)
        Me.Panel21.Controls.Add(Me.Label84)
        Me.Panel21.Controls.Add(Me.Txt_YMinorTics3)
        Me.Panel21.Controls.Add(Me.Txt_YMajorTics3)
        Me.Panel21.Controls.Add(Me.Txt_XMajorTics3)
        Me.Panel21.Controls.Add(Me.Txt_XMinorTics3)
        Me.Panel21.Controls.Add(Me.Chk_XMinorTics3)
        Me.Panel21.Controls.Add(Me.Chk_YMinroTics3)
        Me.Panel21.Location = New System.Drawing.Point(290, 300)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(284, 80)
        Me.Panel21.TabIndex = 17
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(10, 12)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(72, 13)
        Me.Label83.TabIndex = 27
        Me.Label83.Text = "X Major Ticks"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(154, 13)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(72, 13)
        Me.Label84.TabIndex = 24
        Me.Label84.Text = "Y Major Ticks"
        '
        'Txt_YMinorTics3
        '
        Me.Txt_YMinorTics3.Location = New System.Drawing.Point(230, 41)
        Me.Txt_YMinorTics3.Name = "Txt_YMinorTics3"
        Me.Txt_YMinorTics3.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMinorTics3.TabIndex = 6
        Me.Txt_YMinorTics3.Text = "Y Minor Ticks"
        Me.Txt_YMinorTics3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_YMajorTics3
        '
        Me.Txt_YMajorTics3.Location = New System.Drawing.Point(230, 10)
        Me.Txt_YMajorTics3.Name = "Txt_YMajorTics3"
        Me.Txt_YMajorTics3.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMajorTics3.TabIndex = 5
        Me.Txt_YMajorTics3.Text = "Y Major Ticks"
        Me.Txt_YMajorTics3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMajorTics3
        '
        Me.Txt_XMajorTics3.Location = New System.Drawing.Point(91, 8)
        Me.Txt_XMajorTics3.Name = "Txt_XMajorTics3"
        Me.Txt_XMajorTics3.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMajorTics3.TabIndex = 4
        Me.Txt_XMajorTics3.Text = "X Major Ticks"
        Me.Txt_XMajorTics3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMinorTics3
        '
        Me.Txt_XMinorTics3.Location = New System.Drawing.Point(91, 41)
        Me.Txt_XMinorTics3.Name = "Txt_XMinorTics3"
        Me.Txt_XMinorTics3.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMinorTics3.TabIndex = 3
        Me.Txt_XMinorTics3.Text = "X Minor Ticks"
        Me.Txt_XMinorTics3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_XMinorTics3
        '
        Me.Chk_XMinorTics3.AutoSize = True
        Me.Chk_XMinorTics3.Location = New System.Drawing.Point(5, 43)
        Me.Chk_XMinorTics3.Name = "Chk_XMinorTics3"
        Me.Chk_XMinorTics3.Size = New System.Drawing.Size(91, 17)
        Me.Chk_XMinorTics3.TabIndex = 28
        Me.Chk_XMinorTics3.Text = "X Minor Ticks"
        Me.Chk_XMinorTics3.UseVisualStyleBackColor = True
        '
        'Chk_YMinroTics3
        '
        Me.Chk_YMinroTics3.AutoSize = True
        Me.Chk_YMinroTics3.Location = New System.Drawing.Point(145, 44)
        Me.Chk_YMinroTics3.Name = "Chk_YMinroTics3"
        Me.Chk_YMinroTics3.Size = New System.Drawing.Size(91, 17)
        Me.Chk_YMinroTics3.TabIndex = 29
        Me.Chk_YMinroTics3.Text = "Y Minor Ticks"
        Me.Chk_YMinroTics3.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.Label85)
        Me.Panel22.Controls.Add(Me.CBx_LegendColor3)
        Me.Panel22.Controls.Add(Me.Label86)
        Me.Panel22.Controls.Add(Me.CBx_BackColor3)
        Me.Panel22.Controls.Add(Me.Label87)
        Me.Panel22.Controls.Add(Me.Label88)
        Me.Panel22.Controls.Add(Me.Label89)
        Me.Panel22.Controls.Add(Me.Label90)
        Me.Panel22.Controls.Add(Me.Label91)
        Me.Panel22.Controls.Add(Me.CBx_Background3)
        Me.Panel22.Controls.Add(Me.Label92)
        Me.Panel22.Controls.Add(Me.Label93)
        Me.Panel22.Controls.Add(Me.Txt_YGridInterval3)
        Me.Panel22.Controls.Add(Me.Txt_XGridInterval3)
        Me.Panel22.Controls.Add(Me.Txt_YGridLineWidth3)
        Me.Panel22.Controls.Add(Me.Txt_XGridLineWidth3)
        Me.Panel22.Controls.Add(Me.CBx_YGridColor3)
        Me.Panel22.Controls.Add(Me.CBx_XGridCOlor3)
        Me.Panel22.Controls.Add(Me.CBx_YGridStyle3)
        Me.Panel22.Controls.Add(Me.CBx_XGridStyle3)
        Me.Panel22.Controls.Add(Me.Chk_YGridOn3)
        Me.Panel22.Controls.Add(Me.Chk_XGridOn3)
        Me.Panel22.Location = New System.Drawing.Point(290, 8)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(284, 286)
        Me.Panel22.TabIndex = 16
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(10, 257)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 13)
        Me.Label85.TabIndex = 31
        Me.Label85.Text = "Legend Color"
        '
        'CBx_LegendColor3
        '
        Me.CBx_LegendColor3.FormattingEnabled = True
        Me.CBx_LegendColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_LegendColor3.Location = New System.Drawing.Point(117, 254)
        Me.CBx_LegendColor3.Name = "CBx_LegendColor3"
        Me.CBx_LegendColor3.Size = New System.Drawing.Size(157, 21)
        Me.CBx_LegendColor3.TabIndex = 30
        Me.CBx_LegendColor3.Text = "Legend Color "
        Me.ToolTip1.SetToolTip(Me.CBx_LegendColor3, "Sets Color of Legend Background")
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(11, 230)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(59, 13)
        Me.Label86.TabIndex = 29
        Me.Label86.Text = "Back Color"
        '
        'CBx_BackColor3
        '
        Me.CBx_BackColor3.FormattingEnabled = True
        Me.CBx_BackColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_BackColor3.Location = New System.Drawing.Point(118, 227)
        Me.CBx_BackColor3.Name = "CBx_BackColor3"
        Me.CBx_BackColor3.Size = New System.Drawing.Size(157, 21)
        Me.CBx_BackColor3.TabIndex = 28
        Me.CBx_BackColor3.Text = "Background Color"
        Me.ToolTip1.SetToolTip(Me.CBx_BackColor3, "Sets Color of Background")
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(10, 202)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(59, 13)
        Me.Label87.TabIndex = 27
        Me.Label87.Text = "Chart Color"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(8, 124)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(63, 13)
        Me.Label88.TabIndex = 26
        Me.Label88.Text = "Y Grid Color"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(10, 97)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(63, 13)
        Me.Label89.TabIndex = 25
        Me.Label89.Text = "X Grid Color"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(8, 70)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 13)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "Y Grid Style"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(8, 41)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(62, 13)
        Me.Label91.TabIndex = 23
        Me.Label91.Text = "X Grid Style"
        '
        'CBx_Background3
        '
        Me.CBx_Background3.FormattingEnabled = True
        Me.CBx_Background3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_Background3.Location = New System.Drawing.Point(117, 199)
        Me.CBx_Background3.Name = "CBx_Background3"
        Me.CBx_Background3.Size = New System.Drawing.Size(157, 21)
        Me.CBx_Background3.TabIndex = 22
        Me.CBx_Background3.Text = "Chart Color"
        Me.ToolTip1.SetToolTip(Me.CBx_Background3, "Sets Color of Chart Background")
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(8, 172)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(67, 13)
        Me.Label92.TabIndex = 21
        Me.Label92.Text = "Grid Interval "
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(8, 150)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(96, 13)
        Me.Label93.TabIndex = 20
        Me.Label93.Text = "Grid Size (X and Y)"
        '
        'Txt_YGridInterval3
        '
        Me.Txt_YGridInterval3.Location = New System.Drawing.Point(176, 169)
        Me.Txt_YGridInterval3.Name = "Txt_YGridInterval3"
        Me.Txt_YGridInterval3.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridInterval3.TabIndex = 19
        Me.Txt_YGridInterval3.Text = "1"
        Me.Txt_YGridInterval3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridInterval3, "Interval Between  Y Grid in Scale")
        '
        'Txt_XGridInterval3
        '
        Me.Txt_XGridInterval3.Location = New System.Drawing.Point(118, 169)
        Me.Txt_XGridInterval3.Name = "Txt_XGridInterval3"
        Me.Txt_XGridInterval3.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridInterval3.TabIndex = 18
        Me.Txt_XGridInterval3.Text = "1"
        Me.Txt_XGridInterval3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridInterval3, "Interval Between  X Grid Points in data points")
        '
        'Txt_YGridLineWidth3
        '
        Me.Txt_YGridLineWidth3.Location = New System.Drawing.Point(176, 143)
        Me.Txt_YGridLineWidth3.Name = "Txt_YGridLineWidth3"
        Me.Txt_YGridLineWidth3.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridLineWidth3.TabIndex = 17
        Me.Txt_YGridLineWidth3.Text = "1"
        Me.Txt_YGridLineWidth3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridLineWidth3, "Width of Grid Lines (1 to 16)")
        '
        'Txt_XGridLineWidth3
        '
        Me.Txt_XGridLineWidth3.Location = New System.Drawing.Point(117, 143)
        Me.Txt_XGridLineWidth3.Name = "Txt_XGridLineWidth3"
        Me.Txt_XGridLineWidth3.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridLineWidth3.TabIndex = 16
        Me.Txt_XGridLineWidth3.Text = "1"
        Me.Txt_XGridLineWidth3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridLineWidth3, "Width of Grid Lines (1 to 16)")
        '
        'CBx_YGridColor3
        '
        Me.CBx_YGridColor3.FormattingEnabled = True
        Me.CBx_YGridColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_YGridColor3.Location = New System.Drawing.Point(94, 116)
        Me.CBx_YGridColor3.Name = "CBx_YGridColor3"
        Me.CBx_YGridColor3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridColor3.TabIndex = 15
        Me.CBx_YGridColor3.Text = "Y Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_YGridColor3, "Sets the Color of the Y Grid Lines")
        '
        'CBx_XGridCOlor3
        '
        Me.CBx_XGridCOlor3.FormattingEnabled = True
        Me.CBx_XGridCOlor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_XGridCOlor3.Location = New System.Drawing.Point(93, 89)
        Me.CBx_XGridCOlor3.Name = "CBx_XGridCOlor3"
        Me.CBx_XGridCOlor3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridCOlor3.TabIndex = 14
        Me.CBx_XGridCOlor3.Text = "X Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_XGridCOlor3, "Sets the Color of the X Grid Lines")
        '
        'CBx_YGridStyle3
        '
        Me.CBx_YGridStyle3.FormattingEnabled = True
        Me.CBx_YGridStyle3.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_YGridStyle3.Location = New System.Drawing.Point(93, 62)
        Me.CBx_YGridStyle3.Name = "CBx_YGridStyle3"
        Me.CBx_YGridStyle3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridStyle3.TabIndex = 13
        Me.CBx_YGridStyle3.Text = "Y Grid Style"
        '
        'CBx_XGridStyle3
        '
        Me.CBx_XGridStyle3.FormattingEnabled = True
        Me.CBx_XGridStyle3.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_XGridStyle3.Location = New System.Drawing.Point(93, 35)
        Me.CBx_XGridStyle3.Name = "CBx_XGridStyle3"
        Me.CBx_XGridStyle3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridStyle3.TabIndex = 12
        Me.CBx_XGridStyle3.Text = "X Grid Style"
        '
        'Chk_YGridOn3
        '
        Me.Chk_YGridOn3.AutoSize = True
        Me.Chk_YGridOn3.Checked = True
        Me.Chk_YGridOn3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_YGridOn3.Location = New System.Drawing.Point(99, 9)
        Me.Chk_YGridOn3.Name = "Chk_YGridOn3"
        Me.Chk_YGridOn3.Size = New System.Drawing.Size(72, 17)
        Me.Chk_YGridOn3.TabIndex = 11
        Me.Chk_YGridOn3.Text = "Y Grid On"
        Me.Chk_YGridOn3.UseVisualStyleBackColor = True
        '
        'Chk_XGridOn3
        '
        Me.Chk_XGridOn3.AutoSize = True
        Me.Chk_XGridOn3.Checked = True
        Me.Chk_XGridOn3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_XGridOn3.Location = New System.Drawing.Point(21, 9)
        Me.Chk_XGridOn3.Name = "Chk_XGridOn3"
        Me.Chk_XGridOn3.Size = New System.Drawing.Size(72, 17)
        Me.Chk_XGridOn3.TabIndex = 10
        Me.Chk_XGridOn3.Text = "X Grid On"
        Me.Chk_XGridOn3.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.Label94)
        Me.Panel23.Controls.Add(Me.CBx_NumberFontSize23)
        Me.Panel23.Controls.Add(Me.Label95)
        Me.Panel23.Controls.Add(Me.Label96)
        Me.Panel23.Controls.Add(Me.Label97)
        Me.Panel23.Controls.Add(Me.Label98)
        Me.Panel23.Controls.Add(Me.Label99)
        Me.Panel23.Controls.Add(Me.Label100)
        Me.Panel23.Controls.Add(Me.Label101)
        Me.Panel23.Controls.Add(Me.CBx_YNumberFormat3)
        Me.Panel23.Controls.Add(Me.CBx_XNumberFormat3)
        Me.Panel23.Controls.Add(Me.CBx_AxisFont3)
        Me.Panel23.Controls.Add(Me.CBx_YLabelOrient3)
        Me.Panel23.Controls.Add(Me.CBx_AxisColor3)
        Me.Panel23.Controls.Add(Me.CBx_AxisSize3)
        Me.Panel23.Controls.Add(Me.CBx_AxisStyle3)
        Me.Panel23.Location = New System.Drawing.Point(7, 115)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(277, 222)
        Me.Panel23.TabIndex = 15
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(5, 193)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(71, 13)
        Me.Label94.TabIndex = 23
        Me.Label94.Text = "No. Font Size"
        '
        'CBx_NumberFontSize23
        '
        Me.CBx_NumberFontSize23.FormattingEnabled = True
        Me.CBx_NumberFontSize23.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_NumberFontSize23.Location = New System.Drawing.Point(84, 188)
        Me.CBx_NumberFontSize23.Name = "CBx_NumberFontSize23"
        Me.CBx_NumberFontSize23.Size = New System.Drawing.Size(180, 21)
        Me.CBx_NumberFontSize23.TabIndex = 22
        Me.CBx_NumberFontSize23.Text = "No. Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_NumberFontSize23, "Sets size of Axis Numbers")
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(5, 168)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(69, 13)
        Me.Label95.TabIndex = 21
        Me.Label95.Text = "Y No. Format"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(5, 141)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(69, 13)
        Me.Label96.TabIndex = 20
        Me.Label96.Text = "X No. Format"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(5, 113)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(79, 13)
        Me.Label97.TabIndex = 19
        Me.Label97.Text = "Axis Label Font"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(5, 90)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(77, 13)
        Me.Label98.TabIndex = 18
        Me.Label98.Text = "Y Label Orient."
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(13, 68)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(60, 13)
        Me.Label99.TabIndex = 17
        Me.Label99.Text = "Label Color"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(5, 42)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(73, 13)
        Me.Label100.TabIndex = 16
        Me.Label100.Text = "Axis Font Size"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(13, 15)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(52, 13)
        Me.Label101.TabIndex = 15
        Me.Label101.Text = "Axis Style"
        '
        'CBx_YNumberFormat3
        '
        Me.CBx_YNumberFormat3.AutoCompleteCustomSource.AddRange(New String() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Time", _
                    "Percentage"})
        Me.CBx_YNumberFormat3.FormattingEnabled = True
        Me.CBx_YNumberFormat3.Items.AddRange(New Object() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Time", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Percentage"})
        Me.CBx_YNumberFormat3.Location = New System.Drawing.Point(84, 160)
        Me.CBx_YNumberFormat3.Name = "CBx_YNumberFormat3"
        Me.CBx_YNumberFormat3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YNumberFormat3.TabIndex = 14
        Me.CBx_YNumberFormat3.Text = "Y Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_YNumberFormat3, "Sets the number format for the Y axis")
        '
        'CBx_XNumberFormat3
        '
        Me.CBx_XNumberFormat3.AutoCompleteCustomSource.AddRange(New String() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Time", _
                    "Percentage"})
        Me.CBx_XNumberFormat3.FormattingEnabled = True
        Me.CBx_XNumberFormat3.Items.AddRange(New Object() {"General", _
                    "Number 1", _
                    "Number 2", _
                    "Number 3", _
                    "Number 4", _
                    "Scientific 1", _
                    "Scientific 2", _
                    "Scientific 3", _
                    "Scientific 4", _
                    "Currency", _
                    "Time", _
                    "Date mm/dd/yyyy", _
                    "Date dd/mm/yyyy", _
                    "Percentage"})
        Me.CBx_XNumberFormat3.Location = New System.Drawing.Point(85, 133)
        Me.CBx_XNumberFormat3.Name = "CBx_XNumberFormat3"
        Me.CBx_XNumberFormat3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XNumberFormat3.TabIndex = 13
        Me.CBx_XNumberFormat3.Text = "X Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_XNumberFormat3, "Sets the number format for the X axis")
        '
        'CBx_AxisFont3
        '
        Me.CBx_AxisFont3.FormattingEnabled = True
        Me.CBx_AxisFont3.Location = New System.Drawing.Point(84, 107)
        Me.CBx_AxisFont3.Name = "CBx_AxisFont3"
        Me.CBx_AxisFont3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisFont3.TabIndex = 12
        Me.CBx_AxisFont3.Text = "Axis Label Font"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisFont3, "Sets the Font of the Axis Labels")
        '
        'CBx_YLabelOrient3
        '
        Me.CBx_YLabelOrient3.FormattingEnabled = True
        Me.CBx_YLabelOrient3.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        Me.CBx_YLabelOrient3.Location = New System.Drawing.Point(84, 82)
        Me.CBx_YLabelOrient3.Name = "CBx_YLabelOrient3"
        Me.CBx_YLabelOrient3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YLabelOrient3.TabIndex = 11
        Me.CBx_YLabelOrient3.Text = "Y Label Orientation"
        Me.ToolTip1.SetToolTip(Me.CBx_YLabelOrient3, "Sets the Orientation of the Y Axis Label")
        '
        'CBx_AxisColor3
        '
        Me.CBx_AxisColor3.FormattingEnabled = True
        Me.CBx_AxisColor3.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisColor3.Location = New System.Drawing.Point(85, 60)
        Me.CBx_AxisColor3.Name = "CBx_AxisColor3"
        Me.CBx_AxisColor3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisColor3.TabIndex = 10
        Me.CBx_AxisColor3.Text = "Axis Label Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisColor3, "Sets Axis Label Color")
        '
        'CBx_AxisSize3
        '
        Me.CBx_AxisSize3.FormattingEnabled = True
        Me.CBx_AxisSize3.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_AxisSize3.Location = New System.Drawing.Point(84, 34)
        Me.CBx_AxisSize3.Name = "CBx_AxisSize3"
        Me.CBx_AxisSize3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisSize3.TabIndex = 9
        Me.CBx_AxisSize3.Text = "Axis Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisSize3, "Sets Axis Label Size")
        '
        'CBx_AxisStyle3
        '
        Me.CBx_AxisStyle3.FormattingEnabled = True
        Me.CBx_AxisStyle3.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        Me.CBx_AxisStyle3.Location = New System.Drawing.Point(85, 7)
        Me.CBx_AxisStyle3.Name = "CBx_AxisStyle3"
        Me.CBx_AxisStyle3.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisStyle3.TabIndex = 8
        Me.CBx_AxisStyle3.Text = "Axis Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisStyle3, "Sets Axis Label Style")
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub

End Class
