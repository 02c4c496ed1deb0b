Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_DisplayOptions))
        Me.ComboBox7.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox7.TabIndex = 15
        Me.ComboBox7.Text = "Y Grid Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox7, "Sets the Color of the Y Grid Lines")
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.ComboBox8.Location = New System.Drawing.Point(93, 89)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox8.TabIndex = 14
        Me.ComboBox8.Text = "X Grid Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox8, "Sets the Color of the X Grid Lines")
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.ComboBox11.Location = New System.Drawing.Point(84, 188)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox11.TabIndex = 22
        Me.ComboBox11.Text = "No. Font Size"
        Me.ToolTip1.SetToolTip(Me.ComboBox11, "Sets size of Axis Numbers")
        Me.ComboBox12.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.ComboBox12.Location = New System.Drawing.Point(84, 160)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox12.TabIndex = 14
        Me.ComboBox12.Text = "Y Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.ComboBox12, "Sets the number format for the Y axis")
        Me.ComboBox13.AutoCompleteCustomSource.AddRange(New String() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Time", "Percentage"})
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"General", "Number 1", "Number 2", "Number 3", "Number 4", "Scientific 1", "Scientific 2", "Scientific 3", "Scientific 4", "Currency", "Time", "Date mm/dd/yyyy", "Date dd/mm/yyyy", "Percentage"})
        Me.ComboBox13.Location = New System.Drawing.Point(85, 133)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox13.TabIndex = 13
        Me.ComboBox13.Text = "X Axis Number Format"
        Me.ToolTip1.SetToolTip(Me.ComboBox13, "Sets the number format for the X axis")
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(84, 107)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox14.TabIndex = 12
        Me.ComboBox14.Text = "Axis Label Font"
        Me.ToolTip1.SetToolTip(Me.ComboBox14, "Sets the Font of the Axis Labels")
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Vertical Down", "Vertical Up", "Horizontal"})
        Me.ComboBox15.Location = New System.Drawing.Point(84, 82)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox15.TabIndex = 11
        Me.ComboBox15.Text = "Y Label Orientation"
        Me.ToolTip1.SetToolTip(Me.ComboBox15, "Sets the Orientation of the Y Axis Label")
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "Aqua", "Chocolate", "Chartreuse", "IndianRed", "Maroon", "Honeydew", "White"})
        Me.ComboBox16.Location = New System.Drawing.Point(85, 60)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox16.TabIndex = 10
        Me.ComboBox16.Text = "Axis Label Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox16, "Sets Axis Label Color")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "32", "36", "40"})
        Me.ComboBox17.Location = New System.Drawing.Point(84, 34)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox17.TabIndex = 9
        Me.ComboBox17.Text = "Axis Font Size"
        Me.ToolTip1.SetToolTip(Me.ComboBox17, "Sets Axis Label Size")
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"Normal", "Bold", "Italic", "Underline"})
        Me.ComboBox18.Location = New System.Drawing.Point(85, 7)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox18.TabIndex = 8
        Me.ComboBox18.Text = "Axis Style"
        Me.ToolTip1.SetToolTip(Me.ComboBox18, "Sets Axis Label Style")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"Black", "Violet", "Blue", "Green", "Orange", "Yellow", "Red", "IndianRed", "Aqua", "Chocolate", "Chartreuse", "Maroon", "Honeydew", "White"})
        Me.ComboBox19.Location = New System.Drawing.Point(85, 67)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox19.TabIndex = 18
        Me.ComboBox19.Text = "Line Color"
        Me.ToolTip1.SetToolTip(Me.ComboBox19, "Sets Series Line Color")
        Me.Status1.Location = New System.Drawing.Point(0, 536)
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(600, 22)
        Me.Status1.TabIndex = 1
        Me.Btn_Close.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Btn_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Close.Location = New System.Drawing.Point(511, -1)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(72, 24)
        Me.Btn_Close.TabIndex = 2
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = False
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CheckBox1)
        Me.Panel7.Controls.Add(Me.CheckBox2)
        Me.Panel7.Controls.Add(Me.CheckBox3)
        Me.Panel7.Controls.Add(Me.CheckBox4)
        Me.Panel7.Location = New System.Drawing.Point(285, 384)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(284, 78)
        Me.Panel7.TabIndex = 7
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(27, 42)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Reverse X Axis"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(27, 14)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "X Starts At Zero"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(151, 42)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Reverse Y Axis"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(151, 14)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Y Starts At Zero"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Label23)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.TextBox1)
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.ComboBox2)
        Me.Panel8.Controls.Add(Me.ComboBox3)
        Me.Panel8.Location = New System.Drawing.Point(2, 341)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(277, 121)
        Me.Panel8.TabIndex = 6
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 13)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Axis Line Color"
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(5, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 13)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "Axis Line Style"
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 68)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Axis End Style"
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 90)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 13)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Axis Line Size"
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Label31)
        Me.Panel9.Controls.Add(Me.Label32)
        Me.Panel9.Controls.Add(Me.TextBox2)
        Me.Panel9.Controls.Add(Me.TextBox3)
        Me.Panel9.Controls.Add(Me.TextBox4)
        Me.Panel9.Controls.Add(Me.TextBox5)
        Me.Panel9.Controls.Add(Me.CheckBox5)
        Me.Panel9.Controls.Add(Me.CheckBox6)
        Me.Panel9.Location = New System.Drawing.Point(285, 298)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(284, 80)
        Me.Panel9.TabIndex = 3
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 13)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "X Major Ticks"
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(154, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 13)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "Y Major Ticks"
        Me.TextBox2.Location = New System.Drawing.Point(230, 41)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(46, 20)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "Y Minor Ticks"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.Location = New System.Drawing.Point(230, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(46, 20)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = "Y Major Ticks"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Location = New System.Drawing.Point(91, 8)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(46, 20)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "X Major Ticks"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox5.Location = New System.Drawing.Point(91, 41)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(46, 20)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "X Minor Ticks"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(5, 43)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(91, 17)
        Me.CheckBox5.TabIndex = 28
        Me.CheckBox5.Text = "X Minor Ticks"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(145, 44)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(91, 17)
        Me.CheckBox6.TabIndex = 29
        Me.CheckBox6.Text = "Y Minor Ticks"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label33)
        Me.Panel10.Controls.Add(Me.ComboBox4)
        Me.Panel10.Controls.Add(Me.Label34)
        Me.Panel10.Controls.Add(Me.ComboBox5)
        Me.Panel10.Controls.Add(Me.Label35)
        Me.Panel10.Controls.Add(Me.Label36)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.Label38)
        Me.Panel10.Controls.Add(Me.Label39)
        Me.Panel10.Controls.Add(Me.ComboBox6)
        Me.Panel10.Controls.Add(Me.Label40)
        Me.Panel10.Controls.Add(Me.Label41)
        Me.Panel10.Controls.Add(Me.TextBox6)
        Me.Panel10.Controls.Add(Me.TextBox7)
        Me.Panel10.Controls.Add(Me.TextBox8)
        Me.Panel10.Controls.Add(Me.TextBox9)
        Me.Panel10.Controls.Add(Me.ComboBox7)
        Me.Panel10.Controls.Add(Me.ComboBox8)
        Me.Panel10.Controls.Add(Me.ComboBox9)
        Me.Panel10.Controls.Add(Me.ComboBox10)
        Me.Panel10.Controls.Add(Me.CheckBox7)
        Me.Panel10.Controls.Add(Me.CheckBox8)
        Me.Panel10.Location = New System.Drawing.Point(285, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(284, 286)
        Me.Panel10.TabIndex = 2
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 257)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 13)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "Legend Color"
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 230)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(59, 13)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "Back Color"
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 202)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 13)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "Chart Color"
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 124)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "Y Grid Color"
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 97)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 13)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "X Grid Color"
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 70)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Y Grid Style"
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 41)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 13)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "X Grid Style"
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 172)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(67, 13)
        Me.Label40.TabIndex = 21
        Me.Label40.Text = "Grid Interval "
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 150)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 13)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Grid Size (X and Y)"
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.ComboBox9.Location = New System.Drawing.Point(93, 62)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox9.TabIndex = 13
        Me.ComboBox9.Text = "Y Grid Style"
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"Dot", "Dash", "Dash Dot", "Dash Dash Dot", "Solid"})
        Me.ComboBox10.Location = New System.Drawing.Point(93, 35)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox10.TabIndex = 12
        Me.ComboBox10.Text = "X Grid Style"
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(99, 9)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox7.TabIndex = 11
        Me.CheckBox7.Text = "Y Grid On"
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(21, 9)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox8.TabIndex = 10
        Me.CheckBox8.Text = "X Grid On"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.Label42)
        Me.Panel11.Controls.Add(Me.ComboBox11)
        Me.Panel11.Controls.Add(Me.Label43)
        Me.Panel11.Controls.Add(Me.Label44)
        Me.Panel11.Controls.Add(Me.Label45)
        Me.Panel11.Controls.Add(Me.Label46)
        Me.Panel11.Controls.Add(Me.Label47)
        Me.Panel11.Controls.Add(Me.Label48)
        Me.Panel11.Controls.Add(Me.Label49)
        Me.Panel11.Controls.Add(Me.ComboBox12)
        Me.Panel11.Controls.Add(Me.ComboBox13)
        Me.Panel11.Controls.Add(Me.ComboBox14)
        Me.Panel11.Controls.Add(Me.ComboBox15)
        Me.Panel11.Controls.Add(Me.ComboBox16)
        Me.Panel11.Controls.Add(Me.ComboBox17)
        Me.Panel11.Controls.Add(Me.ComboBox18)
        Me.Panel11.Location = New System.Drawing.Point(2, 113)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(277, 222)
        Me.Panel11.TabIndex = 1
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(5, 193)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 13)
        Me.Label42.TabIndex = 23
        Me.Label42.Text = "No. Font Size"
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 168)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 21
        Me.Label43.Text = "Y No. Format"
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(5, 141)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 13)
        Me.Label44.TabIndex = 20
        Me.Label44.Text = "X No. Format"
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(5, 113)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(79, 13)
        Me.Label45.TabIndex = 19
        Me.Label45.Text = "Axis Label Font"
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(5, 90)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 13)
        Me.Label46.TabIndex = 18
        Me.Label46.Text = "Y Label Orient."
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(13, 68)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Label Color"
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(5, 42)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(73, 13)
        Me.Label48.TabIndex = 16
        Me.Label48.Text = "Axis Font Size"
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(13, 15)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 13)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "Axis Style"
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.ComboBox19)
        Me.Panel12.Controls.Add(Me.Label51)
        Me.Panel12.Controls.Add(Me.Label52)
        Me.Panel12.Controls.Add(Me.TextBox10)
        Me.Panel12.Controls.Add(Me.TextBox11)
        Me.Panel12.Location = New System.Drawing.Point(2, 6)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(277, 101)
        Me.Panel12.TabIndex = 0
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(54, 13)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "Line Color"
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(13, 46)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(59, 13)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "Y Axis Title"
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(59, 13)
        Me.Label52.TabIndex = 3
        Me.Label52.Text = "X Axis Title"
        Me.TextBox10.Location = New System.Drawing.Point(85, 39)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(180, 20)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Text = "Y Axis"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox11.Location = New System.Drawing.Point(85, 10)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(180, 20)
        Me.TextBox11.TabIndex = 1
        Me.TextBox11.Text = "X Axis"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 558)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Status1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_DisplayOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Display Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
