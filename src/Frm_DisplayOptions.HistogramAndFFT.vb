' Pushes the choices made on the display options form straight onto the charts of the main form.
' The first group restyles the grids, axis lines, label fonts, number formats and titles of
' Chart1's first chart area. The later group sets the title, reversal, zero start and tick
' intervals on Chart3, plus the colors of the legend boxes. Each handler reads its control's
' current value and writes the matching chart properties at once, with no separate apply step.
' Several handlers do nothing until the shared loaded flag is True, so filling in the controls
' while the form loads does not touch the charts.
Imports PulseView.Form1
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the dash style of the Y major grid from the selected text. The match is exact and
    ''' case-sensitive, so any entry other than the five listed leaves the current style as it is.
    ''' </summary>
    Private Sub CBx_YGridStyle2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridStyle2.SelectedIndexChanged
        ' g refers to the chart's own MajorGrid object, so setting its properties changes the
        ' chart directly.
        Dim g As Grid = Form1.Chart1.ChartAreas(0).AxisY.MajorGrid
        If CBx_YGridStyle2.SelectedItem.ToString = "Dash" Then g.LineDashStyle = ChartDashStyle.Dash
        If CBx_YGridStyle2.SelectedItem.ToString = "Dash Dot" Then g.LineDashStyle = ChartDashStyle.DashDot
        If CBx_YGridStyle2.SelectedItem.ToString = "Dash Dash Dot" Then g.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_YGridStyle2.SelectedItem.ToString = "Dot" Then g.LineDashStyle = ChartDashStyle.Dot
        If CBx_YGridStyle2.SelectedItem.ToString = "Solid" Then g.LineDashStyle = ChartDashStyle.Solid
        g = Nothing
    End Sub

    ''' <summary>
    ''' Does the same as the Y grid handler for the X major grid: an exact text match picks the dash
    ''' style, and unmatched text changes nothing.
    ''' </summary>
    Private Sub CBx_XGridStyle2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridStyle2.SelectedIndexChanged
        Dim g As Grid = Form1.Chart1.ChartAreas(0).AxisX.MajorGrid
        If CBx_XGridStyle2.SelectedItem.ToString = "Dash" Then g.LineDashStyle = ChartDashStyle.Dash
        If CBx_XGridStyle2.SelectedItem.ToString = "Dash Dot" Then g.LineDashStyle = ChartDashStyle.DashDot
        If CBx_XGridStyle2.SelectedItem.ToString = "Dash Dash Dot" Then g.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_XGridStyle2.SelectedItem.ToString = "Dot" Then g.LineDashStyle = ChartDashStyle.Dot
        If CBx_XGridStyle2.SelectedItem.ToString = "Solid" Then g.LineDashStyle = ChartDashStyle.Solid
        g = Nothing
    End Sub

    ''' <summary>
    ''' Turns the Y major grid on or off to follow the check box. Changes are ignored while loaded
    ''' is False.
    ''' </summary>
    Private Sub Chk_YgridOn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YgridOn2.CheckedChanged
        If loaded Then
            If Chk_YgridOn2.Checked Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            If Not Chk_YgridOn2.Checked Then Form1.Chart1.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the X major grid on or off to follow the check box, with the same loaded guard as the
    ''' Y version.
    ''' </summary>
    Private Sub Chk_XgridOn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XgridOn2.CheckedChanged
        If loaded Then
            If Chk_XgridOn2.Checked Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            If Not Chk_XgridOn2.Checked Then Form1.Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets one shared line width on both axes from typed text, ignoring anything that is not a
    ''' whole width from 1 to 16.
    ''' </summary>
    Private Sub Txt_AxisLineSize2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_AxisLineSize2.TextChanged
        Dim n As Integer = 1
        If loaded Then
            ' The magnitude check runs before CInt so that a huge number such as 1e12 exits
            ' instead of overflowing. Text like "abc" also exits. Fractions are rounded by CInt,
            ' so "2.6" gives a width of 3.
            If IsNumeric(Txt_AxisLineSize2.Text) AndAlso Math.Abs(CDbl(Txt_AxisLineSize2.Text)) < Integer.MaxValue Then n = CInt(Txt_AxisLineSize2.Text) Else Exit Sub
            ' Only widths 1 through 16 reach the chart. For example, "20" or "-3" are parsed but
            ' leave both axes unchanged.
            If n > 0 And n < 17 Then
                Form1.Chart1.ChartAreas(0).AxisY.LineWidth = n
                Form1.Chart1.ChartAreas(0).AxisX.LineWidth = n
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies one arrow style to the ends of both axes. The text is compared in lower case, so
    ''' "Sharp Triangle" and "sharp triangle" match alike. Text that matches none of the four
    ''' options changes nothing.
    ''' </summary>
    Private Sub Cbx_AxisEnds2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisEnds2.SelectedIndexChanged
        Dim s As String = Cbx_AxisEnds2.SelectedItem.ToString
        If s.ToLower = "lines" Then Form1.Chart1.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Lines
        If s.ToLower = "none" Then Form1.Chart1.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.None
        If s.ToLower = "sharp triangle" Then Form1.Chart1.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.SharpTriangle
        If s.ToLower = "triangle" Then Form1.Chart1.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Triangle
        If s.ToLower = "lines" Then Form1.Chart1.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Lines
        If s.ToLower = "none" Then Form1.Chart1.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.None
        If s.ToLower = "sharp triangle" Then Form1.Chart1.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.SharpTriangle
        If s.ToLower = "triangle" Then Form1.Chart1.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Triangle
        s = Nothing
    End Sub

    ''' <summary>
    ''' Passes the selected text to GetLineStyle and gives the result to both axis lines, so X and Y
    ''' always share one dash style here.
    ''' </summary>
    Private Sub Cbx_AxisLineStyle2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisLineStyle2.SelectedIndexChanged
        Form1.Chart1.ChartAreas(0).AxisX.LineDashStyle = GetLineStyle(Cbx_AxisLineStyle2.SelectedItem.ToString)
        Form1.Chart1.ChartAreas(0).AxisY.LineDashStyle = GetLineStyle(Cbx_AxisLineStyle2.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Passes the selected text to GetColor and uses the result as the line color of both axes.
    ''' </summary>
    Private Sub CBx_AxisLineColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineColor2.SelectedIndexChanged
        Form1.Chart1.ChartAreas(0).AxisX.LineColor = GetColor(CBx_AxisLineColor2.SelectedItem.ToString)
        Form1.Chart1.ChartAreas(0).AxisY.LineColor = GetColor(CBx_AxisLineColor2.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Sets the size of the tick-label font on both axes, keeping each axis's family and style.
    ''' Non-numeric entries are skipped.
    ''' </summary>
    Private Sub CBx_NumberFontSize2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_NumberFontSize2.SelectedIndexChanged
        If IsNumeric(CBx_NumberFontSize2.SelectedItem.ToString) Then
            Dim size As Integer = CInt(CBx_NumberFontSize2.SelectedItem.ToString)
            With Form1.Chart1.ChartAreas(0).AxisX
                ' A Font cannot be changed in place, so a new one is built. The unit is set to
                ' pixels, so selecting "12" gives a 12-pixel font, whatever unit the old font
                ' used.
                .LabelStyle.Font = New Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, GraphicsUnit.Pixel)
            End With
            With Form1.Chart1.ChartAreas(0).AxisY
                .LabelStyle.Font = New Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, GraphicsUnit.Pixel)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Passes the selected text to GetNumberFormat and uses the result as the label format string
    ''' for the Y axis only.
    ''' </summary>
    Private Sub CBx_YNumberFormat2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YNumberFormat2.SelectedIndexChanged
        Form1.Chart1.ChartAreas(0).AxisY.LabelStyle.Format = GetNumberFormat(CBx_YNumberFormat2.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Does the same as the Y handler for the X axis labels.
    ''' </summary>
    Private Sub CBx_XNumberFormat2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XNumberFormat2.SelectedIndexChanged
        Form1.Chart1.ChartAreas(0).AxisX.LabelStyle.Format = GetNumberFormat(CBx_XNumberFormat2.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Changes the font family of both axis titles to the installed family whose name matches the
    ''' selection.
    ''' </summary>
    Private Sub Cbx_AxisFont2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisFont2.SelectedIndexChanged
        Dim fam As FontFamily
        Dim wanted As String = (Cbx_AxisFont2.SelectedItem.ToString).ToLower
        fam = Me.Font.FontFamily  'defaults to the form font
        ' The match ignores case; fam becomes the matching family, else keeps the form font.
        For Each ff As FontFamily In FontFamily.Families
            If wanted = ff.Name.ToLower Then fam = ff : Exit For
        Next

        With Form1.Chart1.ChartAreas(0).AxisX
            ' The family is applied only if it supports the title's current style; otherwise the X
            ' title font stays as it was. Size, style and unit are kept.
            If fam.IsStyleAvailable(.TitleFont.Style) = True Then .TitleFont = New Font(fam.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)
            ' The condition is checked again after the new font is set. The title keeps its style,
            ' so this clears the status text whenever the family supports that style.
            If fam.IsStyleAvailable(.TitleFont.Style) = True Then Status1.Text = ""
        End With
        ' The Y title is checked on its own because its style can differ from the X title. When
        ' the family lacks that style, the title keeps its old font and the status line explains
        ' why.
        With Form1.Chart1.ChartAreas(0).AxisY
            If fam.IsStyleAvailable(.TitleFont.Style) Then .TitleFont = New Font(fam.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)
            If fam.IsStyleAvailable(.TitleFont.Style) = False Then Status1.Text = "Combination of " & fam.Name & " and " & .TitleFont.Style.ToString & " is not available."
        End With
    End Sub

    ''' <summary>
    ''' Sets the Y tick-label orientation. "vertical up" reads bottom to top, which is Rotated270,
    ''' and "vertical down" is Rotated90. Any other text is ignored.
    ''' </summary>
    Private Sub CBx_YLabelOrient2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YLabelOrient2.SelectedIndexChanged
        If CBx_YLabelOrient2.SelectedItem.ToString.ToLower = "horizontal" Then Form1.Chart1.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Horizontal
        If CBx_YLabelOrient2.SelectedItem.ToString.ToLower = "vertical up" Then Form1.Chart1.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated270
        If CBx_YLabelOrient2.SelectedItem.ToString.ToLower = "vertical down" Then Form1.Chart1.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated90
    End Sub

    ''' <summary>
    ''' Passes the selected text to GetColor and uses the result as the title text color of both
    ''' axes.
    ''' </summary>
    Private Sub Cbx_AxisColor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisColor2.SelectedIndexChanged
        Form1.Chart1.ChartAreas(0).AxisY.TitleForeColor = GetColor(Cbx_AxisColor2.SelectedItem.ToString)
        Form1.Chart1.ChartAreas(0).AxisX.TitleForeColor = GetColor(Cbx_AxisColor2.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Sets both axis titles to the selected size in pixels, keeping each title's family and style.
    ''' Non-numeric entries are skipped.
    ''' </summary>
    Private Sub Cbx_AxisSize2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisSize2.SelectedIndexChanged
        If IsNumeric(Cbx_AxisSize2.SelectedItem.ToString) Then
            Dim size As Integer = CInt(Cbx_AxisSize2.SelectedItem.ToString)
            With Form1.Chart1.ChartAreas(0).AxisX
                .TitleFont = New Font(.TitleFont.FontFamily, size, .TitleFont.Style, GraphicsUnit.Pixel)
                ' The Y title keeps its own family and style.
                Dim ya = Form1.Chart1.ChartAreas(0).AxisY
                ya.TitleFont = New Font(ya.TitleFont.FontFamily, size, ya.TitleFont.Style, GraphicsUnit.Pixel)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Replaces the title style on both axes with the single selected style, so choosing "bold" on
    ''' a bold-italic title leaves it bold only. The existing Size number is reused, but it is now
    ''' read as pixels.
    ''' </summary>
    Private Sub Cbx_AxisStyle2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx_AxisStyle2.SelectedIndexChanged
        Dim wanted As String = Cbx_AxisStyle2.SelectedItem.ToString.ToLower
        With Form1.Chart1.ChartAreas(0).AxisX
            If wanted = "normal" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
            If wanted = "bold" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
            If wanted = "italic" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
            If wanted = "underline" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End With
        With Form1.Chart1.ChartAreas(0).AxisY
            If wanted = "normal" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
            If wanted = "bold" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
            If wanted = "italic" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
            If wanted = "underline" Then .TitleFont = New Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End With
    End Sub

    ''' <summary>
    ''' Reverses the Y axis of Chart1 to follow the check box, once loaded is True.
    ''' </summary>
    Private Sub Chk_ReverseY2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseY2.CheckedChanged
        If loaded Then
            If Chk_ReverseY2.Checked Then Form1.Chart1.ChartAreas(0).AxisY.IsReversed = True
            If Chk_ReverseY2.Checked = False Then Form1.Chart1.ChartAreas(0).AxisY.IsReversed = False
        End If
    End Sub

    Private Sub Txt_XAxis3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_XAxis3.KeyPress
        ' The title is committed only on Enter (ControlChars.Cr); typing alone leaves the chart title
        ' unchanged.
        If e.KeyChar = ControlChars.Cr Then
            ' Writes to Chart3, not Chart1, unlike the handlers above.
            Form1.Chart3.ChartAreas(0).AxisX.Title = Txt_XAxis3.Text
        End If
    End Sub

    ''' <summary>
    ''' Reverses the X axis of Chart3 to follow the check box, once loaded is True.
    ''' </summary>
    Private Sub Chk_ReverseX3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseX3.CheckedChanged
        If loaded Then
            If Chk_ReverseX3.Checked Then Form1.Chart3.ChartAreas(0).AxisX.IsReversed = True
            If Not Chk_ReverseX3.Checked Then Form1.Chart3.ChartAreas(0).AxisX.IsReversed = False
        End If
    End Sub

    ''' <summary>
    ''' Forces the Chart3 Y axis to start at zero, keeping the old minimum in the shared ymin field
    ''' so that unchecking can restore it.
    ''' </summary>
    Private Sub Chk_YStartsAtZero3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YStartsAtZero3.CheckedChanged
        If loaded Then
            If Chk_YStartsAtZero3.Checked Then
                ' The current minimum must be saved before it is replaced. For example, a minimum
                ' of 5 is stored, the axis moves to 0, and unchecking puts 5 back. If the minimum
                ' was automatic (NaN), restoring NaN returns the axis to automatic scaling.
                ymin = Form1.Chart3.ChartAreas(0).AxisY.Minimum
                Form1.Chart3.ChartAreas(0).AxisY.Minimum = 0
            End If
            If Chk_YStartsAtZero3.Checked = False Then
                ' Uses whatever ymin last saved. This relies on a checked event having come first
                ' after loading.
                Form1.Chart3.ChartAreas(0).AxisY.Minimum = ymin
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same for the Chart3 X axis, using xmin. The save must still come before the minimum
    ''' is set to 0.
    ''' </summary>
    Private Sub Chk_XStartsAtZero3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XStartsAtZero3.CheckedChanged
        If loaded Then
            If Chk_XStartsAtZero3.Checked Then
                xmin = Form1.Chart3.ChartAreas(0).AxisX.Minimum
                Form1.Chart3.ChartAreas(0).AxisX.Minimum = 0
            End If
            If Chk_XStartsAtZero3.Checked = False Then
                Form1.Chart3.ChartAreas(0).AxisX.Minimum = xmin
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the Y minor tick marks on Chart3. This has no loaded guard, so it also takes
    ''' effect while the form is loading.
    ''' </summary>
    Private Sub Chk_YMinroTics3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YMinroTics3.CheckedChanged
        If Chk_YMinroTics3.Checked Then Form1.Chart3.ChartAreas(0).AxisY.MinorTickMark.Enabled = True Else Form1.Chart3.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows or hides the X minor tick marks on Chart3, also without the loaded guard.
    ''' </summary>
    Private Sub Chk_XMinorTics3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_XMinorTics3.CheckedChanged
        If Chk_XMinorTics3.Checked Then Form1.Chart3.ChartAreas(0).AxisX.MinorTickMark.Enabled = True Else Form1.Chart3.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the Y minor tick spacing on Chart3 from typed text. Non-numeric text, such as an empty
    ''' box while the user is typing, is skipped and keeps the old interval.
    ''' </summary>
    Private Sub Txt_YMinorTics3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YMinorTics3.TextChanged
        If IsNumeric(Txt_YMinorTics3.Text) = True Then Form1.Chart3.ChartAreas(0).AxisY.MinorTickMark.Interval = CDbl(Txt_YMinorTics3.Text)
    End Sub

    ''' <summary>
    ''' Sets the X minor tick spacing on Chart3. Non-numeric text is skipped in the same way.
    ''' </summary>
    Private Sub Txt_XMinorTics3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_XMinorTics3.TextChanged
        If IsNumeric(Txt_XMinorTics3.Text) = True Then Form1.Chart3.ChartAreas(0).AxisX.MinorTickMark.Interval = CDbl(Txt_XMinorTics3.Text)
    End Sub

    ''' <summary>
    ''' The value passes through Single before widening to the Double interval, so it carries
    ''' single-precision rounding. For example, "0.1" becomes about 0.10000000149.
    ''' </summary>
    Private Sub Txt_YMajorTics3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YMajorTics3.TextChanged
        If IsNumeric(Txt_YMajorTics3.Text) = True Then Form1.Chart3.ChartAreas(0).AxisY.MajorTickMark.Interval = CSng(Txt_YMajorTics3.Text)
    End Sub

    ''' <summary>
    ''' Sets the X major tick spacing on Chart3, with the same Single rounding and the same skipping
    ''' of non-numeric text.
    ''' </summary>
    Private Sub Txt_XMajorTics3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_XMajorTics3.TextChanged
        If IsNumeric(Txt_XMajorTics3.Text) = True Then Form1.Chart3.ChartAreas(0).AxisX.MajorTickMark.Interval = CSng(Txt_XMajorTics3.Text)
    End Sub

    ''' <summary>
    ''' Gives both legend boxes a plain background color, once loaded is True.
    ''' </summary>
    Private Sub CBx_LegendColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LegendColor3.SelectedIndexChanged
        If loaded Then
            ' A background image is drawn over BackColor, so the images are removed first to let
            ' the chosen color show.
            Form1.Box1.BackgroundImage = Nothing
            Form1.Box_SubStats.BackgroundImage = Nothing
            Form1.Box1.BackColor = GetColor(CBx_LegendColor3.SelectedItem.ToString)
            Form1.Box_SubStats.BackColor = GetColor(CBx_LegendColor3.SelectedItem.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Sets the whole Chart3 control's background color, not the color of its chart area, once
    ''' loaded is True.
    ''' </summary>
    Private Sub CBx_BackColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_BackColor3.SelectedIndexChanged
        If loaded Then Form1.Chart3.BackColor = GetColor(CBx_BackColor3.SelectedItem.ToString)
    End Sub

End Class
