' Event handlers for this options form that restyle two charts owned by Form1: Chart3 gets axis
' title fonts, series colour, a Y title and Y reversal, and Chart4 gets axis reversal, zero-based
' minimums, tick and grid settings and background colours. Each handler reads its own control and
' writes straight into ChartAreas(0) or Series(0) of the target chart, so a change shows at once
' and nothing is held back for an Apply step. Many handlers first test the shared flag loaded and
' do nothing while it is False; the rest act on every change event. The Chart4 zero-minimum
' checkboxes use the fields ymin and xmin to remember the minimum they overwrite, so checking must
' come before unchecking for the restore to bring back a real value.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

#Region "Chart3 Options"
    ''' <summary>
    ''' Applies one pixel size to both the X and Y title fonts; for example, choosing the item "14"
    ''' gives both titles a 14-pixel font while each keeps its own family and style. Items that are
    ''' not numeric are ignored, and with no loaded test this also runs on selections made while
    ''' loaded is False.
    ''' </summary>
    Private Sub CBx_AxisSize3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisSize3.SelectedIndexChanged
        'Change Size of Axis Title
        Dim FontSize As Integer
        Dim MyAxis As Axis
        If IsNumeric(CBx_AxisSize3.SelectedItem.ToString) Then
            MyAxis = Form1.Chart3.ChartAreas(0).AxisX
            FontSize = CInt(CBx_AxisSize3.SelectedItem.ToString)
            ' A new Font is built because only the size should change; family and style are copied
            ' from the current title font.
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, FontSize, MyAxis.TitleFont.Style, GraphicsUnit.Pixel)
            ' The Y title keeps its own family and style.
            MyAxis = Form1.Chart3.ChartAreas(0).AxisY
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, FontSize, MyAxis.TitleFont.Style, GraphicsUnit.Pixel)
            MyAxis = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lower-cases the chosen item and matches it against four style names, so "Bold" and "bold"
    ''' act the same and any other text leaves both fonts untouched. Each choice replaces the whole
    ''' style rather than adding to it, so picking bold drops an existing underline. The numeric
    ''' size of the current font is kept and paired with the pixel unit, matching the size handler
    ''' above.
    ''' </summary>
    Private Sub CBx_AxisStyle3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisStyle3.SelectedIndexChanged
        'Change Style of axis title
        Dim Style As String = CBx_AxisStyle3.SelectedItem.ToString.ToLower
        Dim MyAxis As Axis
        MyAxis = Form1.Chart3.ChartAreas(0).AxisX
        If Style = "normal" Then
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, MyAxis.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
        End If
        If Style = "bold" Then
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, MyAxis.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
        End If
        If Style = "italic" Then
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, MyAxis.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
        End If
        If Style = "underline" Then
            MyAxis.TitleFont = New Font(MyAxis.TitleFont.FontFamily, MyAxis.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End If
        MyAxis = Nothing
        'Y Axis Style
        Dim MyAxisY As Axis
        ' The Y title gets exactly the same style as the X title, using the same lower-cased text.
        MyAxisY = Form1.Chart3.ChartAreas(0).AxisY
        If Style = "normal" Then
            MyAxisY.TitleFont = New Font(MyAxisY.TitleFont.FontFamily, MyAxisY.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
        End If
        If Style = "bold" Then
            MyAxisY.TitleFont = New Font(MyAxisY.TitleFont.FontFamily, MyAxisY.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
        End If
        If Style = "italic" Then
            MyAxisY.TitleFont = New Font(MyAxisY.TitleFont.FontFamily, MyAxisY.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
        End If
        If Style = "underline" Then
            MyAxisY.TitleFont = New Font(MyAxisY.TitleFont.FontFamily, MyAxisY.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End If
        MyAxisY = Nothing
    End Sub

    ''' <summary>
    ''' Form1.GetColor turns the chosen name into a colour, and the same colour goes to the line and
    ''' to its markers so both stay matched.
    ''' </summary>
    Private Sub CBx_LineColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LineColor3.SelectedIndexChanged
        If loaded Then
            Form1.Chart3.Series(0).Color = Form1.GetColor(CBx_LineColor3.SelectedItem.ToString)
            Form1.Chart3.Series(0).MarkerColor = Form1.GetColor(CBx_LineColor3.SelectedItem.ToString)
        End If
    End Sub

    Private Sub Txt_YAxis3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_YAxis3.KeyPress
        ' The title is only set when Enter arrives as a carriage return, so typing edits the box
        ' without touching the chart until the user commits; there is no loaded test here.
        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart3.ChartAreas(0).AxisY.Title = Txt_YAxis3.Text
        End If
    End Sub

    Private Sub Chk_ReverseY3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseY3.CheckedChanged
        If loaded Then
            ' The two separate tests cover both checkbox states, so IsReversed always ends up
            ' equal to the Checked value.
            If Chk_ReverseY3.Checked = True Then Form1.Chart3.ChartAreas(0).AxisY.IsReversed = True
            If Chk_ReverseY3.Checked = False Then Form1.Chart3.ChartAreas(0).AxisY.IsReversed = False
        End If
    End Sub

#End Region

#Region "Chart4 Options"
    Private Sub Chk_ReverseX4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseX4.CheckedChanged
        If loaded Then
            ' Mirrors the checkbox into Chart4's X axis reversal, in the same way as the Chart3 Y
            ' handler above.
            If Chk_ReverseX4.Checked = True Then Form1.Chart4.ChartAreas(0).AxisX.IsReversed = True
            If Chk_ReverseX4.Checked = False Then Form1.Chart4.ChartAreas(0).AxisX.IsReversed = False
        End If
    End Sub

    Private Sub Chk_YStartsAtZero4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YStartsAtZero4.CheckedChanged
        If loaded Then
            'Record Minimum For Future Use
            If Chk_YStartsAtZero4.Checked Then
                ymin = Form1.Chart4.ChartAreas(0).AxisY.Minimum
                Form1.Chart4.ChartAreas(0).AxisY.Minimum = 0
            End If
            ' If the box is unchecked without having been checked while loaded was True, ymin
            ' still holds whatever it held before, and that value is applied.
            If Chk_YStartsAtZero4.Checked = False Then Form1.Chart4.ChartAreas(0).AxisY.Minimum = ymin
        End If
    End Sub

    Private Sub Chk_XStartsAtZero4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XStartsAtZero4.CheckedChanged
        If loaded Then
            'Record Minimum For Future Use
            If Chk_XStartsAtZero4.Checked Then
                xmin = Form1.Chart4.ChartAreas(0).AxisX.Minimum
                Form1.Chart4.ChartAreas(0).AxisX.Minimum = 0
            End If
            If Chk_XStartsAtZero4.Checked = False Then Form1.Chart4.ChartAreas(0).AxisX.Minimum = xmin
        End If
    End Sub

    Private Sub Chk_YMinorTics4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YMinorTics4.CheckedChanged
        ' There is no loaded test, so a checkbox state set in code also turns minor ticks on or
        ' off.
        If Chk_YMinorTics4.Checked Then
            'Show Minor Tic Marks on the Y Axis
            Form1.Chart4.ChartAreas(0).AxisY.MinorTickMark.Enabled = True
        Else
            'Hide Minor Tic Marks on the Y Axis
            Form1.Chart4.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
        End If
    End Sub

    Private Sub Chk_XMinorTics4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XMinorTics4.CheckedChanged
        ' Works like the Y minor tick handler, but acts on the X axis.
        If Chk_XMinorTics4.Checked Then
            'Show Minor Tic Marks on the X Axis
            Form1.Chart4.ChartAreas(0).AxisX.MinorTickMark.Enabled = True
        Else
            'Hide Minor Tic Marks on the X Axis
            Form1.Chart4.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
        End If
    End Sub

    Private Sub Txt_YMinorTics4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YMinorTics4.TextChanged
        ' Runs on every keystroke, so typing "25" briefly applies 2 and then 25. Text that does
        ' not parse, such as an empty box or a lone minus sign, keeps the current interval.
        If IsNumeric(Txt_YMinorTics4.Text) Then
            'Assign new value to Minor Ticks
            Form1.Chart4.ChartAreas(0).AxisY.MinorTickMark.Interval = CDbl(Txt_YMinorTics4.Text)
        End If
    End Sub

    Private Sub Txt_XMinorTics4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XMinorTics4.TextChanged
        ' Same per-keystroke behaviour as the Y minor interval, applied to the X axis.
        If IsNumeric(Txt_XMinorTics4.Text) Then
            'Assign New Value to Minor Ticks
            Form1.Chart4.ChartAreas(0).AxisX.MinorTickMark.Interval = CDbl(Txt_XMinorTics4.Text)
        End If
    End Sub

    Private Sub Txt_YMajorTics4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YMajorTics4.TextChanged
        ' CSng parses to Single before the value widens to the axis's Double property, so the
        ' interval carries single precision; "0.1" becomes about 0.100000001.
        If IsNumeric(Txt_YMajorTics4.Text) Then
            'Assign A New Value To the Major Ticks
            Form1.Chart4.ChartAreas(0).AxisY.MajorTickMark.Interval = CSng(Txt_YMajorTics4.Text)
        End If
    End Sub

    Private Sub Txt_XMajorTics4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XMajorTics4.TextChanged
        ' Same Single-precision parsing as the Y major interval, applied to the X axis.
        If IsNumeric(Txt_XMajorTics4.Text) Then
            'Assign new value to Major Ticks
            Form1.Chart4.ChartAreas(0).AxisX.MajorTickMark.Interval = CSng(Txt_XMajorTics4.Text)
        End If
    End Sub

    Private Sub CBx_LegendColor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LegendColor4.SelectedIndexChanged
        If loaded Then
            ' Background images are cleared first so the new BackColor is not hidden behind them;
            ' both boxes end up with the same colour.
            Form1.Box1.BackgroundImage = Nothing
            Form1.Box_SubStats.BackgroundImage = Nothing
            Form1.Box1.BackColor = Form1.GetColor(CBx_LegendColor4.SelectedItem.ToString)
            Form1.Box_SubStats.BackColor = Form1.GetColor(CBx_LegendColor4.SelectedItem.ToString)
        End If
    End Sub

    Private Sub CBx_BackColor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_BackColor4.SelectedIndexChanged
        If loaded Then
            ' Colours the whole chart control, while the handler below colours only the plot area
            ' inside ChartAreas(0).
            Form1.Chart4.BackColor = Form1.GetColor(CBx_BackColor4.SelectedItem.ToString)
        End If
    End Sub

    Private Sub CBx_Background4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_Background4.SelectedIndexChanged
        If loaded Then
            ' Colours only the plot area inside ChartAreas(0), leaving the chart control's own
            ' background as it is.
            Form1.Chart4.ChartAreas(0).BackColor = Form1.GetColor(CBx_Background4.SelectedItem.ToString)
        End If
    End Sub

    Private Sub Txt_YGridInterval4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridInterval4.TextChanged
        'Change interval between grid lines for Y axis
        ' This returns before parsing during setup. Non-numeric text keeps the current interval.
        If loaded = False Then Exit Sub
        ' CDbl runs only after IsNumeric passes, so partial or empty text never raises a
        ' conversion error here.
        If IsNumeric(Txt_YGridInterval4.Text) Then
            Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.Interval = CDbl(Txt_YGridInterval4.Text)
        End If
    End Sub

    Private Sub Txt_XGridInterval4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridInterval4.TextChanged
        'Change interval between grid lines for x axis
        If loaded = False Then Exit Sub
        ' Same guarded parse as the Y grid interval; text that does not parse keeps the current X
        ' spacing.
        If IsNumeric(Txt_XGridInterval4.Text) Then
            Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.Interval = CDbl(Txt_XGridInterval4.Text)
        End If
    End Sub

    Private Sub Txt_YGridLineWidth4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridLineWidth4.TextChanged
        'change Y Grid Line width
        Dim width As Integer = 1
        If loaded = False Then Exit Sub
        ' The magnitude test runs before CInt so that a huge entry such as "1e12" is skipped
        ' instead of overflowing, and AndAlso stops CDbl from seeing text that is not numeric.
        If IsNumeric(Txt_YGridLineWidth4.Text) AndAlso Math.Abs(CDbl(Txt_YGridLineWidth4.Text)) < Integer.MaxValue Then
            width = CInt(Txt_YGridLineWidth4.Text)
            ' CInt rounds halves to even, so "2.5" gives 2, "3.5" gives 4 and "15.6" gives 16,
            ' which the 1 to 15 range then rejects; "0" and negative widths are also ignored.
            If width > 0 And width < 16 Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineWidth = width
        End If
    End Sub

    Private Sub Txt_XGridLineWidth4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridLineWidth4.TextChanged
        'Change X Grid Line Width
        Dim width As Integer = 1
        If loaded = False Then Exit Sub
        ' The same overflow guard as the Y width, applied to the X entry before CInt runs.
        If IsNumeric(Txt_XGridLineWidth4.Text) AndAlso Math.Abs(CDbl(Txt_XGridLineWidth4.Text)) < Integer.MaxValue Then
            width = CInt(Txt_XGridLineWidth4.Text)
            ' Widths from 1 to 15 are accepted, with the same round-half-to-even parsing as the Y
            ' width.
            If width > 0 And width < 16 Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineWidth = width
        End If
    End Sub

    Private Sub CBx_YGridColor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridColor4.SelectedIndexChanged
        'change Y Grid Line Color
        Dim color As String = CBx_YGridColor4.SelectedItem.ToString
        If color.ToLower = "black" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Black
        If color.ToLower = "violet" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Violet
        If color.ToLower = "blue" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Blue
        If color.ToLower = "green" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Green
        If color.ToLower = "yellow" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Yellow
        If color.ToLower = "orange" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Orange
        If color.ToLower = "red" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Red
        If color.ToLower = "aqua" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Aqua
        If color.ToLower = "chocolate" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Chocolate
        If color.ToLower = "chartreuse" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Chartreuse
        If color.ToLower = "maroon" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Maroon
        If color.ToLower = "honeydew" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.Honeydew
        If color.ToLower = "white" Then Form1.Chart4.ChartAreas(0).AxisY.MajorGrid.LineColor = System.Drawing.Color.White
        color = Nothing
    End Sub

    Private Sub CBx_XGridCOlor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridCOlor4.SelectedIndexChanged
        'Change X Grid Line Color
        Dim color As String = CBx_XGridCOlor4.SelectedItem.ToString
        If color.ToLower = "black" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Black
        If color.ToLower = "violet" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Violet
        If color.ToLower = "blue" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Blue
        If color.ToLower = "green" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Green
        If color.ToLower = "yellow" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Yellow
        If color.ToLower = "orange" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Orange
        If color.ToLower = "red" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Red
        If color.ToLower = "aqua" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Aqua
        If color.ToLower = "chocolate" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Chocolate
        If color.ToLower = "chartreuse" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Chartreuse
        If color.ToLower = "maroon" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Maroon
        If color.ToLower = "honeydew" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.Honeydew
        If color.ToLower = "white" Then Form1.Chart4.ChartAreas(0).AxisX.MajorGrid.LineColor = System.Drawing.Color.White
        color = Nothing
    End Sub

    Private Sub CBx_YGridStyle4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridStyle4.SelectedIndexChanged
        'Change the style of the Y Grid Line
        Dim Grid As Grid = Form1.Chart4.ChartAreas(0).AxisY.MajorGrid
        If CBx_YGridStyle4.SelectedItem.ToString = "Dash" Then Grid.LineDashStyle = ChartDashStyle.Dash
        If CBx_YGridStyle4.SelectedItem.ToString = "Dash Dot" Then Grid.LineDashStyle = ChartDashStyle.DashDot
        If CBx_YGridStyle4.SelectedItem.ToString = "Dash Dash Dot" Then Grid.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_YGridStyle4.SelectedItem.ToString = "Dot" Then Grid.LineDashStyle = ChartDashStyle.Dot
        If CBx_YGridStyle4.SelectedItem.ToString = "Solid" Then Grid.LineDashStyle = ChartDashStyle.Solid
        Grid = Nothing
    End Sub

    Private Sub CBx_XGridStyle4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridStyle4.SelectedIndexChanged
        'Change the style of the X Grid Line
        Dim Grid As Grid = Form1.Chart4.ChartAreas(0).AxisX.MajorGrid
        If CBx_XGridStyle4.SelectedItem.ToString = "Dash" Then Grid.LineDashStyle = ChartDashStyle.Dash
        If CBx_XGridStyle4.SelectedItem.ToString = "Dash Dot" Then Grid.LineDashStyle = ChartDashStyle.DashDot
        If CBx_XGridStyle4.SelectedItem.ToString = "Dash Dash Dot" Then Grid.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_XGridStyle4.SelectedItem.ToString = "Dot" Then Grid.LineDashStyle = ChartDashStyle.Dot
        If CBx_XGridStyle4.SelectedItem.ToString = "Solid" Then Grid.LineDashStyle = ChartDashStyle.Solid
        Grid = Nothing
    End Sub
#End Region

End Class
