Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'CBx_XGridCOlor
        '
        Me.CBx_XGridColor.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridColor.TabIndex = 14
        Me.CBx_XGridColor.Text = "X Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_XGridColor, "Sets the Color of the X Grid Lines")
        '
        'CBx_YGridStyle
        '
        Me.CBx_YGridStyle.FormattingEnabled = True
        Me.CBx_YGridStyle.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_YGridStyle.Location = New System.Drawing.Point(93, 62)
        Me.CBx_YGridStyle.Name = "CBx_YGridStyle"
        Me.CBx_YGridStyle.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridStyle.TabIndex = 13
        Me.CBx_YGridStyle.Text = "Y Grid Style"
        '
        'CBx_XGridStyle
        '
        Me.CBx_XGridStyle.FormattingEnabled = True
        Me.CBx_XGridStyle.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_XGridStyle.Location = New System.Drawing.Point(93, 35)
        Me.CBx_XGridStyle.Name = "CBx_XGridStyle"
        Me.CBx_XGridStyle.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridStyle.TabIndex = 12
        Me.CBx_XGridStyle.Text = "X Grid Style"
        '
        'Chk_YGridOn
        '
        Me.Chk_YGridOn.AutoSize = True
        Me.Chk_YGridOn.Checked = True
        Me.Chk_YGridOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_YGridOn.Location = New System.Drawing.Point(99, 9)
        Me.Chk_YGridOn.Name = "Chk_YGridOn"
        Me.Chk_YGridOn.Size = New System.Drawing.Size(72, 17)
        Me.Chk_YGridOn.TabIndex = 11
        Me.Chk_YGridOn.Text = "Y Grid On"
        Me.Chk_YGridOn.UseVisualStyleBackColor = True
        '
        'Chk_XGridOn
        '
        Me.Chk_XGridOn.AutoSize = True
        Me.Chk_XGridOn.Checked = True
        Me.Chk_XGridOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_XGridOn.Location = New System.Drawing.Point(21, 9)
        Me.Chk_XGridOn.Name = "Chk_XGridOn"
        Me.Chk_XGridOn.Size = New System.Drawing.Size(72, 17)
        Me.Chk_XGridOn.TabIndex = 10
        Me.Chk_XGridOn.Text = "X Grid On"
        Me.Chk_XGridOn.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.CBx_NumberFontSize)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.CBx_YNumberFormat)
        Me.Panel2.Controls.Add(Me.CBx_XNumberFormat)
        Me.Panel2.Controls.Add(Me.CBx_AxisFont)
        Me.Panel2.Controls.Add(Me.CBx_YLabelOrient)
        Me.Panel2.Controls.Add(Me.CBx_AxisColor)
        Me.Panel2.Controls.Add(Me.CBx_AxisSize)
        Me.Panel2.Controls.Add(Me.CBx_AxisStyle)
        Me.Panel2.Location = New System.Drawing.Point(4, 113)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(277, 222)
        Me.Panel2.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 193)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "No. Font Size"
        '
        'CBx_NumberFontSize
        '
        Me.CBx_NumberFontSize.FormattingEnabled = True
        Me.CBx_NumberFontSize.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_NumberFontSize.Location = New System.Drawing.Point(84, 188)
        Me.CBx_NumberFontSize.Name = "CBx_NumberFontSize"
        Me.CBx_NumberFontSize.Size = New System.Drawing.Size(180, 21)
        Me.CBx_NumberFontSize.TabIndex = 22
        Me.CBx_NumberFontSize.Text = "No. Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_NumberFontSize, "Sets size of Axis Numbers")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Y No. Format"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 141)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "X No. Format"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Axis Label Font"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Y Label Orient."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Label Color"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Axis Font Size"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Axis Style"
        '
        'CBx_YNumberFormat
        '
        Me.CBx_YNumberFormat.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.CBx_YNumberFormat.FormattingEnabled = True
        Me.CBx_YNumberFormat.Items.AddRange(New Object() {"General", "Number 0", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.CBx_YNumberFormat.Location = New System.Drawing.Point(84, 160)
        Me.CBx_YNumberFormat.Name = "CBx_YNumberFormat"
        Me.CBx_YNumberFormat.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YNumberFormat.TabIndex = 14
        Me.CBx_YNumberFormat.Text = "Y Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_YNumberFormat, "Sets the number format for the Y axis")
        '
        'CBx_XNumberFormat
        '
        Me.CBx_XNumberFormat.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.CBx_XNumberFormat.FormattingEnabled = True
        Me.CBx_XNumberFormat.Items.AddRange(New Object() {"General", "Number 0", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.CBx_XNumberFormat.Location = New System.Drawing.Point(85, 133)
        Me.CBx_XNumberFormat.Name = "CBx_XNumberFormat"
        Me.CBx_XNumberFormat.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XNumberFormat.TabIndex = 13
        Me.CBx_XNumberFormat.Text = "X Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.CBx_XNumberFormat, "Sets the number format for the X axis")
        '
        'CBx_AxisFont
        '
        Me.CBx_AxisFont.FormattingEnabled = True
        Me.CBx_AxisFont.Location = New System.Drawing.Point(84, 107)
        Me.CBx_AxisFont.Name = "CBx_AxisFont"
        Me.CBx_AxisFont.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisFont.TabIndex = 12
        Me.CBx_AxisFont.Text = "Axis Label Font"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisFont, "Sets the Font of the Axis Labels")
        '
        'CBx_YLabelOrient
        '
        Me.CBx_YLabelOrient.FormattingEnabled = True
        Me.CBx_YLabelOrient.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        Me.CBx_YLabelOrient.Location = New System.Drawing.Point(84, 82)
        Me.CBx_YLabelOrient.Name = "CBx_YLabelOrient"
        Me.CBx_YLabelOrient.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YLabelOrient.TabIndex = 11
        Me.CBx_YLabelOrient.Text = "Y Label Orientation"
        Me.ToolTip1.SetToolTip(Me.CBx_YLabelOrient, "Sets the Orientation of the Y Axis Label")
        '
        'CBx_AxisColor
        '
        Me.CBx_AxisColor.FormattingEnabled = True
        Me.CBx_AxisColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisColor.Location = New System.Drawing.Point(85, 60)
        Me.CBx_AxisColor.Name = "CBx_AxisColor"
        Me.CBx_AxisColor.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisColor.TabIndex = 10
        Me.CBx_AxisColor.Text = "Axis Label Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisColor, "Sets Axis Label Color")
        '
        'CBx_AxisSize
        '
        Me.CBx_AxisSize.FormattingEnabled = True
        Me.CBx_AxisSize.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_AxisSize.Location = New System.Drawing.Point(84, 34)
        Me.CBx_AxisSize.Name = "CBx_AxisSize"
        Me.CBx_AxisSize.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisSize.TabIndex = 9
        Me.CBx_AxisSize.Text = "Axis Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisSize, "Sets Axis Label Size")
        '
        'CBx_AxisStyle
        '
        Me.CBx_AxisStyle.FormattingEnabled = True
        Me.CBx_AxisStyle.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        Me.CBx_AxisStyle.Location = New System.Drawing.Point(85, 7)
        Me.CBx_AxisStyle.Name = "CBx_AxisStyle"
        Me.CBx_AxisStyle.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisStyle.TabIndex = 8
        Me.CBx_AxisStyle.Text = "Axis Style"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisStyle, "Sets Axis Label Style")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.CBx_LineColor)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Txt_YAxis)
        Me.Panel1.Controls.Add(Me.Txt_XAxis)
        Me.Panel1.Location = New System.Drawing.Point(4, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 101)
        Me.Panel1.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(54, 13)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Line Color"
        '
        'CBx_LineColor
        '
        Me.CBx_LineColor.FormattingEnabled = True
        Me.CBx_LineColor.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_LineColor.Location = New System.Drawing.Point(85, 67)
        Me.CBx_LineColor.Name = "CBx_LineColor"
        Me.CBx_LineColor.Size = New System.Drawing.Size(180, 21)
        Me.CBx_LineColor.TabIndex = 18
        Me.CBx_LineColor.Text = "Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_LineColor, "Sets Series Line Color")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Y Axis Title"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "X Axis Title"
        '
        'Txt_YAxis
        '
        Me.Txt_YAxis.Location = New System.Drawing.Point(85, 39)
        Me.Txt_YAxis.Name = "Txt_YAxis"
        Me.Txt_YAxis.Size = New System.Drawing.Size(180, 20)
        Me.Txt_YAxis.TabIndex = 2
        Me.Txt_YAxis.Text = "Y Axis"
        Me.Txt_YAxis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XAxis
        '
        Me.Txt_XAxis.Location = New System.Drawing.Point(85, 10)
        Me.Txt_XAxis.Name = "Txt_XAxis"
        Me.Txt_XAxis.Size = New System.Drawing.Size(180, 20)
        Me.Txt_XAxis.TabIndex = 1
        Me.Txt_XAxis.Text = "X Axis"
        Me.Txt_XAxis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.MainForm2
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage2.Controls.Add(Me.Btn_Store2)
        Me.TabPage2.Controls.Add(Me.Btn_Settings4_2)
        Me.TabPage2.Controls.Add(Me.Btn_Settings3_2)
        Me.TabPage2.Controls.Add(Me.Btn_Settings2_2)
        Me.TabPage2.Controls.Add(Me.Btn_Settings1_2)
        Me.TabPage2.Controls.Add(Me.Btn_default2)
        Me.TabPage2.Controls.Add(Me.Panel13)
        Me.TabPage2.Controls.Add(Me.Panel14)
        Me.TabPage2.Controls.Add(Me.Panel15)
        Me.TabPage2.Controls.Add(Me.Panel16)
        Me.TabPage2.Controls.Add(Me.Panel17)
        Me.TabPage2.Controls.Add(Me.Panel18)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(584, 505)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Histogram"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Btn_Store2
        '
        Me.Btn_Store2.Location = New System.Drawing.Point(509, 475)
        Me.Btn_Store2.Name = "Btn_Store2"
        Me.Btn_Store2.Size = New System.Drawing.Size(57, 22)
        Me.Btn_Store2.TabIndex = 25
        Me.Btn_Store2.Text = "Store"
        Me.ToolTip1.SetToolTip(Me.Btn_Store2, "Store Current Settings")
        Me.Btn_Store2.UseVisualStyleBackColor = True
        '
        'Btn_Settings4_2
        '
        Me.Btn_Settings4_2.Location = New System.Drawing.Point(417, 475)
        Me.Btn_Settings4_2.Name = "Btn_Settings4_2"
        Me.Btn_Settings4_2.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings4_2.TabIndex = 24
        Me.Btn_Settings4_2.Text = "Settings 4"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings4_2, "Implements Settings 4")
        Me.Btn_Settings4_2.UseVisualStyleBackColor = True
        '
        'Btn_Settings3_2
        '
        Me.Btn_Settings3_2.Location = New System.Drawing.Point(318, 475)
        Me.Btn_Settings3_2.Name = "Btn_Settings3_2"
        Me.Btn_Settings3_2.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings3_2.TabIndex = 23
        Me.Btn_Settings3_2.Text = "Settings 3"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings3_2, "Implements Settings 3")
        Me.Btn_Settings3_2.UseVisualStyleBackColor = True
        '
        'Btn_Settings2_2
        '
        Me.Btn_Settings2_2.Location = New System.Drawing.Point(222, 475)
        Me.Btn_Settings2_2.Name = "Btn_Settings2_2"
        Me.Btn_Settings2_2.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings2_2.TabIndex = 22
        Me.Btn_Settings2_2.Text = "Settings 2"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings2_2, "Implements Settings 2")
        Me.Btn_Settings2_2.UseVisualStyleBackColor = True
        '
        'Btn_Settings1_2
        '
        Me.Btn_Settings1_2.Location = New System.Drawing.Point(120, 475)
        Me.Btn_Settings1_2.Name = "Btn_Settings1_2"
        Me.Btn_Settings1_2.Size = New System.Drawing.Size(81, 22)
        Me.Btn_Settings1_2.TabIndex = 21
        Me.Btn_Settings1_2.Text = "Settings 1"
        Me.ToolTip1.SetToolTip(Me.Btn_Settings1_2, "Implements Settings 1")
        Me.Btn_Settings1_2.UseVisualStyleBackColor = True
        '
        'Btn_default2
        '
        Me.Btn_default2.Location = New System.Drawing.Point(21, 475)
        Me.Btn_default2.Name = "Btn_default2"
        Me.Btn_default2.Size = New System.Drawing.Size(81, 22)
        Me.Btn_default2.TabIndex = 20
        Me.Btn_default2.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Btn_default2, "Returns Settings to Default")
        Me.Btn_default2.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.Chk_ReverseX2)
        Me.Panel13.Controls.Add(Me.Chk_XStartsAtZero2)
        Me.Panel13.Controls.Add(Me.Chk_ReverseY2)
        Me.Panel13.Controls.Add(Me.Chk_YStartsAtZero2)
        Me.Panel13.Location = New System.Drawing.Point(289, 386)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(284, 78)
        Me.Panel13.TabIndex = 19
        '
        'Chk_ReverseX2
        '
        Me.Chk_ReverseX2.AutoSize = True
        Me.Chk_ReverseX2.Location = New System.Drawing.Point(27, 42)
        Me.Chk_ReverseX2.Name = "Chk_ReverseX2"
        Me.Chk_ReverseX2.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseX2.TabIndex = 3
        Me.Chk_ReverseX2.Text = "Reverse X Axis"
        Me.Chk_ReverseX2.UseVisualStyleBackColor = True
        '
        'Chk_XStartsAtZero2
        '
        Me.Chk_XStartsAtZero2.AutoSize = True
        Me.Chk_XStartsAtZero2.Location = New System.Drawing.Point(27, 14)
        Me.Chk_XStartsAtZero2.Name = "Chk_XStartsAtZero2"
        Me.Chk_XStartsAtZero2.Size = New System.Drawing.Size(101, 17)
        Me.Chk_XStartsAtZero2.TabIndex = 2
        Me.Chk_XStartsAtZero2.Text = "X Starts At Zero"
        Me.Chk_XStartsAtZero2.UseVisualStyleBackColor = True
        '
        'Chk_ReverseY2
        '
        Me.Chk_ReverseY2.AutoSize = True
        Me.Chk_ReverseY2.Location = New System.Drawing.Point(151, 42)
        Me.Chk_ReverseY2.Name = "Chk_ReverseY2"
        Me.Chk_ReverseY2.Size = New System.Drawing.Size(98, 17)
        Me.Chk_ReverseY2.TabIndex = 1
        Me.Chk_ReverseY2.Text = "Reverse Y Axis"
        Me.Chk_ReverseY2.UseVisualStyleBackColor = True
        '
        'Chk_YStartsAtZero2
        '
        Me.Chk_YStartsAtZero2.AutoSize = True
        Me.Chk_YStartsAtZero2.Location = New System.Drawing.Point(151, 14)
        Me.Chk_YStartsAtZero2.Name = "Chk_YStartsAtZero2"
        Me.Chk_YStartsAtZero2.Size = New System.Drawing.Size(101, 17)
        Me.Chk_YStartsAtZero2.TabIndex = 0
        Me.Chk_YStartsAtZero2.Text = "Y Starts At Zero"
        Me.Chk_YStartsAtZero2.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label53)
        Me.Panel14.Controls.Add(Me.Label54)
        Me.Panel14.Controls.Add(Me.Label55)
        Me.Panel14.Controls.Add(Me.Label56)
        Me.Panel14.Controls.Add(Me.Txt_AxisLineSize2)
        Me.Panel14.Controls.Add(Me.Cbx_AxisEnds2)
        Me.Panel14.Controls.Add(Me.Cbx_AxisLineStyle2)
        Me.Panel14.Controls.Add(Me.CBx_AxisLineColor2)
        Me.Panel14.Location = New System.Drawing.Point(6, 343)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(277, 121)
        Me.Panel14.TabIndex = 18
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(5, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(76, 13)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = "Axis Line Color"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(5, 41)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(75, 13)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "Axis Line Style"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(5, 68)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(74, 13)
        Me.Label55.TabIndex = 23
        Me.Label55.Text = "Axis End Style"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(10, 90)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(72, 13)
        Me.Label56.TabIndex = 22
        Me.Label56.Text = "Axis Line Size"
        '
        'Txt_AxisLineSize2
        '
        Me.Txt_AxisLineSize2.Location = New System.Drawing.Point(90, 87)
        Me.Txt_AxisLineSize2.Name = "Txt_AxisLineSize2"
        Me.Txt_AxisLineSize2.Size = New System.Drawing.Size(44, 20)
        Me.Txt_AxisLineSize2.TabIndex = 21
        Me.Txt_AxisLineSize2.Text = "1"
        Me.Txt_AxisLineSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AxisLineSize2, "Width of Axis Lines (1 to 16)")
        '
        'Cbx_AxisEnds2
        '
        Me.Cbx_AxisEnds2.FormattingEnabled = True
        Me.Cbx_AxisEnds2.Items.AddRange(New Object() {"None", "Lines", "Sharp Triangle", "Triangle"})
        Me.Cbx_AxisEnds2.Location = New System.Drawing.Point(84, 60)
        Me.Cbx_AxisEnds2.Name = "Cbx_AxisEnds2"
        Me.Cbx_AxisEnds2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisEnds2.TabIndex = 13
        Me.Cbx_AxisEnds2.Text = "Axis Ends"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisEnds2, "Sets the end of the axis")
        '
        'Cbx_AxisLineStyle2
        '
        Me.Cbx_AxisLineStyle2.FormattingEnabled = True
        Me.Cbx_AxisLineStyle2.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.Cbx_AxisLineStyle2.Location = New System.Drawing.Point(84, 33)
        Me.Cbx_AxisLineStyle2.Name = "Cbx_AxisLineStyle2"
        Me.Cbx_AxisLineStyle2.Size = New System.Drawing.Size(180, 21)
        Me.Cbx_AxisLineStyle2.TabIndex = 12
        Me.Cbx_AxisLineStyle2.Text = "Axis Line Style"
        Me.ToolTip1.SetToolTip(Me.Cbx_AxisLineStyle2, "Sets Axis Line Style")
        '
        'CBx_AxisLineColor2
        '
        Me.CBx_AxisLineColor2.FormattingEnabled = True
        Me.CBx_AxisLineColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_AxisLineColor2.Location = New System.Drawing.Point(84, 6)
        Me.CBx_AxisLineColor2.Name = "CBx_AxisLineColor2"
        Me.CBx_AxisLineColor2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_AxisLineColor2.TabIndex = 11
        Me.CBx_AxisLineColor2.Text = "Axis Line Color"
        Me.ToolTip1.SetToolTip(Me.CBx_AxisLineColor2, "Sets Axis Line Color")
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.Label57)
        Me.Panel15.Controls.Add(Me.Label58)
        Me.Panel15.Controls.Add(Me.Txt_YMinorTics2)
        Me.Panel15.Controls.Add(Me.Txt_YMajorTics2)
        Me.Panel15.Controls.Add(Me.Txt_XMajorTics2)
        Me.Panel15.Controls.Add(Me.Txt_XMinorTics2)
        Me.Panel15.Controls.Add(Me.Chk_XMinorTics2)
        Me.Panel15.Controls.Add(Me.Chk_YMinorTics2)
        Me.Panel15.Location = New System.Drawing.Point(289, 300)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(284, 80)
        Me.Panel15.TabIndex = 17
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(14, 12)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(72, 13)
        Me.Label57.TabIndex = 27
        Me.Label57.Text = "X Major Ticks"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(154, 13)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(72, 13)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "Y Major Ticks"
        '
        'Txt_YMinorTics2
        '
        Me.Txt_YMinorTics2.Location = New System.Drawing.Point(230, 41)
        Me.Txt_YMinorTics2.Name = "Txt_YMinorTics2"
        Me.Txt_YMinorTics2.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMinorTics2.TabIndex = 6
        Me.Txt_YMinorTics2.Text = "Y Minor Ticks"
        Me.Txt_YMinorTics2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_YMajorTics2
        '
        Me.Txt_YMajorTics2.Location = New System.Drawing.Point(230, 10)
        Me.Txt_YMajorTics2.Name = "Txt_YMajorTics2"
        Me.Txt_YMajorTics2.Size = New System.Drawing.Size(46, 20)
        Me.Txt_YMajorTics2.TabIndex = 5
        Me.Txt_YMajorTics2.Text = "Y Major Ticks"
        Me.Txt_YMajorTics2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMajorTics2
        '
        Me.Txt_XMajorTics2.Location = New System.Drawing.Point(91, 8)
        Me.Txt_XMajorTics2.Name = "Txt_XMajorTics2"
        Me.Txt_XMajorTics2.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMajorTics2.TabIndex = 4
        Me.Txt_XMajorTics2.Text = "X Major Ticks"
        Me.Txt_XMajorTics2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_XMinorTics2
        '
        Me.Txt_XMinorTics2.Location = New System.Drawing.Point(91, 41)
        Me.Txt_XMinorTics2.Name = "Txt_XMinorTics2"
        Me.Txt_XMinorTics2.Size = New System.Drawing.Size(46, 20)
        Me.Txt_XMinorTics2.TabIndex = 3
        Me.Txt_XMinorTics2.Text = "X Minor Ticks"
        Me.Txt_XMinorTics2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_XMinorTics2
        '
        Me.Chk_XMinorTics2.AutoSize = True
        Me.Chk_XMinorTics2.Location = New System.Drawing.Point(5, 43)
        Me.Chk_XMinorTics2.Name = "Chk_XMinorTics2"
        Me.Chk_XMinorTics2.Size = New System.Drawing.Size(91, 17)
        Me.Chk_XMinorTics2.TabIndex = 28
        Me.Chk_XMinorTics2.Text = "X Minor Ticks"
        Me.Chk_XMinorTics2.UseVisualStyleBackColor = True
        '
        'Chk_YMinorTics2
        '
        Me.Chk_YMinorTics2.AutoSize = True
        Me.Chk_YMinorTics2.Location = New System.Drawing.Point(145, 44)
        Me.Chk_YMinorTics2.Name = "Chk_YMinorTics2"
        Me.Chk_YMinorTics2.Size = New System.Drawing.Size(91, 17)
        Me.Chk_YMinorTics2.TabIndex = 29
        Me.Chk_YMinorTics2.Text = "Y Minor Ticks"
        Me.Chk_YMinorTics2.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.Label59)
        Me.Panel16.Controls.Add(Me.CBx_LegendColor2)
        Me.Panel16.Controls.Add(Me.Label60)
        Me.Panel16.Controls.Add(Me.CBx_BackColor2)
        Me.Panel16.Controls.Add(Me.Label61)
        Me.Panel16.Controls.Add(Me.Label62)
        Me.Panel16.Controls.Add(Me.Label63)
        Me.Panel16.Controls.Add(Me.Label64)
        Me.Panel16.Controls.Add(Me.Label65)
        Me.Panel16.Controls.Add(Me.CBx_Background2)
        Me.Panel16.Controls.Add(Me.Label66)
        Me.Panel16.Controls.Add(Me.Label67)
        Me.Panel16.Controls.Add(Me.Txt_YGridInterval2)
        Me.Panel16.Controls.Add(Me.Txt_XGridInterval2)
        Me.Panel16.Controls.Add(Me.Txt_YGridLineWidth2)
        Me.Panel16.Controls.Add(Me.Txt_XGridLineWidth2)
        Me.Panel16.Controls.Add(Me.CBx_YGridColor2)
        Me.Panel16.Controls.Add(Me.CBx_XGridColor2)
        Me.Panel16.Controls.Add(Me.CBx_YGridStyle2)
        Me.Panel16.Controls.Add(Me.CBx_XGridStyle2)
        Me.Panel16.Controls.Add(Me.Chk_YgridOn2)
        Me.Panel16.Controls.Add(Me.Chk_XgridOn2)
        Me.Panel16.Location = New System.Drawing.Point(289, 8)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(284, 286)
        Me.Panel16.TabIndex = 16
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(10, 257)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 13)
        Me.Label59.TabIndex = 31
        Me.Label59.Text = "Legend Color"
        '
        'CBx_LegendColor2
        '
        Me.CBx_LegendColor2.FormattingEnabled = True
        Me.CBx_LegendColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_LegendColor2.Location = New System.Drawing.Point(117, 254)
        Me.CBx_LegendColor2.Name = "CBx_LegendColor2"
        Me.CBx_LegendColor2.Size = New System.Drawing.Size(157, 21)
        Me.CBx_LegendColor2.TabIndex = 30
        Me.CBx_LegendColor2.Text = "Legend Color "
        Me.ToolTip1.SetToolTip(Me.CBx_LegendColor2, "Sets Color of Legend Background")
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 230)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(59, 13)
        Me.Label60.TabIndex = 29
        Me.Label60.Text = "Back Color"
        '
        'CBx_BackColor2
        '
        Me.CBx_BackColor2.FormattingEnabled = True
        Me.CBx_BackColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightBlueSteel", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.CBx_BackColor2.Location = New System.Drawing.Point(118, 227)
        Me.CBx_BackColor2.Name = "CBx_BackColor2"
        Me.CBx_BackColor2.Size = New System.Drawing.Size(157, 21)
        Me.CBx_BackColor2.TabIndex = 28
        Me.CBx_BackColor2.Text = "Background Color"
        Me.ToolTip1.SetToolTip(Me.CBx_BackColor2, "Sets Color of Background")
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(10, 202)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(59, 13)
        Me.Label61.TabIndex = 27
        Me.Label61.Text = "Chart Color"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 124)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(63, 13)
        Me.Label62.TabIndex = 26
        Me.Label62.Text = "Y Grid Color"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(10, 97)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(63, 13)
        Me.Label63.TabIndex = 25
        Me.Label63.Text = "X Grid Color"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 70)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(62, 13)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "Y Grid Style"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 41)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 13)
        Me.Label65.TabIndex = 23
        Me.Label65.Text = "X Grid Style"
        '
        'CBx_Background2
        '
        Me.CBx_Background2.FormattingEnabled = True
        Me.CBx_Background2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "LightSteelBlue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_Background2.Location = New System.Drawing.Point(117, 199)
        Me.CBx_Background2.Name = "CBx_Background2"
        Me.CBx_Background2.Size = New System.Drawing.Size(157, 21)
        Me.CBx_Background2.TabIndex = 22
        Me.CBx_Background2.Text = "Chart Color"
        Me.ToolTip1.SetToolTip(Me.CBx_Background2, "Sets Color of Chart Background")
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 172)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(67, 13)
        Me.Label66.TabIndex = 21
        Me.Label66.Text = "Grid Interval "
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 150)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(96, 13)
        Me.Label67.TabIndex = 20
        Me.Label67.Text = "Grid Size (X and Y)"
        '
        'Txt_YGridInterval2
        '
        Me.Txt_YGridInterval2.Location = New System.Drawing.Point(176, 169)
        Me.Txt_YGridInterval2.Name = "Txt_YGridInterval2"
        Me.Txt_YGridInterval2.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridInterval2.TabIndex = 19
        Me.Txt_YGridInterval2.Text = "1"
        Me.Txt_YGridInterval2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridInterval2, "Interval Between  Y Grid in Scale")
        '
        'Txt_XGridInterval2
        '
        Me.Txt_XGridInterval2.Location = New System.Drawing.Point(118, 169)
        Me.Txt_XGridInterval2.Name = "Txt_XGridInterval2"
        Me.Txt_XGridInterval2.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridInterval2.TabIndex = 18
        Me.Txt_XGridInterval2.Text = "1"
        Me.Txt_XGridInterval2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridInterval2, "Interval Between  X Grid Points in data points")
        '
        'Txt_YGridLineWidth2
        '
        Me.Txt_YGridLineWidth2.Location = New System.Drawing.Point(176, 143)
        Me.Txt_YGridLineWidth2.Name = "Txt_YGridLineWidth2"
        Me.Txt_YGridLineWidth2.Size = New System.Drawing.Size(44, 20)
        Me.Txt_YGridLineWidth2.TabIndex = 17
        Me.Txt_YGridLineWidth2.Text = "1"
        Me.Txt_YGridLineWidth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YGridLineWidth2, "Width of Grid Lines (1 to 16)")
        '
        'Txt_XGridLineWidth2
        '
        Me.Txt_XGridLineWidth2.Location = New System.Drawing.Point(117, 143)
        Me.Txt_XGridLineWidth2.Name = "Txt_XGridLineWidth2"
        Me.Txt_XGridLineWidth2.Size = New System.Drawing.Size(44, 20)
        Me.Txt_XGridLineWidth2.TabIndex = 16
        Me.Txt_XGridLineWidth2.Text = "1"
        Me.Txt_XGridLineWidth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XGridLineWidth2, "Width of Grid Lines (1 to 16)")
        '
        'CBx_YGridColor2
        '
        Me.CBx_YGridColor2.FormattingEnabled = True
        Me.CBx_YGridColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_YGridColor2.Location = New System.Drawing.Point(94, 116)
        Me.CBx_YGridColor2.Name = "CBx_YGridColor2"
        Me.CBx_YGridColor2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridColor2.TabIndex = 15
        Me.CBx_YGridColor2.Text = "Y Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_YGridColor2, "Sets the Color of the Y Grid Lines")
        '
        'CBx_XGridColor2
        '
        Me.CBx_XGridColor2.FormattingEnabled = True
        Me.CBx_XGridColor2.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.CBx_XGridColor2.Location = New System.Drawing.Point(93, 89)
        Me.CBx_XGridColor2.Name = "CBx_XGridColor2"
        Me.CBx_XGridColor2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridColor2.TabIndex = 14
        Me.CBx_XGridColor2.Text = "X Grid Color"
        Me.ToolTip1.SetToolTip(Me.CBx_XGridColor2, "Sets the Color of the X Grid Lines")
        '
        'CBx_YGridStyle2
        '
        Me.CBx_YGridStyle2.FormattingEnabled = True
        Me.CBx_YGridStyle2.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_YGridStyle2.Location = New System.Drawing.Point(93, 62)
        Me.CBx_YGridStyle2.Name = "CBx_YGridStyle2"
        Me.CBx_YGridStyle2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_YGridStyle2.TabIndex = 13
        Me.CBx_YGridStyle2.Text = "Y Grid Style"
        '
        'CBx_XGridStyle2
        '
        Me.CBx_XGridStyle2.FormattingEnabled = True
        Me.CBx_XGridStyle2.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.CBx_XGridStyle2.Location = New System.Drawing.Point(93, 35)
        Me.CBx_XGridStyle2.Name = "CBx_XGridStyle2"
        Me.CBx_XGridStyle2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_XGridStyle2.TabIndex = 12
        Me.CBx_XGridStyle2.Text = "X Grid Style"
        '
        'Chk_YgridOn2
        '
        Me.Chk_YgridOn2.AutoSize = True
        Me.Chk_YgridOn2.Checked = True
        Me.Chk_YgridOn2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_YgridOn2.Location = New System.Drawing.Point(99, 9)
        Me.Chk_YgridOn2.Name = "Chk_YgridOn2"
        Me.Chk_YgridOn2.Size = New System.Drawing.Size(72, 17)
        Me.Chk_YgridOn2.TabIndex = 11
        Me.Chk_YgridOn2.Text = "Y Grid On"
        Me.Chk_YgridOn2.UseVisualStyleBackColor = True
        '
        'Chk_XgridOn2
        '
        Me.Chk_XgridOn2.AutoSize = True
        Me.Chk_XgridOn2.Checked = True
        Me.Chk_XgridOn2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_XgridOn2.Location = New System.Drawing.Point(21, 9)
        Me.Chk_XgridOn2.Name = "Chk_XgridOn2"
        Me.Chk_XgridOn2.Size = New System.Drawing.Size(72, 17)
        Me.Chk_XgridOn2.TabIndex = 10
        Me.Chk_XgridOn2.Text = "X Grid On"
        Me.Chk_XgridOn2.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.Label68)
        Me.Panel17.Controls.Add(Me.CBx_NumberFontSize2)
        Me.Panel17.Controls.Add(Me.Label69)
        Me.Panel17.Controls.Add(Me.Label70)
        Me.Panel17.Controls.Add(Me.Label71)
        Me.Panel17.Controls.Add(Me.Label72)
        Me.Panel17.Controls.Add(Me.Label73)
        Me.Panel17.Controls.Add(Me.Label74)
        Me.Panel17.Controls.Add(Me.Label75)
        Me.Panel17.Controls.Add(Me.CBx_YNumberFormat2)
        Me.Panel17.Controls.Add(Me.CBx_XNumberFormat2)
        Me.Panel17.Controls.Add(Me.Cbx_AxisFont2)
        Me.Panel17.Controls.Add(Me.CBx_YLabelOrient2)
        Me.Panel17.Controls.Add(Me.Cbx_AxisColor2)
        Me.Panel17.Controls.Add(Me.Cbx_AxisSize2)
        Me.Panel17.Controls.Add(Me.Cbx_AxisStyle2)
        Me.Panel17.Location = New System.Drawing.Point(6, 115)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(277, 222)
        Me.Panel17.TabIndex = 15
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(5, 193)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(71, 13)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "No. Font Size"
        '
        'CBx_NumberFontSize2
        '
        Me.CBx_NumberFontSize2.FormattingEnabled = True
        Me.CBx_NumberFontSize2.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.CBx_NumberFontSize2.Location = New System.Drawing.Point(84, 188)
        Me.CBx_NumberFontSize2.Name = "CBx_NumberFontSize2"
        Me.CBx_NumberFontSize2.Size = New System.Drawing.Size(180, 21)
        Me.CBx_NumberFontSize2.TabIndex = 22
        Me.CBx_NumberFontSize2.Text = "No. Font Size"
        Me.ToolTip1.SetToolTip(Me.CBx_NumberFontSize2, "Sets size of Axis Numbers")
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(5, 168)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(69, 13)
        Me.Label69.TabIndex = 21
        Me.Label69.Text = "Y No. Format"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(5, 141)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(69, 13)
        Me.Label70.TabIndex = 20
        Me.Label70.Text = "X No. Format"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(5, 113)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(79, 13)
        Me.Label71.TabIndex = 19
        Me.Label71.Text = "Axis Label Font"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(5, 90)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(77, 13)
        Me.Label72.TabIndex = 18
        Me.Label72.Text = "Y Label Orient."
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(13, 68)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 13)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "Label Color"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(5, 42)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(73, 13)
        Me.Label74.TabIndex = 16
        Me.Label74.Text = "Axis Font Size"
        '
        'Label75
        '
        Me.Label75.AutoSize = True

    End Sub
    
End Class
