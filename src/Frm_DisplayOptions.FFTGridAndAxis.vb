' Event handlers on the display-options form that copy each control's current value straight onto
' the first chart area of Form1.Chart3, covering grid lines, axis lines and ends, tick labels and
' axis titles. Nothing is stored on this form. The chart area itself is the shared state, so every
' change is visible on the chart at once. The text-box and check-box handlers act only while the
' form-level flag loaded is true, whereas most combo-box handlers act on any selection change.
' Text-to-value conversion for colours, line styles and number formats is delegated to Form1's
' GetColor, GetLineStyle and GetNumberFormat.
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    Private Sub CBx_Background3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_Background3.SelectedIndexChanged

        ' Sets the plot-area background only once loaded is true, so selections made while the
        ' flag is false leave the chart untouched.
        If loaded Then Form1.Chart3.ChartAreas(0).BackColor = Form1.GetColor(CBx_Background3.SelectedItem.ToString)

    End Sub

    ''' <summary>
    ''' Non-numeric text, such as an empty box or a lone minus sign typed mid-edit, is ignored, and
    ''' the previous interval stays in force.
    ''' </summary>
    Private Sub Txt_YGridInterval3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridInterval3.TextChanged

        If loaded Then

            If IsNumeric(Txt_YGridInterval3.Text) Then

                ' CDbl accepts fractions, so "0.5" puts a horizontal grid line every half unit of
                ' the Y axis.
                Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.Interval = CDbl(Txt_YGridInterval3.Text)

            End If

        End If

    End Sub

    Private Sub Txt_XGridInterval3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridInterval3.TextChanged

        If loaded Then

            If IsNumeric(Txt_XGridInterval3.Text) Then

                Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.Interval = CDbl(Txt_XGridInterval3.Text)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Accepts widths 1 through 15; anything else, including 0 or negatives, is silently dropped
    ''' and the current width kept.
    ''' </summary>
    Private Sub Txt_YGridLineWidth3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridLineWidth3.TextChanged

        Dim Temp As Integer = 1

        If loaded Then

            ' The magnitude check keeps CInt from overflowing on huge inputs such as "1e20", which
            ' IsNumeric still accepts.
            If IsNumeric(Txt_YGridLineWidth3.Text) AndAlso Math.Abs(CDbl(Txt_YGridLineWidth3.Text)) < Integer.MaxValue Then

                ' CInt rounds half to even, so "2.5" becomes 2 and "3.5" becomes 4 before the
                ' range test.
                Temp = CInt(Txt_YGridLineWidth3.Text)
                If Temp > 0 And Temp < 16 Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineWidth = Temp

            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the Y grid-width handler for the vertical grid lines, with the same 1 to 15 limit.
    ''' </summary>
    Private Sub Txt_XGridLineWidth3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridLineWidth3.TextChanged

        Dim Temp As Integer = 1

        If loaded Then

            If IsNumeric(Txt_XGridLineWidth3.Text) AndAlso Math.Abs(CDbl(Txt_XGridLineWidth3.Text)) < Integer.MaxValue Then

                Temp = CInt(Txt_XGridLineWidth3.Text)
                If Temp > 0 And Temp < 16 Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineWidth = Temp

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs whether or not loaded is set. The match is on the lower-cased item text, so any entry
    ''' outside these thirteen names leaves the Y grid colour unchanged.
    ''' </summary>
    Private Sub CBx_YGridColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridColor3.SelectedIndexChanged

        Dim Temp As String = CBx_YGridColor3.SelectedItem.ToString

        If Temp.ToLower = "black" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Black
        If Temp.ToLower = "violet" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Violet
        If Temp.ToLower = "blue" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Blue
        If Temp.ToLower = "green" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Green
        If Temp.ToLower = "yellow" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Yellow
        If Temp.ToLower = "orange" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Orange
        If Temp.ToLower = "red" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Red
        If Temp.ToLower = "aqua" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Aqua
        If Temp.ToLower = "chocolate" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chocolate
        If Temp.ToLower = "chartreuse" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chartreuse
        If Temp.ToLower = "maroon" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Maroon
        If Temp.ToLower = "honeydew" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Honeydew
        If Temp.ToLower = "white" Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.White


    End Sub

    ''' <summary>
    ''' Same thirteen-name colour table as the Y grid handler, applied to the X axis grid lines.
    ''' </summary>
    Private Sub CBx_XGridCOlor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridCOlor3.SelectedIndexChanged

        Dim Temp As String = CBx_XGridCOlor3.SelectedItem.ToString

        If Temp.ToLower = "black" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Black
        If Temp.ToLower = "violet" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Violet
        If Temp.ToLower = "blue" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Blue
        If Temp.ToLower = "green" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Green
        If Temp.ToLower = "yellow" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Yellow
        If Temp.ToLower = "orange" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Orange
        If Temp.ToLower = "red" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Red
        If Temp.ToLower = "aqua" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Aqua
        If Temp.ToLower = "chocolate" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chocolate
        If Temp.ToLower = "chartreuse" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chartreuse
        If Temp.ToLower = "maroon" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Maroon
        If Temp.ToLower = "honeydew" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Honeydew
        If Temp.ToLower = "white" Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.White

    End Sub

    ''' <summary>
    ''' Unlike the colour handlers, the text must match exactly, including case. "Dash Dash Dot" is
    ''' the label for the DashDotDot pattern, and an unmatched item changes nothing.
    ''' </summary>
    Private Sub CBx_XGridStyle3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridStyle3.SelectedIndexChanged

        Dim tempGrid As Windows.Forms.DataVisualization.Charting.Grid

        ' Grid is a reference type, so setting LineDashStyle on tempGrid changes the chart's own X
        ' major grid.
        tempGrid = Form1.Chart3.ChartAreas(0).AxisX.MajorGrid

        If CBx_XGridStyle3.SelectedItem.ToString = "Dash" Then tempGrid.LineDashStyle = Charting.ChartDashStyle.Dash
        If CBx_XGridStyle3.SelectedItem.ToString = "Dash Dot" Then tempGrid.LineDashStyle = Charting.ChartDashStyle.DashDot
        If CBx_XGridStyle3.SelectedItem.ToString = "Dash Dash Dot" Then tempGrid.LineDashStyle = Charting.ChartDashStyle.DashDotDot
        If CBx_XGridStyle3.SelectedItem.ToString = "Dot" Then tempGrid.LineDashStyle = Charting.ChartDashStyle.Dot
        If CBx_XGridStyle3.SelectedItem.ToString = "Solid" Then tempGrid.LineDashStyle = Charting.ChartDashStyle.Solid

    End Sub

    ''' <summary>
    ''' Keeps the Y major grid's visibility equal to the check box once loaded is true.
    ''' </summary>
    Private Sub Chk_YGridOn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YGridOn3.CheckedChanged

        If loaded Then

            If Chk_YGridOn3.Checked = True Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            If Chk_YGridOn3.Checked = False Then Form1.Chart3.ChartAreas(0).AxisY.MajorGrid.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Keeps the X major grid's visibility equal to the check box once loaded is true.
    ''' </summary>
    Private Sub Chk_XGridOn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XGridOn3.CheckedChanged

        If loaded Then

            If Chk_XGridOn3.Checked = True Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            If Chk_XGridOn3.Checked = False Then Form1.Chart3.ChartAreas(0).AxisX.MajorGrid.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' One value drives both axis lines together; here the accepted range is 1 through 16, one
    ''' wider than the grid widths.
    ''' </summary>
    Private Sub Txt_AxisLineSize3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_AxisLineSize3.TextChanged

        Dim Temp As Integer = 1

        If loaded Then

            If IsNumeric(Txt_AxisLineSize3.Text) AndAlso Math.Abs(CDbl(Txt_AxisLineSize3.Text)) < Integer.MaxValue Then

                Temp = CInt(Txt_AxisLineSize3.Text)
                ' For example, "16" is applied to both axes, while "17" or "0" is ignored.
                If Temp > 0 And Temp < 17 Then

                    Form1.Chart3.ChartAreas(0).AxisY.LineWidth = Temp
                    Form1.Chart3.ChartAreas(0).AxisX.LineWidth = Temp

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' A single combo box sets the arrow style at the ends of both axes; the names are compared
    ''' case-insensitively, and an unmatched item changes neither axis.
    ''' </summary>
    Private Sub CBx_AxisEnds3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisEnds3.SelectedIndexChanged

        Dim Temp As String = CBx_AxisEnds3.SelectedItem.ToString

        If Temp.ToLower = "lines" Then Form1.Chart3.ChartAreas(0).AxisX.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        If Temp.ToLower = "none" Then Form1.Chart3.ChartAreas(0).AxisX.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.None
        If Temp.ToLower = "sharp triangle" Then Form1.Chart3.ChartAreas(0).AxisX.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.SharpTriangle
        If Temp.ToLower = "triangle" Then Form1.Chart3.ChartAreas(0).AxisX.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle

        If Temp.ToLower = "lines" Then Form1.Chart3.ChartAreas(0).AxisY.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        If Temp.ToLower = "none" Then Form1.Chart3.ChartAreas(0).AxisY.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.None
        If Temp.ToLower = "sharp triangle" Then Form1.Chart3.ChartAreas(0).AxisY.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.SharpTriangle
        If Temp.ToLower = "triangle" Then Form1.Chart3.ChartAreas(0).AxisY.ArrowStyle = Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Triangle

    End Sub

    ''' <summary>
    ''' The same selection is converted twice, once per axis, so X and Y axis lines always share a
    ''' dash style.
    ''' </summary>
    Private Sub CBx_AxisLineStyle3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineStyle3.SelectedIndexChanged
        Form1.Chart3.ChartAreas(0).AxisX.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle3.SelectedItem.ToString)
        Form1.Chart3.ChartAreas(0).AxisY.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle3.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Axis line colour is likewise applied to both axes from the one selection.
    ''' </summary>
    Private Sub CBx_AxisLineColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineColor3.SelectedIndexChanged
        Form1.Chart3.ChartAreas(0).AxisX.LineColor = Form1.GetColor(CBx_AxisLineColor3.SelectedItem.ToString)
        Form1.Chart3.ChartAreas(0).AxisY.LineColor = Form1.GetColor(CBx_AxisLineColor3.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Resizes tick-label fonts on both axes while keeping each axis's own family and style;
    ''' non-numeric items leave both fonts as they are.
    ''' </summary>
    Private Sub CBx_NumberFontSize23_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_NumberFontSize23.SelectedIndexChanged

        Dim Temp As Integer

        If IsNumeric(CBx_NumberFontSize23.SelectedItem.ToString) Then

            With Form1.Chart3.ChartAreas(0).AxisX

                ' Temp is read once here and reused for the Y axis. The unit is pixels, so "12"
                ' gives 12-pixel labels whatever the label font's previous unit was.
                Temp = CInt(CBx_NumberFontSize23.SelectedItem.ToString)
                .LabelStyle.Font = New Font(.LabelStyle.Font.FontFamily, Temp, .LabelStyle.Font.Style, GraphicsUnit.Pixel)

            End With

            With Form1.Chart3.ChartAreas(0).AxisY

                .LabelStyle.Font = New Font(.LabelStyle.Font.FontFamily, Temp, .LabelStyle.Font.Style, GraphicsUnit.Pixel)

            End With

        End If

    End Sub

    ''' <summary>
    ''' The Y tick-label format string comes from Form1.GetNumberFormat for the chosen item text.
    ''' </summary>
    Private Sub CBx_YNumberFormat3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YNumberFormat3.SelectedIndexChanged
        Form1.Chart3.ChartAreas(0).AxisY.LabelStyle.Format = Form1.GetNumberFormat(CBx_YNumberFormat3.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' The X tick-label format string comes from Form1.GetNumberFormat for the chosen item text.
    ''' </summary>
    Private Sub CBx_XNumberFormat3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XNumberFormat3.SelectedIndexChanged
        Form1.Chart3.ChartAreas(0).AxisX.LabelStyle.Format = Form1.GetNumberFormat(CBx_XNumberFormat3.SelectedItem.ToString)
    End Sub

    Private Sub CBx_AxisFont3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisFont3.SelectedIndexChanged


        ' Font names match case-insensitively against the installed families, and the loop stops
        ' at the first match; with none, the form's font family stays.
        Dim selectedFamilyName As String = CBx_AxisFont3.SelectedItem.ToString.ToLower
        Dim selectedFontFamily As FontFamily = Me.Font.FontFamily
        For Each ff As FontFamily In FontFamily.Families
            If selectedFamilyName = ff.Name.ToLower Then
                selectedFontFamily = ff
                Exit For
            End If
        Next
        ' A new title font is built only if the chosen family supports the current style; it keeps
        ' the old size, style and unit.
        With Form1.Chart3.ChartAreas(0).AxisX
            If selectedFontFamily.IsStyleAvailable(.TitleFont.Style) Then
                .TitleFont = New Font(selectedFontFamily.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)
            End If
            ' The X axis can only clear the status message. The Y block runs afterwards and can
            ' set it, so a style missing only on Y still leaves a message showing.
            If selectedFontFamily.IsStyleAvailable(.TitleFont.Style) Then Status1.Text = ""

        End With
        With Form1.Chart3.ChartAreas(0).AxisY
            If selectedFontFamily.IsStyleAvailable(.TitleFont.Style) Then

                .TitleFont = New Font(selectedFontFamily.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)

            End If
            ' After a swap the style is unchanged and known to be available, so this message
            ' appears only when the swap was skipped.
            If selectedFontFamily.IsStyleAvailable(.TitleFont.Style) = False Then Status1.Text = "Combination of " & selectedFontFamily.Name & " and " & .TitleFont.Style.ToString & " is not available."

        End With

    End Sub

    ''' <summary>
    ''' "vertical up" maps to Rotated270 and "vertical down" to Rotated90. Matching is
    ''' case-insensitive, and any other item leaves the Y title orientation unchanged.
    ''' </summary>
    Private Sub CBx_YLabelOrient3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YLabelOrient3.SelectedIndexChanged

        If CBx_YLabelOrient3.SelectedItem.ToString.ToLower = "horizontal" Then Form1.Chart3.ChartAreas(0).AxisY.TextOrientation = Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        If CBx_YLabelOrient3.SelectedItem.ToString.ToLower = "vertical up" Then Form1.Chart3.ChartAreas(0).AxisY.TextOrientation = Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        If CBx_YLabelOrient3.SelectedItem.ToString.ToLower = "vertical down" Then Form1.Chart3.ChartAreas(0).AxisY.TextOrientation = Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated90

    End Sub

    ''' <summary>
    ''' One colour choice colours the titles of both axes; tick labels and axis lines are not
    ''' affected.
    ''' </summary>
    Private Sub CBx_AxisColor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisColor3.SelectedIndexChanged

        Form1.Chart3.ChartAreas(0).AxisY.TitleForeColor = Form1.GetColor(CBx_AxisColor3.SelectedItem.ToString)
        Form1.Chart3.ChartAreas(0).AxisX.TitleForeColor = Form1.GetColor(CBx_AxisColor3.SelectedItem.ToString)

    End Sub

End Class
