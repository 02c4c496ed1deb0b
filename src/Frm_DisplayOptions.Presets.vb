' Saves and restores chart display presets on an options form with five numbered panels of axis,
' grid, tick and colour controls. A CreateSettingsArray method snapshots each panel into a string
' array by fixed slot positions. The matching ApplySettings method writes such an array back into
' the same controls and sets the X and Y axis titles on one chart of Form1. The presets live in
' Form1.DeSet0 to DeSet4, which every panel reads and writes, with DeSet0 loaded by the Default
' buttons. A single storing flag, toggled by the Store buttons, decides whether a preset button
' loads its array or overwrites it with the current panel.
Option Strict Off
Option Explicit On
Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

#Region "Handlers Chart 1"
    ''' <summary>
    ''' Snapshots panel 1 (the unsuffixed controls) into a fresh array, so a stored preset does not
    ''' change when the controls are edited later. The slot layout here is the contract
    ''' ApplySettings reads back, so any reordering must be made in both methods. The opt argument
    ''' is not read.
    ''' </summary>
    Private Function CreateSettingsArray(ByRef opt As String) As String()

        ' sarr(40) allocates 41 elements, indices 0 to 40. Only 35 are filled (0 to 12 and 14 to
        ' 35); slot 13 and slots 36 to 40 stay Nothing, and no ApplySettings method reads them.
        Dim sarr(40) As String
        sarr(0) = Txt_XAxis.Text
        sarr(1) = Txt_YAxis.Text
        sarr(2) = CBx_LineColor.Text
        sarr(3) = CBx_AxisStyle.Text
        sarr(4) = CBx_AxisSize.Text
        sarr(5) = CBx_AxisColor.Text
        sarr(6) = CBx_YLabelOrient.Text
        sarr(7) = CBx_AxisFont.Text
        sarr(8) = CBx_XNumberFormat.Text
        sarr(9) = CBx_YNumberFormat.Text
        sarr(10) = CBx_AxisLineColor.Text
        sarr(11) = CBx_AxisLineStyle.Text
        sarr(12) = CBx_AxisEnds.Text
        sarr(14) = Txt_AxisLineSize.Text
        ' Check boxes are stored as Boolean.ToString, giving "True" or "False". ApplySettings
        ' turns these back into Booleans through the implicit conversion Option Strict Off allows,
        ' e.g. checked X grid gives slot 15 = "True", which restores Checked = True.
        sarr(15) = Chk_XGridOn.Checked.ToString
        sarr(16) = Chk_YGridOn.Checked.ToString
        sarr(17) = CBx_XGridStyle.Text
        sarr(18) = CBx_YGridStyle.Text
        sarr(19) = CBx_XGridCOlor.Text
        sarr(20) = CBx_YGridColor.Text
        sarr(21) = Txt_XGridLineWidth.Text
        sarr(22) = Txt_YGridLineWidth.Text
        sarr(23) = Txt_XGridInterval.Text
        sarr(24) = Txt_YGridInterval.Text
        sarr(25) = CBx_Background.Text
        sarr(26) = CBx_BackColor.Text
        sarr(27) = CBx_LegendColor.Text
        sarr(28) = Txt_XMajorTics.Text
        sarr(29) = Txt_YMajorTics.Text
        sarr(30) = Txt_XMinorTics.Text
        sarr(31) = Txt_YMinorTics.Text
        sarr(32) = Chk_XStartsAtZero.Checked.ToString
        ' Slot 33 holds the Y starts-at-zero flag for panel 1, read from Chk_StartsAtZero, which
        ' has no Y in its name. ApplySettings writes the flag back to the same control.
        sarr(33) = Chk_StartsAtZero.Checked.ToString
        sarr(34) = Chk_ReverseX.Checked.ToString
        sarr(35) = Chk_ReverseY.Checked.ToString
        Return sarr
    End Function

    ''' <summary>
    ''' Same slot layout as CreateSettingsArray, read from the panel-2 controls (suffix 2). Its
    ''' arrays can therefore be applied to any other panel, because all five panels share DeSet0 to
    ''' DeSet4.
    ''' </summary>
    Private Function CreateSettingsArray2(ByRef opt As String) As String()

        Dim sarr(40) As String
        sarr(0) = Txt_XAxis2.Text
        sarr(1) = Txt_YAxis2.Text
        sarr(2) = Cbx_LineColor2.Text
        sarr(3) = Cbx_AxisStyle2.Text
        sarr(4) = Cbx_AxisSize2.Text
        sarr(5) = Cbx_AxisColor2.Text
        sarr(6) = CBx_YLabelOrient2.Text
        sarr(7) = Cbx_AxisFont2.Text
        sarr(8) = CBx_XNumberFormat2.Text
        sarr(9) = CBx_YNumberFormat2.Text
        sarr(10) = CBx_AxisLineColor2.Text
        sarr(11) = Cbx_AxisLineStyle2.Text
        sarr(12) = Cbx_AxisEnds2.Text
        sarr(14) = Txt_AxisLineSize2.Text
        sarr(15) = Chk_XgridOn2.Checked.ToString
        sarr(16) = Chk_YgridOn2.Checked.ToString
        sarr(17) = CBx_XGridStyle2.Text
        sarr(18) = CBx_YGridStyle2.Text
        sarr(19) = CBx_XGridColor2.Text
        sarr(20) = CBx_YGridColor2.Text
        sarr(21) = Txt_XGridLineWidth2.Text
        sarr(22) = Txt_YGridLineWidth2.Text
        sarr(23) = Txt_XGridInterval2.Text
        sarr(24) = Txt_YGridInterval2.Text
        sarr(25) = CBx_Background2.Text
        sarr(26) = CBx_BackColor2.Text
        sarr(27) = CBx_LegendColor2.Text
        sarr(28) = Txt_XMajorTics2.Text
        sarr(29) = Txt_YMajorTics2.Text
        sarr(30) = Txt_XMinorTics2.Text
        sarr(31) = Txt_YMinorTics2.Text
        sarr(32) = Chk_XStartsAtZero2.Checked.ToString
        sarr(33) = Chk_YStartsAtZero2.Checked.ToString
        sarr(34) = Chk_ReverseX2.Checked.ToString
        sarr(35) = Chk_ReverseY2.Checked.ToString
        Return sarr
    End Function
    ''' <summary>
    ''' Panel-3 snapshot with the same 41-slot layout, reading the controls suffixed 3.
    ''' </summary>
    Private Function CreateSettingsArray3(ByRef opt As String) As String()

        Dim sarr(40) As String
        sarr(0) = Txt_XAxis3.Text
        sarr(1) = Txt_YAxis3.Text
        sarr(2) = CBx_LineColor3.Text
        sarr(3) = CBx_AxisStyle3.Text
        sarr(4) = CBx_AxisSize3.Text
        sarr(5) = CBx_AxisColor3.Text
        sarr(6) = CBx_YLabelOrient3.Text
        sarr(7) = CBx_AxisFont3.Text
        sarr(8) = CBx_XNumberFormat3.Text
        sarr(9) = CBx_YNumberFormat3.Text
        sarr(10) = CBx_AxisLineColor3.Text
        sarr(11) = CBx_AxisLineStyle3.Text
        sarr(12) = CBx_AxisEnds3.Text
        sarr(14) = Txt_AxisLineSize3.Text
        sarr(15) = Chk_XGridOn3.Checked.ToString
        sarr(16) = Chk_YGridOn3.Checked.ToString
        sarr(17) = CBx_XGridStyle3.Text
        sarr(18) = CBx_YGridStyle3.Text
        sarr(19) = CBx_XGridCOlor3.Text
        sarr(20) = CBx_YGridColor3.Text
        sarr(21) = Txt_XGridLineWidth3.Text
        sarr(22) = Txt_YGridLineWidth3.Text
        sarr(23) = Txt_XGridInterval3.Text
        sarr(24) = Txt_YGridInterval3.Text
        sarr(25) = CBx_Background3.Text
        sarr(26) = CBx_BackColor3.Text
        sarr(27) = CBx_LegendColor3.Text
        sarr(28) = Txt_XMajorTics3.Text
        sarr(29) = Txt_YMajorTics3.Text
        sarr(30) = Txt_XMinorTics3.Text
        sarr(31) = Txt_YMinorTics3.Text
        sarr(32) = Chk_XStartsAtZero3.Checked.ToString
        sarr(33) = Chk_YStartsAtZero3.Checked.ToString
        sarr(34) = Chk_ReverseX3.Checked.ToString
        sarr(35) = Chk_ReverseY3.Checked.ToString
        Return sarr
    End Function
    ''' <summary>
    ''' Panel-4 snapshot with the same 41-slot layout, reading the controls suffixed 4.
    ''' </summary>
    Private Function CreateSettingsArray4(ByRef opt As String) As String()

        Dim sarr(40) As String
        sarr(0) = Txt_XAxis4.Text
        sarr(1) = Txt_YAxis4.Text
        sarr(2) = CBx_LineColor4.Text
        sarr(3) = CBx_AxisStyle4.Text
        sarr(4) = CBx_AxisSize4.Text
        sarr(5) = CBx_AxisColor4.Text
        sarr(6) = CBx_YLabelOrient4.Text
        sarr(7) = CBx_AxisFont4.Text
        sarr(8) = CBx_XNumberFormat4.Text
        sarr(9) = CBx_YNumberFormat4.Text
        sarr(10) = CBx_AxisLineColor4.Text
        sarr(11) = CBx_AxisLineStyle4.Text
        sarr(12) = CBx_AxisEnds4.Text
        sarr(14) = Txt_AxisLineSize4.Text
        sarr(15) = Chk_XGridOn4.Checked.ToString
        sarr(16) = Chk_YGridOn4.Checked.ToString
        sarr(17) = CBx_XGridStyle4.Text
        sarr(18) = CBx_YGridStyle4.Text
        sarr(19) = CBx_XGridCOlor4.Text
        sarr(20) = CBx_YGridColor4.Text
        sarr(21) = Txt_XGridLineWidth4.Text
        sarr(22) = Txt_YGridLineWidth4.Text
        sarr(23) = Txt_XGridInterval4.Text
        sarr(24) = Txt_YGridInterval4.Text
        sarr(25) = CBx_Background4.Text
        sarr(26) = CBx_BackColor4.Text
        sarr(27) = CBx_LegendColor4.Text
        sarr(28) = Txt_XMajorTics4.Text
        sarr(29) = Txt_YMajorTics4.Text
        sarr(30) = Txt_XMinorTics4.Text
        sarr(31) = Txt_YMinorTics4.Text
        sarr(32) = Chk_XStartsAtZero4.Checked.ToString
        sarr(33) = Chk_YStartsAtZero4.Checked.ToString
        sarr(34) = Chk_ReverseX4.Checked.ToString
        sarr(35) = Chk_ReverseY4.Checked.ToString
        Return sarr
    End Function

    ''' <summary>
    ''' Panel-5 snapshot with the same 41-slot layout, reading the controls suffixed 5.
    ''' </summary>
    Private Function CreateSettingsArray5(ByRef opt As String) As String()

        Dim sarr(40) As String
        sarr(0) = Txt_XAxis5.Text
        sarr(1) = Txt_YAxis5.Text
        sarr(2) = CBx_LineColor5.Text
        sarr(3) = CBx_AxisStyle5.Text
        sarr(4) = CBx_AxisSize5.Text
        sarr(5) = CBx_AxisColor5.Text
        sarr(6) = CBx_YLabelOrient5.Text
        sarr(7) = CBx_AxisFont5.Text
        sarr(8) = CBx_XNumberFormat5.Text
        sarr(9) = CBx_YNumberFormat5.Text
        sarr(10) = CBx_AxisLineColor5.Text
        sarr(11) = CBx_AxisLineStyle5.Text
        sarr(12) = CBx_AxisEnds5.Text
        sarr(14) = Txt_AxisLineSize5.Text
        sarr(15) = Chk_XGridOn5.Checked.ToString
        sarr(16) = Chk_YGridOn5.Checked.ToString
        sarr(17) = CBx_XGridStyle5.Text
        sarr(18) = CBx_YGridStyle5.Text
        sarr(19) = CBx_XGridCOlor5.Text
        sarr(20) = CBx_YGridColor5.Text
        sarr(21) = Txt_XGridLineWidth5.Text
        sarr(22) = Txt_YGridLineWidth5.Text
        sarr(23) = Txt_XGridInterval5.Text
        sarr(24) = Txt_YGridInterval5.Text
        sarr(25) = CBx_Background5.Text
        sarr(26) = CBx_BackColor5.Text
        sarr(27) = CBx_LegendColor5.Text
        sarr(28) = Txt_XMajorTics5.Text
        sarr(29) = Txt_YMajorTics5.Text
        sarr(30) = Txt_XMinorTics5.Text
        sarr(31) = Txt_YMinorTics5.Text
        sarr(32) = Chk_XStartsAtZero5.Checked.ToString
        sarr(33) = Chk_YStartsAtZero5.Checked.ToString
        sarr(34) = Chk_ReverseX5.Checked.ToString
        sarr(35) = Chk_ReverseY5.Checked.ToString
        Return sarr
    End Function

    ''' <summary>
    ''' Writes a preset array into the panel-1 controls, slot for slot as CreateSettingsArray filled
    ''' them. The array is passed ByRef but never reassigned, so the caller's DeSet field keeps the
    ''' same array. If the preset array is Nothing, the first index throws NullReferenceException
    ''' before any control changes.
    ''' </summary>
    Private Sub ApplySettings(ByRef sarr() As String)

        Txt_XAxis.Text = sarr(0)
        Txt_YAxis.Text = sarr(1)
        CBx_LineColor.Text = sarr(2)
        CBx_AxisStyle.Text = sarr(3)
        CBx_AxisSize.Text = sarr(4)
        CBx_AxisColor.Text = sarr(5)
        CBx_YLabelOrient.Text = sarr(6)
        CBx_AxisFont.Text = sarr(7)
        CBx_XNumberFormat.Text = sarr(8)
        CBx_YNumberFormat.Text = sarr(9)
        CBx_AxisLineColor.Text = sarr(10)
        CBx_AxisLineStyle.Text = sarr(11)
        CBx_AxisEnds.Text = sarr(12)
        Txt_AxisLineSize.Text = sarr(14)
        ' Under Option Strict Off, the stored string "True" or "False" is converted to Boolean
        ' here. A slot holding any other text fails that conversion at run time.
        Chk_XGridOn.Checked = sarr(15)
        Chk_YGridOn.Checked = sarr(16)
        CBx_XGridStyle.Text = sarr(17)
        CBx_YGridStyle.Text = sarr(18)
        CBx_XGridCOlor.Text = sarr(19)
        CBx_YGridColor.Text = sarr(20)
        Txt_XGridLineWidth.Text = sarr(21)
        Txt_YGridLineWidth.Text = sarr(22)
        Txt_XGridInterval.Text = sarr(23)
        Txt_YGridInterval.Text = sarr(24)
        CBx_Background.Text = sarr(25)
        CBx_BackColor.Text = sarr(26)
        CBx_LegendColor.Text = sarr(27)
        Txt_XMajorTics.Text = sarr(28)
        Txt_YMajorTics.Text = sarr(29)
        Txt_XMinorTics.Text = sarr(30)
        Txt_YMinorTics.Text = sarr(31)
        Chk_XStartsAtZero.Checked = sarr(32)
        Chk_StartsAtZero.Checked = sarr(33)
        Chk_ReverseX.Checked = sarr(34)
        Chk_ReverseY.Checked = sarr(35)
        ' Panel 1's axis text boxes drive the titles of Form1.Chart2; the panel-2 method drives
        ' Chart1. Only the two titles reach the chart here; the other slots only refill the form's
        ' controls.
        Form1.Chart2.ChartAreas(0).AxisX.Title = sarr(0)
        Form1.Chart2.ChartAreas(0).AxisY.Title = sarr(1)

    End Sub
    ''' <summary>
    ''' Panel-2 counterpart of ApplySettings: it fills the controls suffixed 2 from the same slot
    ''' layout.
    ''' </summary>
    Private Sub ApplySettings1(ByRef sarr() As String)

        Txt_XAxis2.Text = sarr(0)
        Txt_YAxis2.Text = sarr(1)
        Cbx_LineColor2.Text = sarr(2)
        Cbx_AxisStyle2.Text = sarr(3)
        Cbx_AxisSize2.Text = sarr(4)
        Cbx_AxisColor2.Text = sarr(5)
        CBx_YLabelOrient2.Text = sarr(6)
        Cbx_AxisFont2.Text = sarr(7)
        CBx_XNumberFormat2.Text = sarr(8)
        CBx_YNumberFormat2.Text = sarr(9)
        CBx_AxisLineColor2.Text = sarr(10)
        Cbx_AxisLineStyle2.Text = sarr(11)
        Cbx_AxisEnds2.Text = sarr(12)
        Txt_AxisLineSize2.Text = sarr(14)
        Chk_XgridOn2.Checked = sarr(15)
        Chk_YgridOn2.Checked = sarr(16)
        CBx_XGridStyle2.Text = sarr(17)
        CBx_YGridStyle2.Text = sarr(18)
        CBx_XGridColor2.Text = sarr(19)
        CBx_YGridColor2.Text = sarr(20)
        Txt_XGridLineWidth2.Text = sarr(21)
        Txt_YGridLineWidth2.Text = sarr(22)
        Txt_XGridInterval2.Text = sarr(23)
        Txt_YGridInterval2.Text = sarr(24)
        CBx_Background2.Text = sarr(25)
        CBx_BackColor2.Text = sarr(26)
        CBx_LegendColor2.Text = sarr(27)
        Txt_XMajorTics2.Text = sarr(28)
        Txt_YMajorTics2.Text = sarr(29)
        Txt_XMinorTics2.Text = sarr(30)
        Txt_YMinorTics2.Text = sarr(31)
        Chk_XStartsAtZero2.Checked = sarr(32)
        Chk_YStartsAtZero2.Checked = sarr(33)
        Chk_ReverseX2.Checked = sarr(34)
        Chk_ReverseY2.Checked = sarr(35)
        ' Panel 2 retitles Form1.Chart1 from slots 0 and 1.
        Form1.Chart1.ChartAreas(0).AxisX.Title = sarr(0)
        Form1.Chart1.ChartAreas(0).AxisY.Title = sarr(1)

    End Sub
    ''' <summary>
    ''' Panel-3 counterpart of ApplySettings: it fills the controls suffixed 3.
    ''' </summary>
    Private Sub ApplySettings3(ByRef sarr() As String)

        Txt_XAxis3.Text = sarr(0)
        Txt_YAxis3.Text = sarr(1)
        CBx_LineColor3.Text = sarr(2)
        CBx_AxisStyle3.Text = sarr(3)
        CBx_AxisSize3.Text = sarr(4)
        CBx_AxisColor3.Text = sarr(5)
        CBx_YLabelOrient3.Text = sarr(6)
        CBx_AxisFont3.Text = sarr(7)
        CBx_XNumberFormat3.Text = sarr(8)
        CBx_YNumberFormat3.Text = sarr(9)
        CBx_AxisLineColor3.Text = sarr(10)
        CBx_AxisLineStyle3.Text = sarr(11)
        CBx_AxisEnds3.Text = sarr(12)
        Txt_AxisLineSize3.Text = sarr(14)
        Chk_XGridOn3.Checked = sarr(15)
        Chk_YGridOn3.Checked = sarr(16)
        CBx_XGridStyle3.Text = sarr(17)
        CBx_YGridStyle3.Text = sarr(18)
        CBx_XGridCOlor3.Text = sarr(19)
        CBx_YGridColor3.Text = sarr(20)
        Txt_XGridLineWidth3.Text = sarr(21)
        Txt_YGridLineWidth3.Text = sarr(22)
        Txt_XGridInterval3.Text = sarr(23)
        Txt_YGridInterval3.Text = sarr(24)
        CBx_Background3.Text = sarr(25)
        CBx_BackColor3.Text = sarr(26)
        CBx_LegendColor3.Text = sarr(27)
        Txt_XMajorTics3.Text = sarr(28)
        Txt_YMajorTics3.Text = sarr(29)
        Txt_XMinorTics3.Text = sarr(30)
        Txt_YMinorTics3.Text = sarr(31)
        Chk_XStartsAtZero3.Checked = sarr(32)
        Chk_YStartsAtZero3.Checked = sarr(33)
        Chk_ReverseX3.Checked = sarr(34)
        Chk_ReverseY3.Checked = sarr(35)
        ' Panel 3 retitles Form1.Chart3.
        Form1.Chart3.ChartAreas(0).AxisX.Title = sarr(0)
        Form1.Chart3.ChartAreas(0).AxisY.Title = sarr(1)
    End Sub
    ''' <summary>
    ''' Panel-4 counterpart of ApplySettings: it fills the controls suffixed 4.
    ''' </summary>
    Private Sub ApplySettings4(ByRef sarr() As String)

        Txt_XAxis4.Text = sarr(0)
        Txt_YAxis4.Text = sarr(1)
        CBx_LineColor4.Text = sarr(2)
        CBx_AxisStyle4.Text = sarr(3)
        CBx_AxisSize4.Text = sarr(4)
        CBx_AxisColor4.Text = sarr(5)
        CBx_YLabelOrient4.Text = sarr(6)
        CBx_AxisFont4.Text = sarr(7)
        CBx_XNumberFormat4.Text = sarr(8)
        CBx_YNumberFormat4.Text = sarr(9)
        CBx_AxisLineColor4.Text = sarr(10)
        CBx_AxisLineStyle4.Text = sarr(11)
        CBx_AxisEnds4.Text = sarr(12)
        Txt_AxisLineSize4.Text = sarr(14)
        Chk_XGridOn4.Checked = sarr(15)
        Chk_YGridOn4.Checked = sarr(16)
        CBx_XGridStyle4.Text = sarr(17)
        CBx_YGridStyle4.Text = sarr(18)
        CBx_XGridCOlor4.Text = sarr(19)
        CBx_YGridColor4.Text = sarr(20)
        Txt_XGridLineWidth4.Text = sarr(21)
        Txt_YGridLineWidth4.Text = sarr(22)
        Txt_XGridInterval4.Text = sarr(23)
        Txt_YGridInterval4.Text = sarr(24)
        CBx_Background4.Text = sarr(25)
        CBx_BackColor4.Text = sarr(26)
        CBx_LegendColor4.Text = sarr(27)
        Txt_XMajorTics4.Text = sarr(28)
        Txt_YMajorTics4.Text = sarr(29)
        Txt_XMinorTics4.Text = sarr(30)
        Txt_YMinorTics4.Text = sarr(31)
        Chk_XStartsAtZero4.Checked = sarr(32)
        Chk_YStartsAtZero4.Checked = sarr(33)
        Chk_ReverseX4.Checked = sarr(34)
        Chk_ReverseY4.Checked = sarr(35)
        ' Panel 4 retitles Form1.Chart4.
        Form1.Chart4.ChartAreas(0).AxisX.Title = sarr(0)
        Form1.Chart4.ChartAreas(0).AxisY.Title = sarr(1)
    End Sub

    ''' <summary>
    ''' Panel-5 counterpart of ApplySettings: it fills the controls suffixed 5.
    ''' </summary>
    Private Sub ApplySettings5(ByRef sarr() As String)

        Txt_XAxis5.Text = sarr(0)
        Txt_YAxis5.Text = sarr(1)
        CBx_LineColor5.Text = sarr(2)
        CBx_AxisStyle5.Text = sarr(3)
        CBx_AxisSize5.Text = sarr(4)
        CBx_AxisColor5.Text = sarr(5)
        CBx_YLabelOrient5.Text = sarr(6)
        CBx_AxisFont5.Text = sarr(7)
        CBx_XNumberFormat5.Text = sarr(8)
        CBx_YNumberFormat5.Text = sarr(9)
        CBx_AxisLineColor5.Text = sarr(10)
        CBx_AxisLineStyle5.Text = sarr(11)
        CBx_AxisEnds5.Text = sarr(12)
        Txt_AxisLineSize5.Text = sarr(14)
        Chk_XGridOn5.Checked = sarr(15)
        Chk_YGridOn5.Checked = sarr(16)
        CBx_XGridStyle5.Text = sarr(17)
        CBx_YGridStyle5.Text = sarr(18)
        CBx_XGridCOlor5.Text = sarr(19)
        CBx_YGridColor5.Text = sarr(20)
        Txt_XGridLineWidth5.Text = sarr(21)
        Txt_YGridLineWidth5.Text = sarr(22)
        Txt_XGridInterval5.Text = sarr(23)
        Txt_YGridInterval5.Text = sarr(24)
        CBx_Background5.Text = sarr(25)
        CBx_BackColor5.Text = sarr(26)
        CBx_LegendColor5.Text = sarr(27)
        Txt_XMajorTics5.Text = sarr(28)
        Txt_YMajorTics5.Text = sarr(29)
        Txt_XMinorTics5.Text = sarr(30)
        Txt_YMinorTics5.Text = sarr(31)
        Chk_XStartsAtZero5.Checked = sarr(32)
        Chk_YStartsAtZero5.Checked = sarr(33)
        Chk_ReverseX5.Checked = sarr(34)
        Chk_ReverseY5.Checked = sarr(35)
        ' Panel 5 retitles Form1.Chart5.
        Form1.Chart5.ChartAreas(0).AxisX.Title = sarr(0)
        Form1.Chart5.ChartAreas(0).AxisY.Title = sarr(1)
    End Sub
#End Region
#Region "Handles Chart1"
    ''' <summary>
    ''' Reads Mainform2.bmp from MainPath anew into both stats boxes, for the Default buttons. The
    ''' images replaced are released, and with them the file they hold open.
    ''' </summary>
    Private Sub ReloadBackImages()
        ' The current images are captured before replacement so they can be disposed only after
        ' both boxes hold new bitmaps. If the file cannot be opened, New Bitmap throws at the next
        ' line, and the boxes keep their old, undisposed images.
        Dim old() As Image = {Form1.Box1.BackgroundImage, Form1.Box_SubStats.BackgroundImage}
        Form1.Box1.BackgroundImage = New System.Drawing.Bitmap(Form1.MainPath + "/Mainform2.bmp")
        ' A second, separate Bitmap is created so that disposing one box's image can never
        ' invalidate the other's.
        Form1.Box_SubStats.BackgroundImage = New System.Drawing.Bitmap(Form1.MainPath + "/Mainform2.bmp")
        For Each im As Image In old
            If im IsNot Nothing Then im.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Restores panel 1 from the DeSet0 preset and reloads the background images.
    ''' </summary>
    Private Sub Btn_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default.Click

        ApplySettings(Form1.DeSet0)
        ReloadBackImages()
        ' The minor-tic check boxes are not among the array slots, so no preset sets them. Default
        ' clears them explicitly; only the minor-tic text boxes are stored in slots 30 and 31.
        Chk_XMinorTics.Checked = False

        Chk_YMinortics.Checked = False

    End Sub

    ''' <summary>
    ''' Preset buttons are dual-purpose. With storing off, the button loads its preset into the
    ''' panel. In store mode, it overwrites that preset with a snapshot of the panel, then leaves
    ''' store mode.
    ''' </summary>
    Private Sub Btn1_Settings1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1_Settings1.Click
        If storing = False Then

            ApplySettings(Form1.DeSet1)
        Else
            ' A fresh array replaces the old DeSet1 reference, so any panel later loading preset 1
            ' gets this snapshot.
            Form1.DeSet1 = CreateSettingsArray("0")
            ' PerformClick runs Btn_Store_Click, which flips storing back to False and resets the
            ' button colours. Each store therefore captures exactly one preset.
            Me.Btn_Store.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Same load-or-store logic as preset 1, for slot DeSet2.
    ''' </summary>
    Private Sub Btn1_Settings2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1_Settings2.Click
        If storing = False Then
            ApplySettings(Form1.DeSet2)
        Else
            Form1.DeSet2 = CreateSettingsArray("0")
            Me.Btn_Store.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Same load-or-store logic, for slot DeSet3.
    ''' </summary>
    Private Sub Btn1_Settings3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1_Settings3.Click
        If storing = False Then
            ApplySettings(Form1.DeSet3)
        Else
            Form1.DeSet3 = CreateSettingsArray("0")
            Me.Btn_Store.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Same load-or-store logic, for slot DeSet4.
    ''' </summary>
    Private Sub Btn1_Settings4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1_Settings4.Click
        If storing = False Then
            ApplySettings(Form1.DeSet4)
        Else
            Form1.DeSet4 = CreateSettingsArray("0")
            Me.Btn_Store.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' Toggles store mode for panel 1. Black on antique white marks storing = True, and white on
    ''' black marks normal load mode. The preset buttons read the flag on their next click.
    ''' </summary>
    Private Sub Btn_Store_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Store.Click
        If storing = False Then
            Me.Btn_Store.BackColor = Color.Black
            Me.Btn_Store.ForeColor = Color.AntiqueWhite
            ' storing is one flag for the whole form, so store mode entered here is also seen by
            ' the preset buttons of the other panels.
            storing = True
        Else
            Me.Btn_Store.BackColor = Color.White
            Me.Btn_Store.ForeColor = Color.Black
            storing = False
        End If
    End Sub
