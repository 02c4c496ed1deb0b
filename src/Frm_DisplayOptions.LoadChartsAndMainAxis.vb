' Copies the current look of Form1's Chart3, Chart4 and Chart5 into the dialog's numbered
' controls, and writes edits from the unnumbered controls straight back to Chart2's first chart
' area. The load routines only read from the charts. Each handler writes the chart as soon as its
' control changes: title boxes on Enter, tick boxes on every numeric keystroke, combo boxes on
' selection. The two grid checkboxes act only while the shared loaded flag is set, so state
' changes made while it is false never reach the chart.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports PulseView.Form1

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

#Region " Load Chart Settings "

	''' <summary>
	''' Fills the suffix-3 controls from Chart3's first chart area and first series. Font style,
	''' name and size, title color, label format, label font size and the axis line settings are
	''' read from the X axis only, so a Y axis styled differently still shows the X values here.
	''' Colors and enums appear as their ToString text. Numeric Size and Interval values are turned
	''' into text by Visual Basic's implicit conversion.
	''' </summary>
	Private Sub LoadChart3()
		With Form1.Chart3.ChartAreas.Item(0)
			Txt_XAxis3.Text = .AxisX.Title.ToString()
			Txt_YAxis3.Text = .AxisY.Title.ToString()
			CBx_LineColor3.Text = Form1.Chart3.Series.Item(0).Color.ToString()
			CBx_AxisStyle3.Text = .AxisX.TitleFont.Style.ToString()
			CBx_AxisFont3.Text = .AxisX.TitleFont.Name
			CBx_AxisSize3.Text = .AxisX.TitleFont.Size
			CBx_AxisColor3.Text = .AxisX.TitleForeColor.ToString()
			CBx_YLabelOrient3.Text = .AxisY.TitleAlignment.ToString()
			' The raw label format strings go through RetrieveNumberFormat before display rather
			' than being shown as stored.
			CBx_XNumberFormat3.Text = RetrieveNumberFormat(.AxisX.LabelStyle.Format)
			CBx_YNumberFormat3.Text = RetrieveNumberFormat(.AxisY.LabelStyle.Format)
			CBx_NumberFontSize23.Text = .AxisX.LabelStyle.Font.Size
			CBx_AxisLineColor3.Text = .AxisX.LineColor.ToString()
			CBx_AxisLineStyle3.Text = .AxisX.LineDashStyle.ToString()
			CBx_AxisEnds3.Text = .AxisX.ArrowStyle.ToString()
			Txt_AxisLineSize3.Text = .AxisX.LineWidth.ToString()
			Chk_XGridOn3.Checked = .AxisX.MajorGrid.Enabled
			Chk_YGridOn3.Checked = .AxisY.MajorGrid.Enabled
			CBx_XGridCOlor3.Text = .AxisX.MajorGrid.LineColor.ToString()
			CBx_XGridStyle3.Text = .AxisX.MajorGrid.LineDashStyle.ToString()
			CBx_YGridColor3.Text = .AxisY.MajorGrid.LineColor.ToString()
			CBx_YGridStyle3.Text = .AxisY.MajorGrid.LineDashStyle.ToString()
			Txt_XGridInterval3.Text = .AxisX.MajorGrid.Interval
			Txt_XGridLineWidth3.Text = .AxisX.MajorGrid.LineWidth
			Txt_YGridInterval3.Text = .AxisY.MajorGrid.Interval
			Txt_YGridLineWidth3.Text = .AxisY.MajorGrid.LineWidth
			CBx_Background3.Text = Form1.Chart3.ChartAreas.Item(0).BackColor.ToString()
			CBx_BackColor3.Text = Form1.Chart3.BackColor.ToString()
			' The legend color comes from Form1.Box1, which is the same source LoadChart4 and
			' LoadChart5 read.
			CBx_LegendColor3.Text = Form1.Box1.BackColor.ToString()
			Txt_XMajorTics3.Text = .AxisX.MajorTickMark.Interval.ToString()
			Txt_XMinorTics3.Text = .AxisX.MinorTickMark.Interval.ToString()
			Txt_YMajorTics3.Text = .AxisY.MajorTickMark.Interval.ToString()
			Txt_YMinorTics3.Text = .AxisY.MinorTickMark.Interval.ToString()
			Chk_XStartsAtZero3.Checked = .AxisX.IsStartedFromZero
			Chk_ReverseX3.Checked = .AxisX.IsReversed
			Chk_ReverseY3.Checked = .AxisY.IsReversed
			Chk_YStartsAtZero3.Checked = .AxisY.IsStartedFromZero
		End With
	End Sub

	''' <summary>
	''' Does for Chart4 and the suffix-4 controls what LoadChart3 does for Chart3, including the
	''' X-only reading of font and line settings.
	''' </summary>
	Private Sub LoadChart4()
		With Form1.Chart4.ChartAreas.Item(0)
			Txt_XAxis4.Text = .AxisX.Title.ToString()
			Txt_YAxis4.Text = .AxisY.Title.ToString()
			CBx_LineColor4.Text = Form1.Chart4.Series.Item(0).Color.ToString()
			CBx_AxisStyle4.Text = .AxisX.TitleFont.Style.ToString()
			CBx_AxisFont4.Text = .AxisX.TitleFont.Name
			CBx_AxisSize4.Text = .AxisX.TitleFont.Size
			CBx_AxisColor4.Text = .AxisX.TitleForeColor.ToString()
			CBx_YLabelOrient4.Text = .AxisY.TitleAlignment.ToString()
			CBx_XNumberFormat4.Text = RetrieveNumberFormat(.AxisX.LabelStyle.Format)
			CBx_YNumberFormat4.Text = RetrieveNumberFormat(.AxisY.LabelStyle.Format)
			CBx_NumberFontSize4.Text = .AxisX.LabelStyle.Font.Size
			CBx_AxisLineColor4.Text = .AxisX.LineColor.ToString()
			CBx_AxisLineStyle4.Text = .AxisX.LineDashStyle.ToString()
			CBx_AxisEnds4.Text = .AxisX.ArrowStyle.ToString()
			Txt_AxisLineSize4.Text = .AxisX.LineWidth.ToString()
			Chk_XGridOn4.Checked = .AxisX.MajorGrid.Enabled
			Chk_YGridOn4.Checked = .AxisY.MajorGrid.Enabled
			CBx_XGridCOlor4.Text = .AxisX.MajorGrid.LineColor.ToString()
			CBx_XGridStyle4.Text = .AxisX.MajorGrid.LineDashStyle.ToString()
			CBx_YGridColor4.Text = .AxisY.MajorGrid.LineColor.ToString()
			CBx_YGridStyle4.Text = .AxisY.MajorGrid.LineDashStyle.ToString()
			Txt_XGridInterval4.Text = .AxisX.MajorGrid.Interval
			Txt_XGridLineWidth4.Text = .AxisX.MajorGrid.LineWidth
			Txt_YGridInterval4.Text = .AxisY.MajorGrid.Interval
			Txt_YGridLineWidth4.Text = .AxisY.MajorGrid.LineWidth
			CBx_Background4.Text = Form1.Chart4.ChartAreas.Item(0).BackColor.ToString()
			CBx_BackColor4.Text = Form1.Chart4.BackColor.ToString()
			CBx_LegendColor4.Text = Form1.Box1.BackColor.ToString()
			Txt_XMajorTics4.Text = .AxisX.MajorTickMark.Interval.ToString()
			Txt_XMinorTics4.Text = .AxisX.MinorTickMark.Interval.ToString()
			Txt_YMajorTics4.Text = .AxisY.MajorTickMark.Interval.ToString()
			Txt_YMinorTics4.Text = .AxisY.MinorTickMark.Interval.ToString()
			Chk_XStartsAtZero4.Checked = .AxisX.IsStartedFromZero
			Chk_ReverseX4.Checked = .AxisX.IsReversed
			Chk_ReverseY4.Checked = .AxisY.IsReversed
			Chk_YStartsAtZero4.Checked = .AxisY.IsStartedFromZero
		End With
	End Sub

	''' <summary>
	''' Does for Chart5 and the suffix-5 controls what LoadChart3 does for Chart3, with the legend
	''' color again taken from Form1.Box1.
	''' </summary>
	Private Sub LoadChart5()
		With Form1.Chart5.ChartAreas.Item(0)
			Txt_XAxis5.Text = .AxisX.Title.ToString()
			Txt_YAxis5.Text = .AxisY.Title.ToString()
			CBx_LineColor5.Text = Form1.Chart5.Series.Item(0).Color.ToString()
			CBx_AxisStyle5.Text = .AxisX.TitleFont.Style.ToString()
			CBx_AxisFont5.Text = .AxisX.TitleFont.Name
			CBx_AxisSize5.Text = .AxisX.TitleFont.Size
			CBx_AxisColor5.Text = .AxisX.TitleForeColor.ToString()
			CBx_YLabelOrient5.Text = .AxisY.TitleAlignment.ToString()
			CBx_XNumberFormat5.Text = RetrieveNumberFormat(.AxisX.LabelStyle.Format)
			CBx_YNumberFormat5.Text = RetrieveNumberFormat(.AxisY.LabelStyle.Format)
			CBx_NumberFontSize5.Text = .AxisX.LabelStyle.Font.Size
			CBx_AxisLineColor5.Text = .AxisX.LineColor.ToString()
			CBx_AxisLineStyle5.Text = .AxisX.LineDashStyle.ToString()
			CBx_AxisEnds5.Text = .AxisX.ArrowStyle.ToString()
			Txt_AxisLineSize5.Text = .AxisX.LineWidth.ToString()
			Chk_XGridOn5.Checked = .AxisX.MajorGrid.Enabled
			Chk_YGridOn5.Checked = .AxisY.MajorGrid.Enabled
			CBx_XGridCOlor5.Text = .AxisX.MajorGrid.LineColor.ToString()
			CBx_XGridStyle5.Text = .AxisX.MajorGrid.LineDashStyle.ToString()
			CBx_YGridColor5.Text = .AxisY.MajorGrid.LineColor.ToString()
			CBx_YGridStyle5.Text = .AxisY.MajorGrid.LineDashStyle.ToString()
			Txt_XGridInterval5.Text = .AxisX.MajorGrid.Interval
			Txt_XGridLineWidth5.Text = .AxisX.MajorGrid.LineWidth
			Txt_YGridInterval5.Text = .AxisY.MajorGrid.Interval
			Txt_YGridLineWidth5.Text = .AxisY.MajorGrid.LineWidth
			CBx_Background5.Text = Form1.Chart5.ChartAreas.Item(0).BackColor.ToString()
			CBx_BackColor5.Text = Form1.Chart5.BackColor.ToString()
			CBx_LegendColor5.Text = Form1.Box1.BackColor.ToString()
			Txt_XMajorTics5.Text = .AxisX.MajorTickMark.Interval.ToString()
			Txt_XMinorTics5.Text = .AxisX.MinorTickMark.Interval.ToString()
			Txt_YMajorTics5.Text = .AxisY.MajorTickMark.Interval.ToString()
			Txt_YMinorTics5.Text = .AxisY.MinorTickMark.Interval.ToString()
			Chk_XStartsAtZero5.Checked = .AxisX.IsStartedFromZero
			Chk_ReverseX5.Checked = .AxisX.IsReversed
			Chk_ReverseY5.Checked = .AxisY.IsReversed
			Chk_YStartsAtZero5.Checked = .AxisY.IsStartedFromZero
		End With
	End Sub

#End Region

#Region " Axis Control "

	Private Sub Txt_XAxis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_XAxis.KeyPress
		' Only Enter (ControlChars.Cr) commits the title; other keystrokes leave the chart's title as
		' it was.
		If e.KeyChar = ControlChars.Cr Then
			Form1.Chart2.ChartAreas.Item(0).AxisX.Title = Txt_XAxis.Text
		End If
	End Sub

	''' <summary>
	''' Follows the same Enter-only rule as the X title. Text typed without pressing Enter is never
	''' applied to Chart2.
	''' </summary>
	Private Sub Txt_YAxis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_YAxis.KeyPress
		If e.KeyChar = ControlChars.Cr Then
			Form1.Chart2.ChartAreas.Item(0).AxisY.Title = Txt_YAxis.Text
		End If
	End Sub

	''' <summary>
	''' Runs on every keystroke, so typing "25" sets the interval to 2 and then to 25. Text that
	''' IsNumeric rejects, such as an empty box or a lone "-", leaves the interval as it was. Major
	''' intervals are parsed as Single and minor ones as Double, and both end up in the chart's
	''' interval property.
	''' </summary>
	Private Sub Txt_XMajorTics_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_XMajorTics.TextChanged
		If IsNumeric(Txt_XMajorTics.Text) Then Form1.Chart2.ChartAreas.Item(0).AxisX.MajorTickMark.Interval = CType(Txt_XMajorTics.Text, Single)
	End Sub

	Private Sub Txt_XMinorTics_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_XMinorTics.TextChanged
		If IsNumeric(Txt_XMinorTics.Text) Then Form1.Chart2.ChartAreas.Item(0).AxisX.MinorTickMark.Interval = CDbl(Txt_XMinorTics.Text)
	End Sub

	Private Sub Txt_YMajorTics_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YMajorTics.TextChanged
		If IsNumeric(Txt_YMajorTics.Text) Then Form1.Chart2.ChartAreas.Item(0).AxisY.MajorTickMark.Interval = CType(Txt_YMajorTics.Text, Single)
	End Sub

	Private Sub Txt_YMinorTics_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YMinorTics.TextChanged
		If IsNumeric(Txt_YMinorTics.Text) Then Form1.Chart2.ChartAreas.Item(0).AxisY.MinorTickMark.Interval = CDbl(Txt_YMinorTics.Text)
	End Sub

	''' <summary>
	''' Applies one case-insensitive style name to both the X and Y title fonts. An item other than
	''' the four names leaves both fonts unchanged. Styles replace each other instead of combining,
	''' so choosing "italic" on a bold title gives plain italic. Each new font is built in pixel
	''' units, so the old Size number is read as pixels even if the previous font used points.
	''' </summary>
	Private Sub CBx_AxisStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisStyle.SelectedIndexChanged
		Dim tmpstring As String = CBx_AxisStyle.SelectedItem.ToString().ToLower()
		Dim tmpaxis As System.Windows.Forms.DataVisualization.Charting.Axis = Form1.Chart2.ChartAreas.Item(0).AxisX
		If tmpstring = "normal" Then tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpaxis.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
		If tmpstring = "bold" Then tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpaxis.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
		If tmpstring = "italic" Then tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpaxis.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
		If tmpstring = "underline" Then tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpaxis.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
		tmpaxis = Nothing

		Dim tmpaxisY As System.Windows.Forms.DataVisualization.Charting.Axis = Form1.Chart2.ChartAreas.Item(0).AxisY
		If tmpstring = "normal" Then tmpaxisY.TitleFont = New Font(tmpaxisY.TitleFont.FontFamily, tmpaxisY.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
		If tmpstring = "bold" Then tmpaxisY.TitleFont = New Font(tmpaxisY.TitleFont.FontFamily, tmpaxisY.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
		If tmpstring = "italic" Then tmpaxisY.TitleFont = New Font(tmpaxisY.TitleFont.FontFamily, tmpaxisY.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
		If tmpstring = "underline" Then tmpaxisY.TitleFont = New Font(tmpaxisY.TitleFont.FontFamily, tmpaxisY.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
		tmpaxisY = Nothing
	End Sub

	''' <summary>
	''' Sets both titles to the chosen size and ignores items that are not numeric. A decimal item
	''' such as "10.5" passes IsNumeric, and CType then rounds it to the Integer 10. Both fonts are
	''' rebuilt in pixel units.
	''' </summary>
	Private Sub CBx_AxisSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisSize.SelectedIndexChanged
		If IsNumeric(CBx_AxisSize.SelectedItem.ToString()) Then
			Dim tmpaxis As System.Windows.Forms.DataVisualization.Charting.Axis = Form1.Chart2.ChartAreas.Item(0).AxisX
			Dim tmpSize As Integer = CType(CBx_AxisSize.SelectedItem.ToString(), Integer)
			tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpSize, tmpaxis.TitleFont.Style, GraphicsUnit.Pixel)
			' The Y title keeps its own family and style.
			tmpaxis = Form1.Chart2.ChartAreas.Item(0).AxisY
			tmpaxis.TitleFont = New Font(tmpaxis.TitleFont.FontFamily, tmpSize, tmpaxis.TitleFont.Style, GraphicsUnit.Pixel)
			tmpaxis = Nothing
		End If
	End Sub

	''' <summary>
	''' Both title colors come from the same selected name through Form1.GetColor, so the X and Y
	''' titles always end up the same color.
	''' </summary>
	Private Sub CBx_AxisColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisColor.SelectedIndexChanged
		Form1.Chart2.ChartAreas.Item(0).AxisY.TitleForeColor = Form1.GetColor(CBx_AxisColor.SelectedItem.ToString())
		Form1.Chart2.ChartAreas.Item(0).AxisX.TitleForeColor = Form1.GetColor(CBx_AxisColor.SelectedItem.ToString())
	End Sub

	Private Sub CBx_YLabelOrient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_YLabelOrient.SelectedIndexChanged
		' Sets the Y axis title orientation: "vertical up" maps to Rotated270 (read bottom to top)
		' and "vertical down" to Rotated90. Any other item leaves the orientation unchanged.
		If CBx_YLabelOrient.SelectedItem.ToString().ToLower() = "horizontal" Then Form1.Chart2.ChartAreas.Item(0).AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
		' Matching lowercases the item first, so "Vertical Up" and "vertical up" select the same
		' orientation.
		If CBx_YLabelOrient.SelectedItem.ToString().ToLower() = "vertical up" Then Form1.Chart2.ChartAreas.Item(0).AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
		If CBx_YLabelOrient.SelectedItem.ToString().ToLower() = "vertical down" Then Form1.Chart2.ChartAreas.Item(0).AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated90
	End Sub

	''' <summary>
	''' Looks for the installed font family whose name matches the selected item, ignoring case. The
	''' X and Y titles are then checked separately, because each keeps its own size, style and unit.
	''' </summary>
	Private Sub CBx_AxisFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_AxisFont.SelectedIndexChanged

		Dim tmpstring As String = CBx_AxisFont.SelectedItem.ToString().ToLower()
		Dim tmpfont As System.Drawing.FontFamily = Me.Font.FontFamily
		Dim fonts As FontFamily() = FontFamily.Families
		For Each font As FontFamily In fonts
			tmpfont = font
			If tmpstring = tmpfont.Name.ToLower() Then Exit For
		Next
		Dim tmpaxis As System.Windows.Forms.DataVisualization.Charting.Axis = Form1.Chart2.ChartAreas.Item(0).AxisX

		' The new family is applied only if it supports the title's current style; otherwise the
		' title keeps its old font. Unlike the style and size handlers, this one keeps the
		' existing unit instead of forcing pixels.
		If tmpfont.IsStyleAvailable(tmpaxis.TitleFont.Style) Then tmpaxis.TitleFont = New Font(tmpfont.Name, tmpaxis.TitleFont.Size, tmpaxis.TitleFont.Style, tmpaxis.TitleFont.Unit)
		' The status line ends up describing the Y title. For example, if X is Regular, Y is Bold,
		' and the family has no bold face, this line clears the status and the Y check then sets
		' it to "Combination of <family> and Bold is not available."
		If tmpfont.IsStyleAvailable(tmpaxis.TitleFont.Style) Then Status1.Text = ""
		tmpaxis = Nothing

		Dim tmpaxisY As System.Windows.Forms.DataVisualization.Charting.Axis = Form1.Chart2.ChartAreas.Item(0).AxisY
		If tmpfont.IsStyleAvailable(tmpaxisY.TitleFont.Style) Then tmpaxisY.TitleFont = New Font(tmpfont.Name, tmpaxisY.TitleFont.Size, tmpaxisY.TitleFont.Style, tmpaxisY.TitleFont.Unit)
		If Not tmpfont.IsStyleAvailable(tmpaxisY.TitleFont.Style) Then Status1.Text = "Combination of " & tmpfont.Name & " and " & tmpaxisY.TitleFont.Style.ToString() & " is not available."
		tmpaxisY = Nothing
	End Sub

	''' <summary>
	''' The loaded guard keeps state changes from reaching Chart2 until the flag is set. Once it is
	''' set, the checkbox maps directly onto the X major grid's Enabled value.
	''' </summary>
	Private Sub Chk_XGridOn_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_XGridOn.CheckStateChanged
		If loaded Then
			If Chk_XGridOn.Checked = True Then Form1.Chart2.ChartAreas.Item(0).AxisX.MajorGrid.Enabled = True
			If Chk_XGridOn.Checked = False Then Form1.Chart2.ChartAreas.Item(0).AxisX.MajorGrid.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Uses the same loaded guard and direct mapping for the Y major grid.
	''' </summary>
	Private Sub Chk_YGridOn_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_YGridOn.CheckStateChanged
		If loaded Then
			If Chk_YGridOn.Checked = True Then Form1.Chart2.ChartAreas.Item(0).AxisY.MajorGrid.Enabled = True
			If Chk_YGridOn.Checked = False Then Form1.Chart2.ChartAreas.Item(0).AxisY.MajorGrid.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Compares the exact, case-sensitive display text and changes only the X major grid. "Dash
	''' Dash Dot" maps to DashDotDot, and any item not listed leaves the current dash style in
	''' place.
	''' </summary>
	Private Sub CBx_XGridStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBx_XGridStyle.SelectedIndexChanged
		Dim tmpGrid As System.Windows.Forms.DataVisualization.Charting.Grid = Form1.Chart2.ChartAreas.Item(0).AxisX.MajorGrid
		If CBx_XGridStyle.SelectedItem.ToString() = "Dash" Then tmpGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
		If CBx_XGridStyle.SelectedItem.ToString() = "Dash Dot" Then tmpGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
		If CBx_XGridStyle.SelectedItem.ToString() = "Dash Dash Dot" Then tmpGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
		If CBx_XGridStyle.SelectedItem.ToString() = "Dot" Then tmpGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
		If CBx_XGridStyle.SelectedItem.ToString() = "Solid" Then tmpGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
		tmpGrid = Nothing
	End Sub

#End Region

End Class
