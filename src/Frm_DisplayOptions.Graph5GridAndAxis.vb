' Event handlers on the options form copy grid, axis line, axis label and axis title settings from
' its text boxes, combo boxes and check boxes onto the first chart area of Form1.Chart5, so each
' change shows on the chart at once. Each handler reads only its own control and writes to AxisX,
' AxisY or both, without keeping any value of its own between calls. The text-box and check-box
' handlers act only while the shared loaded flag is True; the combo-box handlers do not test it.
' Some handlers turn the selected text into a chart value inline, while others pass it to
' Form1.GetColor, GetLineStyle or GetNumberFormat.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the X major grid line width from the typed text. Only whole widths 1 to 15 are applied,
    ''' and anything else leaves the chart as it was: "8" gives 8, while "0", "16" and "abc" change
    ''' nothing. The assignment to the Integer rounds decimal text, so "2.5" becomes 2 and "15.6"
    ''' becomes 16, which is then rejected.
    ''' </summary>
    Private Sub Txt_XGridLineWidth5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridLineWidth5.TextChanged
        Dim n As Integer = 1

        If loaded = True Then
            If IsNumeric(Txt_XGridLineWidth5.Text) = True Then
                n = Txt_XGridLineWidth5.Text
                If n > 0 And n < 16 Then
                    Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineWidth = n
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps the chosen name to a Y major grid line colour. The match ignores case, so "Red" and
    ''' "red" both work. Exactly 13 names are known, and any other text leaves the colour unchanged.
    ''' </summary>
    Private Sub CBx_YGridColor5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridColor5.SelectedIndexChanged
        Dim SelectedColor As String
        SelectedColor = CBx_YGridColor5.SelectedItem.ToString

        ' The tests are independent If lines, not an If/ElseIf chain, but the names differ, so at
        ' most one assignment runs.
        If SelectedColor.ToLower = "black" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Black
        If SelectedColor.ToLower = "violet" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Violet
        If SelectedColor.ToLower = "blue" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Blue
        If SelectedColor.ToLower = "green" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Green
        If SelectedColor.ToLower = "yellow" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Yellow
        If SelectedColor.ToLower = "orange" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Orange
        If SelectedColor.ToLower = "red" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Red
        If SelectedColor.ToLower = "aqua" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Aqua
        If SelectedColor.ToLower = "chocolate" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chocolate
        If SelectedColor.ToLower = "chartreuse" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chartreuse
        If SelectedColor.ToLower = "maroon" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Maroon
        If SelectedColor.ToLower = "honeydew" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Honeydew
        If SelectedColor.ToLower = "white" Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.White
        SelectedColor = Nothing
    End Sub

    ''' <summary>
    ''' Same 13-name, case-insensitive colour mapping as the Y grid handler, applied to the X major
    ''' grid instead.
    ''' </summary>
    Private Sub CBx_XGridCOlor5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridCOlor5.SelectedIndexChanged
        Dim SelectedColor As String
        SelectedColor = CBx_XGridCOlor5.SelectedItem.ToString

        If SelectedColor.ToLower = "black" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Black
        If SelectedColor.ToLower = "violet" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Violet
        If SelectedColor.ToLower = "blue" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Blue
        If SelectedColor.ToLower = "green" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Green
        If SelectedColor.ToLower = "yellow" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Yellow
        If SelectedColor.ToLower = "orange" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Orange
        If SelectedColor.ToLower = "red" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Red
        If SelectedColor.ToLower = "aqua" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Aqua
        If SelectedColor.ToLower = "chocolate" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chocolate
        If SelectedColor.ToLower = "chartreuse" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chartreuse
        If SelectedColor.ToLower = "maroon" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Maroon
        If SelectedColor.ToLower = "honeydew" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Honeydew
        If SelectedColor.ToLower = "white" Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.White
        SelectedColor = Nothing
    End Sub

    ''' <summary>
    ''' Sets the Y major grid dash style from the selected text. Unlike the colour handlers, the
    ''' match is case-sensitive, so the items must read exactly "Dash", "Dash Dot", "Dash Dash Dot",
    ''' "Dot" or "Solid"; other text changes nothing.
    ''' </summary>
    Private Sub CBx_YGridStyle5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridStyle5.SelectedIndexChanged
        ' Grid is a class, so sGrid refers to the chart's own grid object, and setting its
        ' properties changes the chart directly. Setting sGrid to Nothing at the end only drops
        ' this local reference.
        Dim sGrid As Grid = Form1.Chart5.ChartAreas(0).AxisY.MajorGrid


        If CBx_YGridStyle5.SelectedItem.ToString = "Dash" Then sGrid.LineDashStyle = ChartDashStyle.Dash
        If CBx_YGridStyle5.SelectedItem.ToString = "Dash Dot" Then sGrid.LineDashStyle = ChartDashStyle.DashDot
        ' The item "Dash Dash Dot" maps to the library's DashDotDot style.
        If CBx_YGridStyle5.SelectedItem.ToString = "Dash Dash Dot" Then sGrid.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_YGridStyle5.SelectedItem.ToString = "Dot" Then sGrid.LineDashStyle = ChartDashStyle.Dot
        If CBx_YGridStyle5.SelectedItem.ToString = "Solid" Then sGrid.LineDashStyle = ChartDashStyle.Solid

        sGrid = Nothing
    End Sub

    ''' <summary>
    ''' Mirrors the Y grid style handler for the X major grid, with the same exact, case-sensitive
    ''' item texts.
    ''' </summary>
    Private Sub CBx_XGridStyle5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridStyle5.SelectedIndexChanged
        Dim sGrid As Grid = Form1.Chart5.ChartAreas(0).AxisX.MajorGrid

        If CBx_XGridStyle5.SelectedItem.ToString = "Dash" Then sGrid.LineDashStyle = ChartDashStyle.Dash
        If CBx_XGridStyle5.SelectedItem.ToString = "Dash Dot" Then sGrid.LineDashStyle = ChartDashStyle.DashDot
        If CBx_XGridStyle5.SelectedItem.ToString = "Dash Dash Dot" Then sGrid.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_XGridStyle5.SelectedItem.ToString = "Dot" Then sGrid.LineDashStyle = ChartDashStyle.Dot
        If CBx_XGridStyle5.SelectedItem.ToString = "Solid" Then sGrid.LineDashStyle = ChartDashStyle.Solid

        sGrid = Nothing

    End Sub

    ''' <summary>
    ''' The Y major grid's Enabled follows the check box, but only after loaded is True; an earlier
    ''' change to the box leaves the grid as it is.
    ''' </summary>
    Private Sub Chk_YGridOn5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_YGridOn5.CheckedChanged
        If loaded = True Then

            If Chk_YGridOn5.Checked = True Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.Enabled = True
            If Chk_YGridOn5.Checked = False Then Form1.Chart5.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same as the Y grid toggle, for the X major grid.
    ''' </summary>
    Private Sub Chk_XGridOn5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XGridOn5.CheckedChanged
        If loaded = True Then

            If Chk_XGridOn5.Checked = True Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            If Chk_XGridOn5.Checked = False Then Form1.Chart5.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets both axis lines to one width. The accepted range is 1 to 16 (n &lt; 17), one wider than
    ''' the grid width handler's 1 to 15. For example, "16" is applied here but would be ignored for
    ''' the grid. Decimal text is rounded the same way as in the grid width handler.
    ''' </summary>
    Private Sub Txt_AxisLineSize5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_AxisLineSize5.TextChanged
        Dim n As Integer = 1
        If loaded = True Then
            If IsNumeric(Txt_AxisLineSize5.Text) = True Then

                n = Txt_AxisLineSize5.Text
                If n > 0 And n < 17 Then
                    Form1.Chart5.ChartAreas(0).AxisY.LineWidth = n
                    Form1.Chart5.ChartAreas(0).AxisX.LineWidth = n
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives both axes the same end style. The match ignores case and knows four names: "lines",
    ''' "none", "sharp triangle" and "triangle"; other text leaves both axes unchanged.
    ''' </summary>
    Private Sub CBx_AxisEnds5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisEnds5.SelectedIndexChanged
        Dim SelectedItem As String
        SelectedItem = CBx_AxisEnds5.SelectedItem.ToString

        If SelectedItem.ToLower = "lines" Then Form1.Chart5.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Lines
        If SelectedItem.ToLower = "none" Then Form1.Chart5.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.None
        If SelectedItem.ToLower = "sharp triangle" Then Form1.Chart5.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.SharpTriangle
        If SelectedItem.ToLower = "triangle" Then Form1.Chart5.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Triangle

        If SelectedItem.ToLower = "lines" Then Form1.Chart5.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Lines
        If SelectedItem.ToLower = "none" Then Form1.Chart5.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.None
        If SelectedItem.ToLower = "sharp triangle" Then Form1.Chart5.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.SharpTriangle
        If SelectedItem.ToLower = "triangle" Then Form1.Chart5.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Triangle
        SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Form1.GetLineStyle is called once for each axis with the same text, so both axis lines get
    ''' the same dash style.
    ''' </summary>
    Private Sub CBx_AxisLineStyle5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineStyle5.SelectedIndexChanged
        Form1.Chart5.ChartAreas(0).AxisX.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle5.SelectedItem.ToString)
        Form1.Chart5.ChartAreas(0).AxisY.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle5.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Both axis lines get the colour that Form1.GetColor returns for the selected name.
    ''' </summary>
    Private Sub CBx_AxisLineColor5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineColor5.SelectedIndexChanged
        Form1.Chart5.ChartAreas(0).AxisX.LineColor = Form1.GetColor(CBx_AxisLineColor5.SelectedItem.ToString)
        Form1.Chart5.ChartAreas(0).AxisY.LineColor = Form1.GetColor(CBx_AxisLineColor5.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Sets the size of both axes' tick-label fonts to the selected number, in pixels, whatever
    ''' unit the old font used. Family and style are kept, so "12" gives 12-pixel labels on both
    ''' axes. Text that is not numeric changes nothing.
    ''' </summary>
    Private Sub CBx_NumberFontSize5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_NumberFontSize5.SelectedIndexChanged
        If IsNumeric(CBx_NumberFontSize5.SelectedItem.ToString) Then
            Dim AxisX, AxisY As Axis
            Dim n As Integer
            AxisX = Form1.Chart5.ChartAreas(0).AxisX
            ' The text is converted once, and the same n is used for both axes.
            n = CBx_NumberFontSize5.SelectedItem.ToString
            AxisX.LabelStyle.Font = New System.Drawing.Font(AxisX.LabelStyle.Font.FontFamily, n, AxisX.LabelStyle.Font.Style, System.Drawing.GraphicsUnit.Pixel)
            AxisX = Nothing

            AxisY = Form1.Chart5.ChartAreas(0).AxisY
            AxisY.LabelStyle.Font = New System.Drawing.Font(AxisY.LabelStyle.Font.FontFamily, n, AxisY.LabelStyle.Font.Style, System.Drawing.GraphicsUnit.Pixel)
            AxisY = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The Y tick labels use the format string that Form1.GetNumberFormat returns for the chosen
    ''' entry.
    ''' </summary>
    Private Sub CBx_YNumberFormat5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YNumberFormat5.SelectedIndexChanged
        Form1.Chart5.ChartAreas(0).AxisY.LabelStyle.Format = Form1.GetNumberFormat(CBx_YNumberFormat5.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Same as the Y format handler, for the X tick labels.
    ''' </summary>
    Private Sub CBx_XNumberFormat5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XNumberFormat5.SelectedIndexChanged
        Form1.Chart5.ChartAreas(0).AxisX.LabelStyle.Format = Form1.GetNumberFormat(CBx_XNumberFormat5.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Finds an installed font family whose name matches the selection, ignoring case. That family
    ''' is given to both axis titles, and each title keeps its own size, style and unit.
    ''' </summary>
    Private Sub CBx_AxisFont5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisFont5.SelectedIndexChanged
        Dim FontFam As FontFamily
        Dim wanted As String = CBx_AxisFont5.SelectedItem.ToString.ToLower
        FontFam = Me.Font.FontFamily

        ' If no family name matches, FontFam keeps the form's font family assigned just above.
        For Each ff As FontFamily In FontFamily.Families
            If wanted = ff.Name.ToLower Then
                FontFam = ff
                Exit For
            End If
        Next

        With Form1.Chart5.ChartAreas(0).AxisX
            ' The check keeps the Font constructor from being asked for a style the family lacks,
            ' which would throw; in that case the old title font stays. Size and unit are kept.
            If FontFam.IsStyleAvailable(.TitleFont.Style) Then _
               .TitleFont = New System.Drawing.Font(FontFam.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)

            ' Status1 is cleared only through this X-axis check. The Y block below runs afterwards
            ' and may overwrite it, so a message left in Status1 describes the Y title's style.
            If FontFam.IsStyleAvailable(.TitleFont.Style) Then
                Status1.Text = ""
            End If
        End With

        With Form1.Chart5.ChartAreas(0).AxisY
            If FontFam.IsStyleAvailable(.TitleFont.Style) Then _
               .TitleFont = New System.Drawing.Font(FontFam.Name, .TitleFont.Size, .TitleFont.Style, .TitleFont.Unit)

            ' If the Y title's style is missing from the family, the title is left unchanged and
            ' the failed family and style are reported in Status1.
            If Not FontFam.IsStyleAvailable(.TitleFont.Style) Then
                Status1.Text = "Combination of " & FontFam.Name & " and " & .TitleFont.Style.ToString & " is not available."
            End If
        End With
    End Sub

    Private Sub CBx_YLabelOrient5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YLabelOrient5.SelectedIndexChanged
        ' Only the Y axis is affected; "vertical up" is Rotated270 (read bottom to top) and
        ' "vertical down" is Rotated90. Any other text leaves the orientation as it is.
        If CBx_YLabelOrient5.SelectedItem.ToString.ToLower = "horizontal" Then Form1.Chart5.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Horizontal
        If CBx_YLabelOrient5.SelectedItem.ToString.ToLower = "vertical up" Then Form1.Chart5.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated270
        If CBx_YLabelOrient5.SelectedItem.ToString.ToLower = "vertical down" Then Form1.Chart5.ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated90
    End Sub

    ''' <summary>
    ''' Both axis titles get the same text colour from Form1.GetColor.
    ''' </summary>
    Private Sub CBx_AxisColor5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisColor5.SelectedIndexChanged
        Form1.Chart5.ChartAreas(0).AxisY.TitleForeColor = Form1.GetColor(CBx_AxisColor5.SelectedItem.ToString)
        Form1.Chart5.ChartAreas(0).AxisX.TitleForeColor = Form1.GetColor(CBx_AxisColor5.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Gives both axis titles the selected size in pixels, and non-numeric text changes nothing.
    ''' For example, "14" rebuilds the X title font with its own family and style at 14 pixels, then
    ''' does the same for the Y title.
    ''' </summary>
    Private Sub CBx_AxisSize5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisSize5.SelectedIndexChanged
        If IsNumeric(CBx_AxisSize5.SelectedItem.ToString) Then
            With Form1.Chart5.ChartAreas(0).AxisX
                ' n is converted once inside the With block and then reused for the Y title, which
                ' is reached through ya rather than the With target.
                Dim n As Integer = CBx_AxisSize5.SelectedItem.ToString
                .TitleFont = New System.Drawing.Font(.TitleFont.FontFamily, n, .TitleFont.Style, System.Drawing.GraphicsUnit.Pixel)
                ' The Y title keeps its own family and style.
                Dim ya = Form1.Chart5.ChartAreas(0).AxisY
                ya.TitleFont = New System.Drawing.Font(ya.TitleFont.FontFamily, n, ya.TitleFont.Style, System.Drawing.GraphicsUnit.Pixel)
            End With

        End If
    End Sub
End Class
