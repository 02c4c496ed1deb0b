' Event handlers on this options form copy the user's choices straight onto two charts owned by
' Form1. Chart4 gets grid lines, axis line width, style and colour, arrow ends, label and title
' fonts, number formats, titles, Y reversal and series colour. Chart5 gets X reversal, a zero
' start, tick marks, grid intervals, grid line width, and the back colours of the chart and two
' legend boxes. Each handler reads its own control, converts the text through Form1's GetColor,
' GetLineStyle or GetNumberFormat where needed, and writes to ChartAreas(0) or Series(0). Many
' handlers act only while the shared loaded flag is True, and the ymin and xmin fields carry an
' axis minimum from a check to the matching uncheck.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form


    Private Sub Chk_YGridOn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_YGridOn4.CheckedChanged
        ' Nothing reaches the chart while loaded is False. Once it is True, the two checks below
        ' cover both states, so the Y major grid follows the box whichever way it is toggled.
        If loaded = True Then
            If Chk_YGridOn4.Checked = True Then
                Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            End If
            If Chk_YGridOn4.Checked = False Then
                Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the X-axis twin of the Y grid handler and uses the same loaded guard.
    ''' </summary>
    Private Sub Chk_XGridOn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_XGridOn4.CheckedChanged
        If loaded = True Then
            If Chk_XGridOn4.Checked = True Then
                Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            End If
            If Chk_XGridOn4.Checked = False Then
                Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            End If
        End If
    End Sub
    Private Sub Txt_AxisLineSize4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_AxisLineSize4.TextChanged

        Dim width As Integer = 1
        ' IsNumeric alone accepts text such as "1e20", which would overflow CInt. The Math.Abs
        ' bound is tested first, and AndAlso stops at the first False, so CDbl runs only on
        ' numeric text and CInt only on values that fit. CInt rounds to even, so "3.6" becomes 4
        ' and "2.5" becomes 2.
        If loaded = True AndAlso IsNumeric(Txt_AxisLineSize4.Text) = True AndAlso Math.Abs(CDbl(Txt_AxisLineSize4.Text)) < Integer.MaxValue Then
            width = CInt(Txt_AxisLineSize4.Text)


            ' Only widths 1 through 16 reach the chart. For example, "0" or "17" leave both axis
            ' lines at their current width.
            If width > 0 And width < 17 Then
                Form1.Chart4.ChartAreas(0).AxisY.LineWidth = width
                Form1.Chart4.ChartAreas(0).AxisX.LineWidth = width
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler has no loaded guard, so it acts whenever the selection changes. It expects an
    ''' item to be selected, because SelectedItem.ToString is called directly.
    ''' </summary>
    Private Sub CBx_AxisEnds4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisEnds4.SelectedIndexChanged
        Dim ss As String
        ss = CBx_AxisEnds4.SelectedItem.ToString
        ' Matching is case-insensitive through ToLower. The same choice is applied to X here and
        ' then to Y below. Text that matches none of the four names leaves both arrow styles as
        ' they were.
        If ss.ToLower = "lines" Then
            Form1.Chart4.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Lines
        End If

        If ss.ToLower = "none" Then
            Form1.Chart4.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.None
        End If

        If ss.ToLower = "sharp triangle" Then
            Form1.Chart4.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.SharpTriangle
        End If

        If ss.ToLower = "triangle" Then
            Form1.Chart4.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Triangle
        End If

        If ss.ToLower = "lines" Then
            Form1.Chart4.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Lines
        End If

        If ss.ToLower = "none" Then
            Form1.Chart4.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.None
        End If

        If ss.ToLower = "sharp triangle" Then
            Form1.Chart4.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.SharpTriangle
        End If

        If ss.ToLower = "triangle" Then
            Form1.Chart4.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Triangle
        End If

        ss = Nothing

    End Sub
    Private Sub CBx_AxisLineStyle4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisLineStyle4.SelectedIndexChanged
        ' The choice is turned into a dash style by Form1.GetLineStyle, and the same result is
        ' applied to both axis lines.
        Form1.Chart4.ChartAreas(0).AxisX.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle4.SelectedItem.ToString)
        Form1.Chart4.ChartAreas(0).AxisY.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle4.SelectedItem.ToString)
    End Sub

    Private Sub CBx_AxisLineColor4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisLineColor4.SelectedIndexChanged
        ' Form1.GetColor turns the item text into a colour, and both axes get the same colour.
        Form1.Chart4.ChartAreas(0).AxisX.LineColor = Form1.GetColor(CBx_AxisLineColor4.SelectedItem.ToString)
        Form1.Chart4.ChartAreas(0).AxisY.LineColor = Form1.GetColor(CBx_AxisLineColor4.SelectedItem.ToString)
    End Sub
    Private Sub CBx_NumberFontSize4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_NumberFontSize4.SelectedIndexChanged
        ' A non-numeric entry leaves the label fonts unchanged. A numeric one keeps each axis's
        ' family and style but sets the unit to pixels, so choosing "12" gives 12-pixel labels
        ' whatever unit the old font used.
        If IsNumeric(CBx_NumberFontSize4.SelectedItem.ToString) = True Then
            With Form1.Chart4.ChartAreas(0).AxisX
                Dim size As Integer = CInt(CBx_NumberFontSize4.SelectedItem.ToString)
                .LabelStyle.Font = New System.Drawing.Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, _
                    System.Drawing.GraphicsUnit.Pixel)
            End With
            With Form1.Chart4.ChartAreas(0).AxisY
                Dim size As Integer = CInt(CBx_NumberFontSize4.SelectedItem.ToString)
                .LabelStyle.Font = New System.Drawing.Font(.LabelStyle.Font.FontFamily, size, .LabelStyle.Font.Style, _
                    System.Drawing.GraphicsUnit.Pixel)
            End With
        End If
    End Sub
    Private Sub CBx_YNumberFormat4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_YNumberFormat4.SelectedIndexChanged
        ' The Y and X label formats come from separate boxes. Each one is translated by
        ' Form1.GetNumberFormat.
        Form1.Chart4.ChartAreas(0).AxisY.LabelStyle.Format = Form1.GetNumberFormat(CBx_YNumberFormat4.SelectedItem.ToString)
    End Sub
    Private Sub CBx_XNumberFormat4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_XNumberFormat4.SelectedIndexChanged
        Form1.Chart4.ChartAreas(0).AxisX.LabelStyle.Format = Form1.GetNumberFormat(CBx_XNumberFormat4.SelectedItem.ToString)
    End Sub

    Private Sub CBx_AxisFont4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisFont4.SelectedIndexChanged
        Dim wanted As String
        Dim family As FontFamily
        wanted = CBx_AxisFont4.SelectedItem.ToString.ToLower
        ' If no installed family matches the chosen name, this fallback keeps the form's own font
        ' family.
        family = Me.Font.FontFamily

        ' Names are compared in lower case; family becomes the matching installed family, else stays
        ' the form's font.
        For Each ff As FontFamily In FontFamily.Families
            If wanted = ff.Name.ToLower Then
                family = ff
                Exit For
            End If
        Next

        With Form1.Chart4.ChartAreas(0).AxisX
            ' A new title font is built only if the family supports the axis's current style. Size
            ' and unit are copied from the old font, and an unsupported combination keeps the old
            ' font.
            If family.IsStyleAvailable(.TitleFont.Style) Then
                .TitleFont = New System.Drawing.Font(family.Name, .TitleFont.Size, .TitleFont.Style, _
                        .TitleFont.Unit)
            End If
            ' The status line is cleared after the X check, and the Y block below may overwrite
            ' it. As a result, the message finally shown reflects only the Y axis title.
            If family.IsStyleAvailable(.TitleFont.Style) Then
                Status1.Text = ""
            End If
        End With
        With Form1.Chart4.ChartAreas(0).AxisY
            If family.IsStyleAvailable(.TitleFont.Style) Then
                .TitleFont = New System.Drawing.Font(family.Name, .TitleFont.Size, .TitleFont.Style, _
                    .TitleFont.Unit)
            End If
            If Not family.IsStyleAvailable(.TitleFont.Style) Then
                Status1.Text = "Combination of " & family.Name & " and " & .TitleFont.Style.ToString & " is not available."
            End If
        End With
        wanted = Nothing
    End Sub

    Private Sub CBx_YLabelOrient4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_YLabelOrient4.SelectedIndexChanged
        ' "vertical up" maps to Rotated270, so text reads bottom to top, and "vertical down" maps
        ' to Rotated90. Any other text leaves the orientation unchanged.
        If CBx_YLabelOrient4.SelectedItem.ToString.ToLower = "horizontal" Then
            Form1.Chart4.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Horizontal
        End If
        If CBx_YLabelOrient4.SelectedItem.ToString.ToLower = "vertical up" Then
            Form1.Chart4.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated270
        End If
        If CBx_YLabelOrient4.SelectedItem.ToString.ToLower = "vertical down" Then
            Form1.Chart4.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated90
        End If

    End Sub

    Private Sub CBx_AxisColor4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisColor4.SelectedIndexChanged
        ' Only the title text colour changes. Axis line colour is set by its own handler.
        Form1.Chart4.ChartAreas(0).AxisY.TitleForeColor = Form1.GetColor(CBx_AxisColor4.SelectedItem.ToString)
        Form1.Chart4.ChartAreas(0).AxisX.TitleForeColor = Form1.GetColor(CBx_AxisColor4.SelectedItem.ToString)
    End Sub

    Private Sub CBx_AxisSize4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisSize4.SelectedIndexChanged
        ' A numeric choice sets both titles to that size in pixels. Each axis keeps its own family
        ' and style, and non-numeric entries change nothing.
        If IsNumeric(CBx_AxisSize4.SelectedItem.ToString) = True Then
            With Form1.Chart4.ChartAreas(0).AxisX
                Dim size As Integer = CInt(CBx_AxisSize4.SelectedItem.ToString)
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, size, .TitleFont.Style, _
                    System.Drawing.GraphicsUnit.Pixel)
                ' The Y title keeps its own family and style.
                Dim ya = Form1.Chart4.ChartAreas(0).AxisY
                ya.TitleFont = New System.Drawing.Font(ya.TitleFont.FontFamily, size, ya.TitleFont.Style, _
                    System.Drawing.GraphicsUnit.Pixel)
            End With
        End If
    End Sub

    Private Sub CBx_AxisStyle4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisStyle4.SelectedIndexChanged
        ' Each branch replaces the whole style rather than adding to it, so choosing "bold" after
        ' "italic" gives bold alone. The numeric size is kept but the unit becomes pixels. For
        ' example, a 10-point title becomes a 10-pixel title.
        Dim ss As String = CBx_AxisStyle4.SelectedItem.ToString.ToLower
        With Form1.Chart4.ChartAreas(0).AxisX
            If ss = "normal" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Regular, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "bold" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Bold, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "italic" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Italic, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "underline" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Underline, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
        End With
        With Form1.Chart4.ChartAreas(0).AxisY
            If ss = "normal" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Regular, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "bold" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Bold, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "italic" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Italic, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
            If ss = "underline" Then
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, System.Drawing.FontStyle.Underline, _
                    System.Drawing.GraphicsUnit.Pixel)
            End If
        End With
    End Sub

    Private Sub CBx_LineColor4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBx_LineColor4.SelectedIndexChanged
        If loaded = True Then
            ' The line and its markers get the same colour. Only the first series of Chart4 is
            ' affected.
            Form1.Chart4.Series(0).Color = Form1.GetColor(CBx_LineColor4.SelectedItem.ToString)
            Form1.Chart4.Series(0).MarkerColor = Form1.GetColor(CBx_LineColor4.SelectedItem.ToString)
        End If
    End Sub

    Private Sub Txt_YAxis4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_YAxis4.KeyPress
        ' ControlChars.Cr is Enter, so the title changes only when Enter is pressed, not while
        ' typing.
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart4.ChartAreas(0).AxisY.Title = Txt_YAxis4.Text
        End If
    End Sub

    Private Sub Txt_XAxis4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_XAxis4.KeyPress
        ' As with the Y title, the X title changes only when Enter is pressed.
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart4.ChartAreas(0).AxisX.Title = Txt_XAxis4.Text
        End If
    End Sub

    Private Sub Chk_ReverseY4_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_ReverseY4.CheckedChanged
        If loaded = True Then
            ' IsReversed flips the Y axis so values run from top to bottom. Like the other check
            ' boxes, it is ignored until loaded is True.
            If Chk_ReverseY4.Checked = True Then
                Form1.Chart4.ChartAreas(0).AxisY.IsReversed = True
            End If
            If Chk_ReverseY4.Checked = False Then
                Form1.Chart4.ChartAreas(0).AxisY.IsReversed = False
            End If
        End If
    End Sub

    Private Sub Txt_XAxis5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_XAxis5.KeyPress
        ' This sets the Chart5 X title, again only when Enter is pressed.
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart5.ChartAreas(0).AxisX.Title = Txt_XAxis5.Text
        End If
    End Sub

    Private Sub Chk_ReverseX5_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_ReverseX5.CheckedChanged
        If loaded = True Then
            ' This reverses the X axis of Chart5 rather than Chart4. Its state follows the box
            ' once loaded is True.
            If Chk_ReverseX5.Checked = True Then
                Form1.Chart5.ChartAreas(0).AxisX.IsReversed = True
            End If
            If Chk_ReverseX5.Checked = False Then
                Form1.Chart5.ChartAreas(0).AxisX.IsReversed = False
            End If
        End If
    End Sub

    Private Sub Chk_YStartsAtZero5_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_YStartsAtZero5.CheckedChanged
        If loaded = True Then
            If Chk_YStartsAtZero5.Checked = True Then
                ' The current minimum is saved before 0 is written, so unchecking can restore it.
                ' Reversing these two lines would save 0 instead. An automatic minimum reads as
                ' NaN, and writing NaN back returns the axis to automatic scaling. Unchecking
                ' without an earlier check writes whatever ymin already holds.
                ymin = Form1.Chart5.ChartAreas(0).AxisY.Minimum
                Form1.Chart5.ChartAreas(0).AxisY.Minimum = 0
            End If
            If Chk_YStartsAtZero5.Checked = False Then
                Form1.Chart5.ChartAreas(0).AxisY.Minimum = ymin
            End If
        End If
    End Sub

    Private Sub Chk_XStartsAtZero5_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_XStartsAtZero5.CheckedChanged
        If loaded = True Then
            If Chk_XStartsAtZero5.Checked = True Then
                ' This mirrors the Y handler. xmin keeps the X minimum between the check and the
                ' uncheck.
                xmin = Form1.Chart5.ChartAreas(0).AxisX.Minimum
                Form1.Chart5.ChartAreas(0).AxisX.Minimum = 0
            End If
            If Chk_XStartsAtZero5.Checked = False Then
                Form1.Chart5.ChartAreas(0).AxisX.Minimum = xmin
            End If
        End If
    End Sub

    Private Sub Chk_YMinroTics5_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_YMinroTics5.CheckedChanged
        ' There is no loaded guard, so the minor tick marks follow the box even during setup.
        If Chk_YMinroTics5.Checked = True Then
            Form1.Chart5.ChartAreas(0).AxisY.MinorTickMark.Enabled = True
        Else
            Form1.Chart5.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
        End If
    End Sub

    Private Sub Chk_XMinorTics5_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_XMinorTics5.CheckedChanged
        ' This is the X-axis counterpart and likewise runs without the loaded guard.
        If Chk_XMinorTics5.Checked = True Then
            Form1.Chart5.ChartAreas(0).AxisX.MinorTickMark.Enabled = True
        Else
            Form1.Chart5.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
        End If
    End Sub

    Private Sub Txt_YMinorTics5_TextChanged(sender As Object, e As EventArgs) Handles Txt_YMinorTics5.TextChanged
        ' The interval is in axis units, and any numeric text is accepted with no range check. For
        ' example, "0.5" puts a minor tick every half unit.
        If IsNumeric(Txt_YMinorTics5.Text) Then
            Form1.Chart5.ChartAreas(0).AxisY.MinorTickMark.Interval = CDbl(Txt_YMinorTics5.Text)
        End If
    End Sub

    Private Sub Txt_XMinorTics5_TextChanged(sender As Object, e As EventArgs) Handles Txt_XMinorTics5.TextChanged
        ' This sets the X minor tick spacing in axis units, with the same numeric-only rule as the
        ' Y handler.
        If IsNumeric(Txt_XMinorTics5.Text) Then
            Form1.Chart5.ChartAreas(0).AxisX.MinorTickMark.Interval = CDbl(Txt_XMinorTics5.Text)
        End If
    End Sub

    Private Sub Txt_YMajorTics5_TextChanged(sender As Object, e As EventArgs) Handles Txt_YMajorTics5.TextChanged
        If IsNumeric(Txt_YMajorTics5.Text) Then
            ' CSng narrows the value to Single before Interval widens it back to Double. For
            ' example, "0.1" arrives as about 0.100000001490116, while the minor-tick handlers
            ' keep full Double precision.
            Form1.Chart5.ChartAreas(0).AxisY.MajorTickMark.Interval = CSng(Txt_YMajorTics5.Text)
        End If
    End Sub

    Private Sub Txt_XMajorTics5_TextChanged(sender As Object, e As EventArgs) Handles Txt_XMajorTics5.TextChanged
        If IsNumeric(Txt_XMajorTics5.Text) Then
            ' The X major tick spacing goes through the same Single conversion as the Y handler.
            Form1.Chart5.ChartAreas(0).AxisX.MajorTickMark.Interval = CSng(Txt_XMajorTics5.Text)
        End If
    End Sub

    Private Sub CBx_LegendColor5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBx_LegendColor5.SelectedIndexChanged
        If loaded Then
            ' Background images are cleared first so the chosen colour shows through on both
            ' boxes. BackColor alone would sit behind an image.
            Form1.Box1.BackgroundImage = Nothing
            Form1.Box_SubStats.BackgroundImage = Nothing
            Form1.Box1.BackColor = Form1.GetColor(CBx_LegendColor5.SelectedItem.ToString)
            Form1.Box_SubStats.BackColor = Form1.GetColor(CBx_LegendColor5.SelectedItem.ToString)
        End If
    End Sub


    Private Sub CBx_BackColor5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBx_BackColor5.SelectedIndexChanged
        If loaded Then
            ' This colours the whole chart control, including the area around the plot. The plot
            ' area is set by the next handler.
            Form1.Chart5.BackColor = Form1.GetColor(CBx_BackColor5.SelectedItem.ToString)
        End If
    End Sub

    Private Sub CBx_Background5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBx_Background5.SelectedIndexChanged
        If loaded Then
            ' ChartAreas(0).BackColor fills only the plotting region inside the axes.
            Form1.Chart5.ChartAreas(0).BackColor = Form1.GetColor(CBx_Background5.SelectedItem.ToString)
        End If
    End Sub

    Private Sub Txt_YGridInterval5_TextChanged(sender As Object, e As EventArgs) Handles Txt_YGridInterval5.TextChanged
        If loaded = True Then
            If IsNumeric(Txt_YGridInterval5.Text) = True Then
                ' Major grid line spacing is set in axis units, and only numeric text is applied.
                ' For example, "5" draws a Y grid line every 5 units.
                Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.Interval = CDbl(Txt_YGridInterval5.Text)
            End If
        End If
    End Sub

    Private Sub Txt_XGridInterval5_TextChanged(sender As Object, e As EventArgs) Handles Txt_XGridInterval5.TextChanged
        If loaded = True Then
            If IsNumeric(Txt_XGridInterval5.Text) = True Then
                ' The X grid spacing follows the same rule, taken from its own box.
                Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.Interval = CDbl(Txt_XGridInterval5.Text)
            End If
        End If
    End Sub

    Private Sub Txt_YGridLineWidth5_TextChanged(sender As Object, e As EventArgs) Handles Txt_YGridLineWidth5.TextChanged
        Dim width As Integer = 1
        If loaded Then
            ' The Math.Abs bound protects CInt from overflow here, as in the axis line width
            ' handler, before the width is checked.
            If IsNumeric(Txt_YGridLineWidth5.Text) = True AndAlso Math.Abs(CDbl(Txt_YGridLineWidth5.Text)) < Integer.MaxValue Then
                width = CInt(Txt_YGridLineWidth5.Text)
                ' Here the accepted range is 1 through 15, one narrower than the axis line width's
                ' 1 through 16. So "16" is ignored here but accepted for axis lines.
                If width > 0 And width < 16 Then
                    Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineWidth = width
                End If
            End If
        End If
    End Sub
End Class
