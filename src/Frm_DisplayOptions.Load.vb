' Fills this options dialog with the current appearance settings of the charts on Form1, so each
' control starts out showing what its chart already uses. On load it lists the installed font
' families, sets the loaded flag, then calls one loader per chart. LoadChart2 and LoadChart1 copy
' titles, fonts, colours, number formats, grid, tick and axis settings from each chart's first
' chart area and first series into matching controls. Closing is cancelled and the form hidden, so
' the same instance and its control values persist between openings.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the instance survives, Load runs only the first time it is shown, so the values
    ''' filled below are not re-read when the hidden form is shown again.
    ''' </summary>
    Private Sub Frm_DisplayOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'The form will not be destroyed when it is closed, the close will be cancelled 
        e.Cancel = True
        'instead, the form will be hidden from the user just as though it were closed 
        Me.Hide()
    End Sub

    Private Sub Frm_DisplayOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim newfont As System.Drawing.FontFamily
        ' Every installed family name is listed so that the chart's current TitleFont.Name,
        ' written into CBx_AxisFont later, can match an item.
        For Each newfont In System.Drawing.FontFamily.Families
            CBx_AxisFont.Items.Add(newfont.Name)

        Next

        ' Set before the loaders write into the controls, so any code that checks loaded already
        ' sees True while those assignments run.
        loaded = True



        ' Chart2 feeds the unsuffixed controls and Chart1 the controls whose names end in 2.
        LoadChart2()
        LoadChart1()
        LoadChart3()
        LoadChart4()
        LoadChart5()

    End Sub

    Private Sub LoadChart2()

        Dim ChtArea As ChartArea

        ' Only the first chart area is read; Item(0) throws if the chart has no chart area.
        ChtArea = Form1.Chart2.ChartAreas.Item(0)

        Txt_XAxis.Text = ChtArea.AxisX.Title.ToString
        Txt_YAxis.Text = ChtArea.AxisY.Title.ToString
        ' Color.ToString yields text such as "Color [Blue]", not just the bare colour name.
        CBx_LineColor.Text = Form1.Chart2.Series.Item(0).Color.ToString
        ' A FontStyle with several flags becomes text such as "Bold, Italic".
        CBx_AxisStyle.Text = ChtArea.AxisX.TitleFont.Style.ToString
        CBx_AxisFont.Text = ChtArea.AxisX.TitleFont.Name
        ' TitleFont.Size is a Single converted implicitly to text, so a size of 8.25 appears as
        ' "8.25".
        CBx_AxisSize.Text = ChtArea.AxisX.TitleFont.Size
        CBx_AxisColor.Text = ChtArea.AxisX.TitleForeColor.ToString
        CBx_YLabelOrient.Text = ChtArea.AxisY.TitleAlignment.ToString
        CBx_XNumberFormat.Text = RetrieveNumberFormat(ChtArea.AxisX.LabelStyle.Format)
        CBx_YNumberFormat.Text = RetrieveNumberFormat(ChtArea.AxisY.LabelStyle.Format)
        CBx_NumberFontSize.Text = ChtArea.AxisX.LabelStyle.Font.Size
        CBx_AxisLineColor.Text = ChtArea.AxisX.LineColor.ToString
        CBx_AxisLineStyle.Text = ChtArea.AxisX.LineDashStyle.ToString
        CBx_AxisEnds.Text = ChtArea.AxisX.ArrowStyle.ToString
        Txt_AxisLineSize.Text = ChtArea.AxisX.LineWidth.ToString
        Chk_XGridOn.Checked = ChtArea.AxisX.MajorGrid.Enabled
        Chk_YGridOn.Checked = ChtArea.AxisY.MajorGrid.Enabled
        CBx_XGridCOlor.Text = ChtArea.AxisX.MajorGrid.LineColor.ToString
        CBx_XGridStyle.Text = ChtArea.AxisX.MajorGrid.LineDashStyle.ToString
        CBx_YGridColor.Text = ChtArea.AxisY.MajorGrid.LineColor.ToString
        CBx_YGridStyle.Text = ChtArea.AxisY.MajorGrid.LineDashStyle.ToString
        ' Interval and LineWidth are numbers converted implicitly to text.
        Txt_XGridInterval.Text = ChtArea.AxisX.MajorGrid.Interval
        Txt_XGridLineWidth.Text = ChtArea.AxisX.MajorGrid.LineWidth
        Txt_YGridInterval.Text = ChtArea.AxisY.MajorGrid.Interval
        Txt_YGridLineWidth.Text = ChtArea.AxisY.MajorGrid.LineWidth
        ' CBx_Background takes the plot area's colour, while CBx_BackColor takes the colour of the
        ' whole chart control.
        CBx_Background.Text = Form1.Chart2.ChartAreas.Item(0).BackColor.ToString
        CBx_BackColor.Text = Form1.Chart2.BackColor.ToString
        ' The legend colour comes from Form1.Box1 rather than from the chart itself.
        CBx_LegendColor.Text = Form1.Box1.BackColor.ToString
        Txt_XMajorTics.Text = ChtArea.AxisX.MajorTickMark.Interval.ToString
        Txt_XMinorTics.Text = ChtArea.AxisX.MinorTickMark.Interval.ToString
        Txt_YMajorTics.Text = ChtArea.AxisY.MajorTickMark.Interval.ToString
        Txt_YMinorTics.Text = ChtArea.AxisY.MinorTickMark.Interval.ToString
        Chk_XStartsAtZero.Checked = ChtArea.AxisX.IsStartedFromZero
        Chk_ReverseX.Checked = ChtArea.AxisX.IsReversed
        Chk_ReverseY.Checked = ChtArea.AxisY.IsReversed
        Chk_StartsAtZero.Checked = ChtArea.AxisY.IsStartedFromZero

        ' This clears only the local reference; the chart area stays on the chart.
        ChtArea = Nothing

    End Sub

    Private Sub LoadChart1()

        Dim ChtArea As ChartArea


        ' Reads the same properties as LoadChart2, but from Chart1, into the controls suffixed 2.
        ChtArea = Form1.Chart1.ChartAreas.Item(0)

        Txt_XAxis2.Text = ChtArea.AxisX.Title.ToString
        Txt_YAxis2.Text = ChtArea.AxisY.Title.ToString
        Cbx_LineColor2.Text = Form1.Chart1.Series.Item(0).Color.ToString
        Cbx_AxisStyle2.Text = ChtArea.AxisX.TitleFont.Style.ToString
        Cbx_AxisFont2.Text = ChtArea.AxisX.TitleFont.Name
        Cbx_AxisSize2.Text = ChtArea.AxisX.TitleFont.Size
        Cbx_AxisColor2.Text = ChtArea.AxisX.TitleForeColor.ToString
        CBx_YLabelOrient2.Text = ChtArea.AxisY.TitleAlignment.ToString
        CBx_XNumberFormat2.Text = RetrieveNumberFormat(ChtArea.AxisX.LabelStyle.Format)
        CBx_YNumberFormat2.Text = RetrieveNumberFormat(ChtArea.AxisY.LabelStyle.Format)
        CBx_NumberFontSize2.Text = ChtArea.AxisX.LabelStyle.Font.Size
        CBx_AxisLineColor2.Text = ChtArea.AxisX.LineColor.ToString
        Cbx_AxisLineStyle2.Text = ChtArea.AxisX.LineDashStyle.ToString
        Cbx_AxisEnds2.Text = ChtArea.AxisX.ArrowStyle.ToString
        Txt_AxisLineSize2.Text = ChtArea.AxisX.LineWidth.ToString
        Chk_XgridOn2.Checked = ChtArea.AxisX.MajorGrid.Enabled
        Chk_YgridOn2.Checked = ChtArea.AxisY.MajorGrid.Enabled
        CBx_XGridColor2.Text = ChtArea.AxisX.MajorGrid.LineColor.ToString
        CBx_XGridStyle2.Text = ChtArea.AxisX.MajorGrid.LineDashStyle.ToString
        CBx_YGridColor2.Text = ChtArea.AxisY.MajorGrid.LineColor.ToString
        CBx_YGridStyle2.Text = ChtArea.AxisY.MajorGrid.LineDashStyle.ToString
        Txt_XGridInterval2.Text = ChtArea.AxisX.MajorGrid.Interval
        Txt_XGridLineWidth2.Text = ChtArea.AxisX.MajorGrid.LineWidth
        Txt_YGridInterval2.Text = ChtArea.AxisY.MajorGrid.Interval
        Txt_YGridLineWidth2.Text = ChtArea.AxisY.MajorGrid.LineWidth
        CBx_Background2.Text = Form1.Chart1.ChartAreas.Item(0).BackColor.ToString
        CBx_BackColor2.Text = Form1.Chart1.BackColor.ToString
        ' Reads Form1.Box1 again, so both chart sections show the same legend colour.
        CBx_LegendColor2.Text = Form1.Box1.BackColor.ToString
        Txt_XMajorTics2.Text = ChtArea.AxisX.MajorTickMark.Interval.ToString
        Txt_XMinorTics2.Text = ChtArea.AxisX.MinorTickMark.Interval.ToString
        Txt_YMajorTics2.Text = ChtArea.AxisY.MajorTickMark.Interval.ToString
        Txt_YMinorTics2.Text = ChtArea.AxisY.MinorTickMark.Interval.ToString
        Chk_XStartsAtZero2.Checked = ChtArea.AxisX.IsStartedFromZero
        Chk_ReverseX2.Checked = ChtArea.AxisX.IsReversed
        Chk_ReverseY2.Checked = ChtArea.AxisY.IsReversed
        Chk_YStartsAtZero2.Checked = ChtArea.AxisY.IsStartedFromZero

        ChtArea = Nothing

    End Sub


End Class