#End Region
#Region "Handles Chart2"
    ''' <summary>
    ''' Default for panel 2: loads DeSet0 into the controls suffixed 2, which retitles Chart1,
    ''' reloads both background images and clears that panel's minor-tic check boxes.
    ''' </summary>
    Private Sub Btn_default2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_default2.Click

        ApplySettings1(Form1.DeSet0)
        ReloadBackImages()
        Chk_XMinorTics2.Checked = False
        Chk_YMinorTics2.Checked = False

    End Sub

    ''' <summary>
    ''' Store toggle for panel 2. It flips the same shared storing flag as Btn_Store but recolours
    ''' only its own button.
    ''' </summary>
    Private Sub Btn_Store2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Store2.Click
        If storing = False Then
            Me.Btn_Store2.BackColor = Color.Black
            Me.Btn_Store2.ForeColor = Color.AntiqueWhite
            storing = True
        Else
            Me.Btn_Store2.BackColor = Color.White
            Me.Btn_Store2.ForeColor = Color.Black
            storing = False
        End If
    End Sub

    ''' <summary>
    ''' Panel-2 preset 4: loads DeSet4 when not storing, otherwise overwrites DeSet4 from panel 2. A
    ''' preset saved here can then be loaded by any panel's preset-4 button.
    ''' </summary>
    Private Sub Btn_Settings4_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings4_2.Click
        If storing = False Then
            ApplySettings1(Form1.DeSet4)
        Else
            Form1.DeSet4 = CreateSettingsArray2("0")
            ' Clicking Btn_Store2 turns storing off again, since storing was True to reach this
            ' branch.
            Me.Btn_Store2.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-2 preset 3, with the same load-or-store logic on DeSet3.
    ''' </summary>
    Private Sub Btn_Settings3_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings3_2.Click
        If storing = False Then
            ApplySettings1(Form1.DeSet3)

        Else
            Form1.DeSet3 = CreateSettingsArray2("0")
            Me.Btn_Store2.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-2 preset 2, with the same load-or-store logic on DeSet2.
    ''' </summary>
    Private Sub Btn_Settings2_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings2_2.Click
        If storing = False Then
            ApplySettings1(Form1.DeSet2)

        Else
            Form1.DeSet2 = CreateSettingsArray2("0")
            Me.Btn_Store2.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-2 preset 1, with the same load-or-store logic on DeSet1.
    ''' </summary>
    Private Sub Btn_Settings1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings1_2.Click
        If storing = False Then
            ApplySettings1(Form1.DeSet1)
        Else
            Form1.DeSet1 = CreateSettingsArray2("0")
            Me.Btn_Store2.PerformClick()
        End If

    End Sub
#End Region
#Region "Handles Chart3"
    ''' <summary>
    ''' Default for panel 3: loads DeSet0 into the controls suffixed 3, which retitles Chart3. It
    ''' then reloads both background images and clears the panel's minor-tic check boxes, which the
    ''' presets do not cover.
    ''' </summary>
    Private Sub Btn_Default3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Default3.Click

        ApplySettings3(Form1.DeSet0)
        ReloadBackImages()
        Chk_XMinorTics3.Checked = False
        Chk_YMinroTics3.Checked = False

    End Sub

    ''' <summary>
    ''' Panel-3 preset 4: loads or overwrites DeSet4 depending on the shared storing flag.
    ''' </summary>
    Private Sub Btn_Settings4_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings4_3.Click
        If storing = False Then
            ApplySettings3(Form1.DeSet4)
        Else
            Form1.DeSet4 = CreateSettingsArray3("0")
            ' Raises Btn_Store3's Click after the snapshot is saved, mirroring how panels 1 and 2
            ' leave store mode.
            Me.Btn_Store3.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-3 preset 3: loads or overwrites DeSet3 depending on storing.
    ''' </summary>
    Private Sub Btn_Settings3_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings3_3.Click
        If storing = False Then
            ApplySettings3(Form1.DeSet3)

        Else
            Form1.DeSet3 = CreateSettingsArray3("0")
            Me.Btn_Store3.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-3 preset 2: loads or overwrites DeSet2 depending on storing.
    ''' </summary>
    Private Sub Btn_Settings2_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings2_3.Click
        If storing = False Then
            ApplySettings3(Form1.DeSet2)
        Else
            Form1.DeSet2 = CreateSettingsArray3("0")
            Me.Btn_Store3.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Panel-3 preset 1: loads or overwrites DeSet1 depending on storing.
    ''' </summary>
    Private Sub Btn_Settings1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Settings1_3.Click
        If storing = False Then
            ApplySettings3(Form1.DeSet1)

        Else
            Form1.DeSet1 = CreateSettingsArray3("0")
            Me.Btn_Store3.PerformClick()
        End If

    End Sub
#End Region
End Class
