' Event handlers on a display-options form that push each user choice straight onto charts and
' panels owned by Form1, mostly Chart1, with some handlers on Chart2. The preset buttons share one
' form-level Boolean, storing, which the Store buttons toggle; while it is True, a settings button
' captures the current page's controls into one of Form1's DeSet1 to DeSet4 arrays. It then
' performs a Store click to leave store mode, and while storing is False the same button applies
' that array instead. Many Chart1 handlers act only when the form-level loaded flag is True, so
' filling the controls does not rewrite the chart.
Imports System.Drawing.Imaging
Imports Microsoft.DirectX.DirectSound


Imports System.IO.Ports
Imports System.Management
Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

#Region "Additions"
    ''' <summary>
    ''' Toggles the shared storing flag. Black with AntiqueWhite text marks store mode as on, and
    ''' white with black text marks it as off. The flag is the same field that Btn_Store4 and
    ''' Btn_Store5 toggle.
    ''' </summary>
    Private Sub Btn_Store3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Store3.Click
        If storing = False Then
            Me.Btn_Store3.BackColor = Color.Black
            Me.Btn_Store3.ForeColor = Color.AntiqueWhite
            storing = True
        Else
            Me.Btn_Store3.BackColor = Color.White
            Me.Btn_Store3.ForeColor = Color.Black
            storing = False
        End If



    End Sub
    ''' <summary>
    ''' Restores page 4 from the DeSet0 array. The minor-tick boxes are cleared after ApplySettings4
    ''' runs, so they end unchecked whatever DeSet0 holds.
    ''' </summary>
    Private Sub Btn_Default4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default4.Click
        ApplySettings4(Form1.DeSet0)
        ReloadBackImages()
        Me.Chk_XMinorTics4.Checked = False
        Me.Chk_YMinorTics4.Checked = False

    End Sub
    ''' <summary>
    ''' Reads or writes preset slot 4. In store mode, CreateSettingsArray4 snapshots the page into
    ''' Form1.DeSet4, replacing the old array. Because storing is still True, PerformClick makes
    ''' Btn_Store4 take its Else branch, which resets its colors and clears the flag. Each store
    ''' therefore saves one preset and returns to apply mode; without that click the next settings
    ''' press would overwrite a slot again.
    ''' </summary>
    Private Sub Btn_Settings4_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings4_4.Click
        If storing = False Then
            Me.ApplySettings4(Form1.DeSet4)
        Else
            Form1.DeSet4 = CreateSettingsArray4("0")
            'and manage button colors for the save process
            Me.Btn_Store4.PerformClick()
        End If


    End Sub

    ''' <summary>
    ''' Same read-or-write pattern as slot 4, but for Form1.DeSet3.
    ''' </summary>
    Private Sub Btn_Settings3_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings3_4.Click
        If storing = False Then
            Me.ApplySettings4(Form1.DeSet3)
        Else
            Form1.DeSet3 = CreateSettingsArray4("0")
            'and manage button colors for the save process
            Me.Btn_Store4.PerformClick()
        End If


    End Sub

    ''' <summary>
    ''' Same read-or-write pattern, but for Form1.DeSet2.
    ''' </summary>
    Private Sub Btn_Settings2_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings2_4.Click
        If storing = False Then
            Me.ApplySettings4(Form1.DeSet2)
        Else
            Form1.DeSet2 = CreateSettingsArray4("0")
            'and manage button colors for the save process
            Me.Btn_Store4.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Same read-or-write pattern, but for Form1.DeSet1.
    ''' </summary>
    Private Sub Btn_Settings1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings1_4.Click
        If storing = False Then
            Me.ApplySettings4(Form1.DeSet1)
        Else
            Form1.DeSet1 = CreateSettingsArray4("0")
            'and manage button colors for the save process
            Me.Btn_Store4.PerformClick()
        End If

    End Sub

    Private Sub Btn_Store4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Store4.Click
        'This button manages graphic scope toggle button for the 
        'store function - ie, should settings be stored on click of 
        'the desired settings button
        If storing = False Then

            Btn_Store4.BackColor = Color.Black
            Btn_Store4.ForeColor = Color.AntiqueWhite


            ' Store mode stays on until a settings button performs a click on this button or the
            ' user clicks it again.
            storing = True
        Else
            Btn_Store4.BackColor = Color.White
            Btn_Store4.ForeColor = Color.Black
            storing = False
        End If
    End Sub
    ''' <summary>
    ''' Restores page 5 from DeSet0. Both minor-tick boxes are forced off after the apply step.
    ''' </summary>
    Private Sub Btn_default5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_default5.Click
        ApplySettings5(Form1.DeSet0)
        ReloadBackImages()
        Me.Chk_XMinorTics5.Checked = False
        Me.Chk_YMinroTics5.Checked = False
    End Sub

    ''' <summary>
    ''' Page 5 uses the same Form1.DeSet4 slot as the page-4 button. The array is built by
    ''' CreateSettingsArray5 here and read by ApplySettings5, so a store on one page replaces what
    ''' the other page's button held in that slot.
    ''' </summary>
    Private Sub Btn_Settings4_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings4_5.Click
        If storing = False Then
            Me.ApplySettings5(Form1.DeSet4)
        Else
            Form1.DeSet4 = CreateSettingsArray5("0")
            Me.Btn_Store5.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Same page-5 pattern as slot 4, but for Form1.DeSet3.
    ''' </summary>
    Private Sub Btn_Settings3_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings3_5.Click
        If storing = False Then
            Me.ApplySettings5(Form1.DeSet3)
        Else
            Form1.DeSet3 = CreateSettingsArray5("0")
            Me.Btn_Store5.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Same page-5 pattern, but for Form1.DeSet2.
    ''' </summary>
    Private Sub Btn_Settings2_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings2_5.Click
        If storing = False Then
            Me.ApplySettings5(Form1.DeSet2)
        Else
            Form1.DeSet2 = CreateSettingsArray5("0")
            'and manage button colors for the save process
            Me.Btn_Store5.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Same page-5 pattern, but for Form1.DeSet1.
    ''' </summary>
    Private Sub Btn_Settings1_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings1_5.Click
        If storing = False Then
            Me.ApplySettings5(Form1.DeSet1)
        Else
            Form1.DeSet1 = CreateSettingsArray5("0")
            'and manage button colors for the save process
            Me.Btn_Store5.PerformClick()
        End If

    End Sub

    Private Sub Btn_Store5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Store5.Click
        'This button manages graphic scope toggle button for the 
        'store function - ie, should settings be stored on click of 
        'the desired settings button
        If storing = False Then

            Btn_Store5.BackColor = Color.Black
            Btn_Store5.ForeColor = Color.AntiqueWhite
            ' Clearing happens either on a second click here or through PerformClick from a page-5
            ' settings button.
            storing = True
        Else


            Btn_Store5.BackColor = Color.White
            Btn_Store5.ForeColor = Color.Black
            storing = False
        End If
    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its control values, so showing it again presents the last
    ''' choices rather than a fresh form.
    ''' </summary>
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Hide()


    End Sub

    ''' <summary>
    ''' Mirrors the checkbox onto Chart2's X minor ticks. There is no loaded check here, so setting
    ''' the box in code, as the Default buttons do for their own boxes, also changes the chart.
    ''' </summary>
    Private Sub Chk_XMinorTics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XMinorTics.CheckedChanged
        If Me.Chk_XMinorTics.Checked = True Then
            Form1.Chart2.ChartAreas(0).AxisX.MinorTickMark.Enabled = True
        Else
            Form1.Chart2.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Same mirroring for Chart2's Y minor ticks.
    ''' </summary>
    Private Sub Chk_YMinortics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YMinortics.CheckedChanged
        If Me.Chk_YMinortics.Checked = True Then
            Form1.Chart2.ChartAreas(0).AxisY.MinorTickMark.Enabled = True
        Else
            Form1.Chart2.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The IsNumeric test keeps non-numeric items from reaching CInt. CInt rounds to even, so
    ''' "10.5" gives 10. Each axis gets a new Font that keeps its old family and style but uses
    ''' GraphicsUnit.Pixel, so the size counts pixels rather than points. For example, "12" makes
    ''' both axes' labels 12 pixels high.
    ''' </summary>
    Private Sub CBx_NumberFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_NumberFontSize.SelectedIndexChanged
        If IsNumeric(Me.CBx_NumberFontSize.SelectedItem.ToString) = True Then
            With Form1.Chart2.ChartAreas(0).AxisX
                Dim size As Integer = CInt(Me.CBx_NumberFontSize.SelectedItem.ToString)
                .LabelStyle.Font = New System.Drawing.Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, Drawing.GraphicsUnit.Pixel)
            End With

            With Form1.Chart2.ChartAreas(0).AxisY
                Dim size As Integer = CInt(Me.CBx_NumberFontSize.SelectedItem.ToString)
                .LabelStyle.Font = New System.Drawing.Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, Drawing.GraphicsUnit.Pixel)
            End With
        End If
    End Sub

#End Region
    Private Sub Txt_XAxis2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_XAxis2.KeyPress
        ' The title is only committed on Enter (ControlChars.Cr). Typing alone leaves the chart title
        ' unchanged.
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart1.ChartAreas(0).AxisX.Title = Me.Txt_XAxis2.Text
        End If

    End Sub

    ''' <summary>
    ''' As with the X title, the Y title changes only when Enter is pressed.
    ''' </summary>
    Private Sub Txt_YAxis2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_YAxis2.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart1.ChartAreas(0).AxisY.Title = Me.Txt_YAxis2.Text
        End If

    End Sub


    ''' <summary>
    ''' Line and markers get the same color from Form1.GetColor, so the points match the line.
    ''' </summary>
    Private Sub Cbx_LineColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_LineColor2.SelectedIndexChanged
        If loaded = True Then
            Form1.Chart1.Series(0).Color = Form1.GetColor(Me.Cbx_LineColor2.SelectedItem.ToString)
            Form1.Chart1.Series(0).MarkerColor = Form1.GetColor(Me.Cbx_LineColor2.SelectedItem.ToString)
        End If

    End Sub

    ''' <summary>
    ''' The two If tests cover both states, so the axis direction always follows the checkbox once
    ''' loaded is True.
    ''' </summary>
    Private Sub Chk_ReverseX2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseX2.CheckedChanged
        If loaded = True Then
            If Me.Chk_ReverseX2.Checked = True Then
                Form1.Chart1.ChartAreas(0).AxisX.IsReversed = True
            End If
            If Me.Chk_ReverseX2.Checked = False Then
                Form1.Chart1.ChartAreas(0).AxisX.IsReversed = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Before forcing the minimum to 0, saves the current minimum in ymin, converted to Single, so
    ''' unchecking can put it back. For example, a minimum of 5 is saved as 5 and the axis is set to
    ''' 0, then unchecking writes 5 back. The restore writes whatever ymin last held, which comes
    ''' from the most recent check.
    ''' </summary>
    Private Sub Chk_YStartsAtZero2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YStartsAtZero2.CheckedChanged
        If loaded = True Then
            If Me.Chk_YStartsAtZero2.Checked = True Then
                ymin = CSng(Form1.Chart1.ChartAreas(0).AxisY.Minimum)
                Form1.Chart1.ChartAreas(0).AxisY.Minimum = 0
            End If
            If Me.Chk_YStartsAtZero2.Checked = False Then
                Form1.Chart1.ChartAreas(0).AxisY.Minimum = ymin
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same save-and-restore scheme for the X axis, using xmin.
    ''' </summary>
    Private Sub Chk_XStartsAtZero2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XStartsAtZero2.CheckedChanged
        If loaded = True Then
            If Me.Chk_XStartsAtZero2.Checked = True Then
                xmin = CSng(Form1.Chart1.ChartAreas(0).AxisX.Minimum)
                Form1.Chart1.ChartAreas(0).AxisX.Minimum = 0
            End If
            If Me.Chk_XStartsAtZero2.Checked = False Then
                Form1.Chart1.ChartAreas(0).AxisX.Minimum = xmin
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox onto Chart1's Y minor ticks, with no loaded check.
    ''' </summary>
    Private Sub Chk_YMinorTics2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YMinorTics2.CheckedChanged
        If Me.Chk_YMinorTics2.Checked = True Then
            Form1.Chart1.ChartAreas(0).AxisY.MinorTickMark.Enabled = True
        Else
            Form1.Chart1.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox onto Chart1's X minor ticks, with no loaded check.
    ''' </summary>
    Private Sub Chk_XMinorTics2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XMinorTics2.CheckedChanged
        If Me.Chk_XMinorTics2.Checked = True Then
            Form1.Chart1.ChartAreas(0).AxisX.MinorTickMark.Enabled = True
        Else
            Form1.Chart1.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Applies on every keystroke that leaves numeric text, so typing "25" first sets 2 and then
    ''' 25. Text that is not numeric, such as an empty box, leaves the interval unchanged.
    ''' </summary>
    Private Sub Txt_YMinorTics2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YMinorTics2.TextChanged
        If IsNumeric(Me.Txt_YMinorTics2.Text) = True Then
            Form1.Chart1.ChartAreas(0).AxisY.MinorTickMark.Interval = CDbl(Me.Txt_YMinorTics2.Text)
        End If

    End Sub

    ''' <summary>
    ''' Same per-keystroke update for the X minor-tick interval.
    ''' </summary>
    Private Sub Txt_XMinorTics2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XMinorTics2.TextChanged
        If IsNumeric(Me.Txt_XMinorTics2.Text) = True Then
            Form1.Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = CDbl(Me.Txt_XMinorTics2.Text)
        End If

    End Sub

    ''' <summary>
    ''' The major-tick value goes through CSng before being stored in the Double interval. Single
    ''' precision can shift fractions slightly, for example 0.1 is stored as about 0.10000000149.
    ''' </summary>
    Private Sub Txt_YMajorTics2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YMajorTics2.TextChanged
        If IsNumeric(Me.Txt_YMajorTics2.Text) = True Then
            Form1.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = CSng(Me.Txt_YMajorTics2.Text)
        End If

    End Sub

    ''' <summary>
    ''' Same Single conversion for the X major-tick interval.
    ''' </summary>
    Private Sub Txt_XMajorTics2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XMajorTics2.TextChanged
        If IsNumeric(Me.Txt_XMajorTics2.Text) = True Then
            Form1.Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = CSng(Me.Txt_XMajorTics2.Text)
        End If

    End Sub

    ''' <summary>
    ''' Background images are cleared first so the chosen solid BackColor is what shows. Box1 and
    ''' Box_SubStats always receive the same color.
    ''' </summary>
    Private Sub CBx_LegendColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LegendColor2.SelectedIndexChanged
        If loaded = True Then
            Form1.Box1.BackgroundImage = Nothing
            Form1.Box_SubStats.BackgroundImage = Nothing

            Form1.Box1.BackColor = Form1.GetColor(CBx_LegendColor2.SelectedItem.ToString)
            Form1.Box_SubStats.BackColor = Form1.GetColor(CBx_LegendColor2.SelectedItem.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Colors the whole Chart1 control, while the handler below colors only the plot area.
    ''' </summary>
    Private Sub CBx_BackColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_BackColor2.SelectedIndexChanged
        If loaded = True Then
            Form1.Chart1.BackColor = Form1.GetColor(CBx_BackColor2.SelectedItem.ToString)
        End If

    End Sub

    Private Sub CBx_Background2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_Background2.SelectedIndexChanged
        If loaded = True Then
            Form1.Chart1.ChartAreas(0).BackColor = Form1.GetColor(CBx_Background2.SelectedItem.ToString)
        End If

    End Sub

    Private Sub Txt_YGridInterval2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridInterval2.TextChanged
        ' Only numeric text reaches the axis.
        If loaded = True Then
            If IsNumeric(Me.Txt_YGridInterval2.Text) = True Then
                Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = CDbl(Me.Txt_YGridInterval2.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same guard as the Y grid: the X grid interval is set only after loading and only from
    ''' numeric text.
    ''' </summary>
    Private Sub Txt_XGridInterval2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridInterval2.TextChanged
        If loaded = True Then
            If IsNumeric(Me.Txt_XGridInterval2.Text) = True Then
                Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = CDbl(Me.Txt_XGridInterval2.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The Abs check keeps CInt from overflowing on huge numbers. Only widths from 1 to 15 are
    ''' accepted, so "20" or "0" leave the width unchanged while "3" sets 3. A value of 1 is only
    ''' the starting default for the local variable; when the text is rejected it is never applied.
    ''' </summary>
    Private Sub Txt_YGridLineWidth2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridLineWidth2.TextChanged
        Dim number As Integer = 1
        If loaded = True Then
            If IsNumeric(Me.Txt_YGridLineWidth2.Text) = True AndAlso Math.Abs(CDbl(Me.Txt_YGridLineWidth2.Text)) < Integer.MaxValue Then
                number = CInt(Me.Txt_YGridLineWidth2.Text)
                If (number > 0 And number < 16) Then
                    Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineWidth = number
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same range check, 1 to 15, for the X grid line width.
    ''' </summary>
    Private Sub Txt_XGridLineWidth2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridLineWidth2.TextChanged
        Dim number As Integer = 1
        If loaded = True Then
            If IsNumeric(Me.Txt_XGridLineWidth2.Text) = True AndAlso Math.Abs(CDbl(Me.Txt_XGridLineWidth2.Text)) < Integer.MaxValue Then
                number = CInt(Me.Txt_XGridLineWidth2.Text)
                If (number > 0 And number < 16) Then
                    Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineWidth = number
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Matches the item text against 13 color names without regard to case. A name outside this
    ''' list leaves the Y grid color unchanged. Unlike the other color boxes, this handler does not
    ''' use Form1.GetColor and does not wait for loaded.
    ''' </summary>
    Private Sub CBx_YGridColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridColor2.SelectedIndexChanged
        Dim incolor As String = Me.CBx_YGridColor2.SelectedItem.ToString
        If incolor.ToLower = "black" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Black
        If incolor.ToLower = "violet" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Violet
        If incolor.ToLower = "blue" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Blue
        If incolor.ToLower = "green" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Green
        If incolor.ToLower = "yellow" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Yellow
        If incolor.ToLower = "orange" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Orange
        If incolor.ToLower = "red" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Red
        If incolor.ToLower = "aqua" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Aqua
        If incolor.ToLower = "chocolate" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chocolate
        If incolor.ToLower = "chartreuse" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chartreuse
        If incolor.ToLower = "maroon" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Maroon
        If incolor.ToLower = "honeydew" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Honeydew
        If incolor.ToLower = "white" Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.White
        incolor = Nothing
    End Sub

    ''' <summary>
    ''' Same 13-name lookup for the X major grid. Unmatched names leave the color as it was.
    ''' </summary>
    Private Sub CBx_XGridColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridColor2.SelectedIndexChanged
        Dim incolor As String = Me.CBx_XGridColor2.SelectedItem.ToString
        If incolor.ToLower = "black" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Black
        If incolor.ToLower = "violet" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Violet
        If incolor.ToLower = "blue" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Blue
        If incolor.ToLower = "green" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Green
        If incolor.ToLower = "yellow" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Yellow
        If incolor.ToLower = "orange" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Orange
        If incolor.ToLower = "red" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Red
        If incolor.ToLower = "aqua" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Aqua
        If incolor.ToLower = "chocolate" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chocolate
        If incolor.ToLower = "chartreuse" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chartreuse
        If incolor.ToLower = "maroon" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Maroon
        If incolor.ToLower = "honeydew" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Honeydew
        If incolor.ToLower = "white" Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.White
        incolor = Nothing
    End Sub
End Class
