' Event handlers that apply display choices to Form1's chart as soon as the user changes a
' control. They write to the first chart area of Form1.Chart2, its first series, and two boxes on
' Form1. Some handlers turn the chosen text into a chart value through inline string comparisons;
' others pass the text to Form1.GetColor, GetLineStyle or GetNumberFormat. Many handlers do
' nothing until the form's loaded flag is True, but the grid style and colour, axis colour, style
' and arrow, and number-format handlers have no such check. The ymin and xmin fields carry the
' earlier axis minimum from the check of a starts-at-zero box to its uncheck.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

#Region "Grid Y"
    ''' <summary>
    ''' Maps the Y grid's style label to a ChartDashStyle. The comparison is case-sensitive, unlike
    ''' the colour handlers, and text that matches none of the five labels leaves the style
    ''' unchanged. The label "Dash Dash Dot" becomes DashDotDot. An item must be selected, because
    ''' ToString is called on SelectedItem.
    ''' </summary>
    Private Sub CBx_YGridStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridStyle.SelectedIndexChanged
        ' Grid is a reference type, so writing to gr changes the chart's Y major grid directly.
        Dim gr As Grid = Form1.Chart2.ChartAreas(0).AxisY.MajorGrid
        If CBx_YGridStyle.SelectedItem.ToString = "Dash" Then gr.LineDashStyle = ChartDashStyle.Dash
        If CBx_YGridStyle.SelectedItem.ToString = "Dash Dot" Then gr.LineDashStyle = ChartDashStyle.DashDot
        If CBx_YGridStyle.SelectedItem.ToString = "Dash Dash Dot" Then gr.LineDashStyle = ChartDashStyle.DashDotDot
        If CBx_YGridStyle.SelectedItem.ToString = "Dot" Then gr.LineDashStyle = ChartDashStyle.Dot
        If CBx_YGridStyle.SelectedItem.ToString = "Solid" Then gr.LineDashStyle = ChartDashStyle.Solid
        ' Clearing the local only drops this reference; the grid keeps the style just set.
        gr = Nothing
    End Sub

    ''' <summary>
    ''' Sets the X axis major grid colour, even though this sits in the "Grid Y" region. The label
    ''' is lowercased, so "Red" and "red" both match. The thirteen names are distinct, so at most
    ''' one assignment runs. An unknown name leaves the colour as it was.
    ''' </summary>
    Private Sub CBx_XGridCOlor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XGridCOlor.SelectedIndexChanged
        Dim tmpstr As String
        tmpstr = CBx_XGridCOlor.SelectedItem.ToString
        If tmpstr.ToLower = "black" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Black
        If tmpstr.ToLower = "violet" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Violet
        If tmpstr.ToLower = "blue" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Blue
        If tmpstr.ToLower = "green" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Green
        If tmpstr.ToLower = "yellow" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Yellow
        If tmpstr.ToLower = "orange" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Orange
        If tmpstr.ToLower = "red" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Red
        If tmpstr.ToLower = "aqua" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Aqua
        If tmpstr.ToLower = "chocolate" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chocolate
        If tmpstr.ToLower = "chartreuse" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Chartreuse
        If tmpstr.ToLower = "maroon" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Maroon
        If tmpstr.ToLower = "honeydew" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.Honeydew
        If tmpstr.ToLower = "white" Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.White
        tmpstr = Nothing
    End Sub

    ''' <summary>
    ''' Same lookup as the X grid colour handler, applied to the Y axis major grid.
    ''' </summary>
    Private Sub CBx_YGridColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridColor.SelectedIndexChanged
        Dim tmpstr As String
        tmpstr = CBx_YGridColor.SelectedItem.ToString
        If tmpstr.ToLower = "black" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Black
        If tmpstr.ToLower = "violet" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Violet
        If tmpstr.ToLower = "blue" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Blue
        If tmpstr.ToLower = "green" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Green
        If tmpstr.ToLower = "yellow" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Yellow
        If tmpstr.ToLower = "orange" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Orange
        If tmpstr.ToLower = "red" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Red
        If tmpstr.ToLower = "aqua" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Aqua
        If tmpstr.ToLower = "chocolate" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chocolate
        If tmpstr.ToLower = "chartreuse" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Chartreuse
        If tmpstr.ToLower = "maroon" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Maroon
        If tmpstr.ToLower = "honeydew" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.Honeydew
        If tmpstr.ToLower = "white" Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.White
        tmpstr = Nothing
    End Sub

    ''' <summary>
    ''' Sets the X grid line width only after loading. Accepted values are whole numbers from 1 to
    ''' 15. CInt rounds to even, so "2.5" gives 2, "15.6" gives 16 and is rejected, and "0.4" gives
    ''' 0 and is rejected.
    ''' </summary>
    Private Sub Txt_XGridLineWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridLineWidth.TextChanged
        Dim num As Integer = 1
        If loaded = True Then
            ' The magnitude test runs before CInt so that numeric text too large for an Integer,
            ' such as "3e9", is skipped instead of raising an overflow. AndAlso keeps CDbl from
            ' running on text that IsNumeric rejected.
            If IsNumeric(Txt_XGridLineWidth.Text) AndAlso Math.Abs(CDbl(Txt_XGridLineWidth.Text)) < Integer.MaxValue Then
                num = CInt(Txt_XGridLineWidth.Text)
                ' Out-of-range numbers are ignored silently, and the grid keeps its previous
                ' width.
                If num > 0 And num < 16 Then Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.LineWidth = num
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same parsing and 1 to 15 range as the X grid width, applied to the Y major grid.
    ''' </summary>
    Private Sub Txt_YGridLineWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridLineWidth.TextChanged
        Dim num As Integer = 1
        If loaded = True Then
            If IsNumeric(Txt_YGridLineWidth.Text) AndAlso Math.Abs(CDbl(Txt_YGridLineWidth.Text)) < Integer.MaxValue Then
                num = CInt(Txt_YGridLineWidth.Text)
                If num > 0 And num < 16 Then Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.LineWidth = num
            End If
        End If
    End Sub


    ''' <summary>
    ''' Any numeric text is written to the X grid interval with no range check, so zero or negative
    ''' values reach the chart as typed. CDbl parses using the current culture.
    ''' </summary>
    Private Sub Txt_XGridInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_XGridInterval.TextChanged
        If loaded = True Then
            If IsNumeric(Txt_XGridInterval.Text) Then
                Form1.Chart2.ChartAreas(0).AxisX.MajorGrid.Interval = CDbl(Txt_XGridInterval.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Y counterpart of the X interval handler, with the same lack of range check.
    ''' </summary>
    Private Sub Txt_YGridInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_YGridInterval.TextChanged
        If loaded = True Then
            If IsNumeric(Txt_YGridInterval.Text) Then
                Form1.Chart2.ChartAreas(0).AxisY.MajorGrid.Interval = CDbl(Txt_YGridInterval.Text)
            End If
        End If
    End Sub

#End Region

#Region "Axis"
    ''' <summary>
    ''' One colour choice drives both axis lines. The text is resolved twice through Form1.GetColor.
    ''' There is no loaded check, so this also applies during form setup.
    ''' </summary>
    Private Sub CBx_AxisLineColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineColor.SelectedIndexChanged
        Form1.Chart2.ChartAreas(0).AxisX.LineColor = Form1.GetColor(CBx_AxisLineColor.SelectedItem.ToString)
        Form1.Chart2.ChartAreas(0).AxisY.LineColor = Form1.GetColor(CBx_AxisLineColor.SelectedItem.ToString)
    End Sub
    ''' <summary>
    ''' Both axes get the same dash style from Form1.GetLineStyle. Like the colour handler, it runs
    ''' whether or not loading has finished.
    ''' </summary>
    Private Sub CBx_AxisLineStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisLineStyle.SelectedIndexChanged
        Form1.Chart2.ChartAreas(0).AxisX.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle.SelectedItem.ToString)
        Form1.Chart2.ChartAreas(0).AxisY.LineDashStyle = Form1.GetLineStyle(CBx_AxisLineStyle.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Sets the arrow style at the ends of both axes from four lowercased labels. Any other text
    ''' leaves both axes unchanged.
    ''' </summary>
    Private Sub CBx_AxisEnds_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisEnds.SelectedIndexChanged
        Dim tmpstr As String
        tmpstr = CBx_AxisEnds.SelectedItem.ToString
        If tmpstr.ToLower = "lines" Then Form1.Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Lines
        If tmpstr.ToLower = "none" Then Form1.Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.None
        If tmpstr.ToLower = "sharp triangle" Then Form1.Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.SharpTriangle
        If tmpstr.ToLower = "triangle" Then Form1.Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Triangle

        If tmpstr.ToLower = "lines" Then Form1.Chart2.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Lines
        If tmpstr.ToLower = "none" Then Form1.Chart2.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.None
        If tmpstr.ToLower = "sharp triangle" Then Form1.Chart2.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.SharpTriangle
        If tmpstr.ToLower = "triangle" Then Form1.Chart2.ChartAreas(0).AxisY.ArrowStyle = AxisArrowStyle.Triangle
        tmpstr = Nothing
    End Sub

    ''' <summary>
    ''' Axis line width accepts 1 to 16, one more than the grid width handlers allow. It uses the
    ''' same overflow guard and rounding. For example, "16" is applied and "17" is ignored.
    ''' </summary>
    Private Sub Txt_AxisLineSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_AxisLineSize.TextChanged
        Dim num As Integer = 1
        If loaded = True Then
            If IsNumeric(Txt_AxisLineSize.Text) AndAlso Math.Abs(CDbl(Txt_AxisLineSize.Text)) < Integer.MaxValue Then
                num = CInt(Txt_AxisLineSize.Text)
                If num > 0 And num < 17 Then
                    Form1.Chart2.ChartAreas(0).AxisY.LineWidth = num
                    Form1.Chart2.ChartAreas(0).AxisX.LineWidth = num
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current Y minimum before forcing it to 0, so that unchecking can restore it. The
    ''' order matters: reading Minimum after the assignment would store 0. The value is kept as a
    ''' Single, so 0.1 comes back as about 0.100000001. Unchecking without an earlier check restores
    ''' whatever ymin already holds.
    ''' </summary>
    Private Sub Chk_StartsAtZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_StartsAtZero.CheckedChanged
        If loaded Then
            If Chk_StartsAtZero.Checked Then
                ymin = CSng(Form1.Chart2.ChartAreas(0).AxisY.Minimum)
                Form1.Chart2.ChartAreas(0).AxisY.Minimum = 0
            End If
            ' A separate test rather than Else. It still gives exactly one branch, because Checked
            ' is either True or False.
            If Chk_StartsAtZero.Checked = False Then
                Form1.Chart2.ChartAreas(0).AxisY.Minimum = (ymin)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the check box onto AxisY.IsReversed once loading has finished.
    ''' </summary>
    Private Sub Chk_ReverseY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseY.CheckedChanged
        If loaded Then
            If Chk_ReverseY.Checked Then Form1.Chart2.ChartAreas(0).AxisY.IsReversed = True
            If Chk_ReverseY.Checked = False Then Form1.Chart2.ChartAreas(0).AxisY.IsReversed = False
        End If
    End Sub

    ''' <summary>
    ''' X counterpart of the Y starts-at-zero handler. It saves AxisX.Minimum into xmin as a Single
    ''' before setting 0, and restores xmin on uncheck.
    ''' </summary>
    Private Sub Chk_XStartsAtZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_XStartsAtZero.CheckedChanged
        If loaded Then
            If Chk_XStartsAtZero.Checked Then
                xmin = CSng(Form1.Chart2.ChartAreas(0).AxisX.Minimum)
                Form1.Chart2.ChartAreas(0).AxisX.Minimum = 0
            End If
            If Chk_XStartsAtZero.Checked = False Then
                Form1.Chart2.ChartAreas(0).AxisX.Minimum = xmin
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the check box onto AxisX.IsReversed once loading has finished.
    ''' </summary>
    Private Sub Chk_ReverseX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseX.CheckedChanged
        If loaded Then
            If Chk_ReverseX.Checked Then Form1.Chart2.ChartAreas(0).AxisX.IsReversed = True
            If Chk_ReverseX.Checked = False Then Form1.Chart2.ChartAreas(0).AxisX.IsReversed = False
        End If
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Colours only the first chart area's background, the plot region. The chart control's own
    ''' background is set by the BackColor handler below.
    ''' </summary>
    Private Sub CBx_Background_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_Background.SelectedIndexChanged
        If loaded = True Then Form1.Chart2.ChartAreas(0).BackColor = Form1.GetColor(CBx_Background.SelectedItem.ToString)
    End Sub


    ''' <summary>
    ''' Turns a format string into its display label. Every test runs, but the strings are distinct,
    ''' so at most one sets the result. Some labels have two sources: "0.##" and "0.00" both give
    ''' "Number 2". An unrecognised string returns "", and an empty string returns "General". The
    ''' ByRef argument is only read.
    ''' </summary>
    Private Function RetrieveNumberFormat(ByRef num As String) As String
        RetrieveNumberFormat = ""
        If num = "" Then RetrieveNumberFormat = "General"
        If num = "0" Then RetrieveNumberFormat = "Number 0"
        If num = "0.#" Then RetrieveNumberFormat = "Number 1"
        If num = "0.##" Then RetrieveNumberFormat = "Number 2"
        If num = "0.00" Then RetrieveNumberFormat = "Number 2"
        If num = "0.###" Then RetrieveNumberFormat = "Number 3"
        If num = "0.000" Then RetrieveNumberFormat = "Number 3"
        If num = "0.####" Then RetrieveNumberFormat = "Number 4"
        If num = "0.0000" Then RetrieveNumberFormat = "Number 4"
        If num = "M/d/yyyy" Then RetrieveNumberFormat = "Date mm/dd/yyyy"
        If num = "d/M/yyyy" Then RetrieveNumberFormat = "Date dd/mm/yyyy"
        If num = "hh:mm:ss.ff" Then RetrieveNumberFormat = "Time"
        If num = "%00.##" Then RetrieveNumberFormat = "Percentage"
        If num = "0.0e+00" Then RetrieveNumberFormat = "Scientific 1"
        If num = "0.0#e+00" Then RetrieveNumberFormat = "Scientific 2"
        If num = "0.0##e+00" Then RetrieveNumberFormat = "Scientific 3"
        If num = "0.0###e+00" Then RetrieveNumberFormat = "Scientific 4"
    End Function

    ''' <summary>
    ''' Writes the X axis label format from Form1.GetNumberFormat as soon as the selection changes,
    ''' without waiting for loading.
    ''' </summary>
    Private Sub CBx_XNumberFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_XNumberFormat.SelectedIndexChanged
        Form1.Chart2.ChartAreas(0).AxisX.LabelStyle.Format = Form1.GetNumberFormat(CBx_XNumberFormat.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Y counterpart of the X number-format handler, also without a loaded check.
    ''' </summary>
    Private Sub CBx_YNumberFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YNumberFormat.SelectedIndexChanged
        Form1.Chart2.ChartAreas(0).AxisY.LabelStyle.Format = Form1.GetNumberFormat(CBx_YNumberFormat.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Sets the back colour of the whole Chart2 control, which surrounds the chart area coloured by
    ''' the Background handler.
    ''' </summary>
    Private Sub CBx_BackColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_BackColor.SelectedIndexChanged
        If loaded = True Then Form1.Chart2.BackColor = Form1.GetColor(CBx_BackColor.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Both background images are cleared first, because a BackgroundImage is drawn over BackColor
    ''' and would otherwise hide the new colour. Box1 and Box_SubStats always end up with the same
    ''' colour.
    ''' </summary>
    Private Sub CBx_LegendColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LegendColor.SelectedIndexChanged
        If loaded = True Then
            Form1.Box1.BackgroundImage = Nothing
            Form1.Box_SubStats.BackgroundImage = Nothing
            Form1.Box1.BackColor = Form1.GetColor(CBx_LegendColor.SelectedItem.ToString)
            Form1.Box_SubStats.BackColor = Form1.GetColor(CBx_LegendColor.SelectedItem.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Gives the first series one colour for both its line and its markers, which requires Chart2
    ''' to hold at least one series.
    ''' </summary>
    Private Sub CBx_LineColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LineColor.SelectedIndexChanged
        If loaded = True Then
            Form1.Chart2.Series(0).Color = Form1.GetColor(CBx_LineColor.SelectedItem.ToString)
            Form1.Chart2.Series(0).MarkerColor = Form1.GetColor(CBx_LineColor.SelectedItem.ToString)
        End If
    End Sub
#End Region

End Class
