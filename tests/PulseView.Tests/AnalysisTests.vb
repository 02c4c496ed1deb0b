Imports System.Globalization
Imports System.Linq

''' <summary>
''' Each test gets its main form from Ui.Main, usually through Ready, and works on its controls only
''' inside Ui.Run, Ui.MessagesOf or Ui.Click. Where the messages gathered by Ui.MessagesOf are
''' checked, they must be empty or hold exactly the expected texts.
''' </summary>
Public Class AnalysisTests
    ' A peak at x 100 to 111: half height 4 is crossed at 104 and 108, so its FWHM is 4.
    Friend Shared ReadOnly Tri() As String = {"100,0", "101,0", "102,0", "103,2", "104,4", "105,6", "106,8", "107,6", "108,4", "109,2", "110,0", "111,0"}

    ''' <summary>
    ''' The main form with the Axis tab shown and the boxes and ticks of a plain single-file open.
    ''' </summary>
    Friend Shared Function Ready() As Form1
        ' The boxes describe comma-separated files whose data starts after two lines, with X in
        ' column 0 and Y in column 1. That is the layout Open writes, so every test built on Ready
        ' can open its rows without answering any dialog.
        Dim f = Ui.Main()
        Ui.Run(Sub()
                   ' The tab shown matters for an open. With the Ops tab (TabPage2) shown, a file
                   ' is drawn full scale even after Set Scale, as the end of
                   ' AxisLabelsEnterInALimitBoxRetainAxisAndFullScale shows.
                   f.TabControl1.SelectedTab = f.TabPage1
                   ' With Retain Axis, interpolation and multiple-file updates off, an open draws
                   ' the file as read, at full scale, and re-runs no equation.
                   f.VBar_Scroll.Enabled = False
                   f.Chk_RetainAxis.Checked = False
                   f.Chk_interp.Checked = False
                   f.Chk_UpdateMFiles.Checked = False
                   f.Txt_Delm.Text = "," : f.Txt_Lines2Data.Text = "2" : f.Txt_Xcolumn.Text = "0" : f.Txt_YColumn.Text = "1"
               End Sub)
        Return f
    End Function

    ''' <summary>Opens rows "x,y" after two header lines as a data file, Show Header unticked.</summary>
    Friend Shared Sub Open(ByVal f As Form1, ByVal rows() As String, Optional ByVal name As String = Nothing)
        ' Without a name the rows go to a fresh temp file. A given name lets a test put several
        ' files matching one wildcard into one folder.
        Dim p = If(name, IO.Path.GetTempFileName())
        ' Two header lines come first, matching the 2 that Ready puts in Lines To Data, and the
        ' last row also ends with a line feed.
        IO.File.WriteAllText(p, "wave" & vbLf & "x,y" & vbLf & String.Join(vbLf, rows) & vbLf)
        ' The open must raise no message at all.
        Assert.Empty(Ui.MessagesOf(Sub()
                                       ' Show Header is unticked only for this call, so OpenFile
                                       ' does not stop at the header dialog. It is ticked again
                                       ' after the call.
                                       f.Chk_SHowHeader.Checked = False
                                       Ui.CallPrivate(f, "OpenFile", p, False)
                                       f.Chk_SHowHeader.Checked = True
                                   End Sub))
    End Sub

    ''' <summary>
    ''' The chart with the lowest child index in Chart2's parent is drawn on top, so the first one
    ''' after ordering by index is the chart in front. GetChildIndex throws for a chart that is not
    ''' a child of that parent.
    ''' </summary>
    Private Shared Function Front(ByVal f As Form1) As Control
        Dim charts = {f.Chart1, f.Chart2, f.Chart3, f.Chart4, f.Chart5}
        Return charts.OrderBy(Function(c) f.Chart2.Parent.Controls.GetChildIndex(c)).First()
    End Function

    ''' <summary>
    ''' Gives n rows "x,y" with x = i * dx for i from 0 to n - 1, written in the invariant culture
    ''' so that the decimal separator is a point. Rows(5, x + 1) gives "0,1" up to "4,5".
    ''' </summary>
    Private Shared Function Rows(ByVal n As Integer, ByVal y As Func(Of Double, Double), Optional ByVal dx As Double = 1) As String()
        Return Enumerable.Range(0, n).Select(Function(i) String.Format(CultureInfo.InvariantCulture, "{0},{1}", i * dx, y(i * dx))).ToArray()
    End Function

    <Fact>
    Public Sub QuickStatsAndSetScaleNarrowerThanTheDataFillsSubStats()
        Dim f = Ready()
        ' Clicking FFT first means the open starts from the FFT view rather than the main chart.
        Ui.Click("Btn_FFT_Click") ' the file is opened from another view
        Open(f, Tri)
        Ui.Run(Sub()
                   Assert.Equal({"NP: 12", " Max: (106, 8)", " FWHM: 4"}, {f.Txt_NP.Text, f.Txt_Max.Text, f.Txt_FWHM.Text})
                   ' The main chart's X axis counts points, 1 to 12, not the file's x values 100
                   ' to 111.
                   Assert.Equal({1.0, 12.0}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum})
                   f.Txt_LowX.Text = "102.5" : f.Txt_UpX.Text = "109.5"
                   f.Btn_SetScale.PerformClick()
                   ' 102.5 lies halfway between x 102 (point 3) and x 103 (point 4), so the axis
                   ' minimum in point numbers is 3.5.
                   Assert.Equal(3.5, f.Chart2.ChartAreas(0).AxisX.Minimum)
                   ' The range keeps x 103 to 109, which is seven samples: max 8 at 106, min 2 at
                   ' 103 and 109, and both half-height crossings, 104 and 108, lie inside.
                   ' Sub-stat texts carry no leading space, unlike the quick-stat texts.
                   Assert.Equal({"NP: 7", "Max: 8", "Min: 2", "FWHM: 4"}, {f.Txt_NPSS.Text, f.Txt_MaxSS.Text, f.Txt_MinSS.Text, f.Txt_FWHMSS.Text})
                   f.Txt_LowX.Text = "104.5" ' no sample under half left of the peak in the range: no width
                   f.Btn_SetScale.PerformClick()
                   ' A missing crossing inside the Set Scale range reads as width 0. The
                   ' quick-stats box shows NA for the same case, as the ramp below checks.
                   Assert.Equal("FWHM: 0", f.Txt_FWHMSS.Text)
               End Sub)
        Open(f, Rows(5, Function(x) x + 1)) ' a ramp: no sample under half right of its peak
        Ui.Run(Sub()
                   ' The ramp 1 to 5 peaks at its last sample (5 at x 4). Half of that is 2.5, and
                   ' no sample lies to the right of the peak, so the full-file width is NA.
                   Assert.Equal(" FWHM: NA", f.Txt_FWHM.Text)
                   ' 0.5 to 100 takes x 1 to 4 of the ramp; the peak is still the last sample, so
                   ' the sub-stat width is 0.
                   f.Txt_LowX.Text = "0.5" : f.Txt_UpX.Text = "100"
                   f.Btn_SetScale.PerformClick()
                   Assert.Equal("FWHM: 0", f.Txt_FWHMSS.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HistogramCountsBinsShowsThemAndKeepsItsUpperYOnSetScale()
        Dim f = Ready()
        Open(f, Tri)
        Assert.Empty(Ui.MessagesOf(Sub()
                                       ' Tri's y values are 0 five times, 2 twice, 4 twice, 6
                                       ' twice and 8 once, 12 samples in all.
                                       f.Txt_Bins.Text = "4"
                                       Ui.CallPrivate(f, "Btn_Histogram_Click", Nothing, EventArgs.Empty)
                                       Dim h As Single(,) = Ui.GetField(f, "arrH")
                                       ' Four bins of width 2 over 0 to 8 give 5 zeros, 2 twos, 2
                                       ' fours, then the 6s together with the 8. That shows the
                                       ' top value 8 falls into the last bin. Counts are read from
                                       ' row 1 of arrH.
                                       Assert.Equal({5.0F, 2, 2, 3}, {h(1, 0), h(1, 1), h(1, 2), h(1, 3)})
                                       Assert.Same(f.Chart1, Front(f))
                                       ' More than 500 SeaGreen pixels shows that the histogram is
                                       ' drawn, without tying the test to its exact shape.
                                       Assert.True(Ui.PixelsOf(f.Chart1, Color.SeaGreen) > 500)
                                       ' The Upper Y box takes the largest count, 5.
                                       Assert.Equal("5", f.Txt_UpY.Text)
                                       f.Txt_LowX.Text = "2"
                                       ' Set Scale on the histogram must keep the Y maximum at the
                                       ' largest count. It writes the histogram's sub-stats to the
                                       ' status bar rather than to the sub-stat boxes.
                                       f.Btn_SetScale.PerformClick()
                                       Assert.Equal(5.0, f.Chart1.ChartAreas(0).AxisY.Maximum)
                                       Assert.StartsWith("Hist Substats NP: 1 Max: 2", f.TS_BPanel.Text.Trim())
                                       ' The 1024-bins item rebuilds arrH with 1024 as the upper
                                       ' bound of its second dimension.
                                       f.Hist1024.PerformClick()
                                       Assert.Equal(1024, UBound(Ui.GetField(f, "arrH"), 2))
                                       f.Txt_Bins.Text = "3" ' edges 0, 2.67, 5.33: the 2s fall in bin 0, the 6s in bin 2
                                       ' A number in the Bins box is used again after the 1024
                                       ' item.
                                       Ui.CallPrivate(f, "Btn_Histogram_Click", Nothing, EventArgs.Empty)
                                       h = Ui.GetField(f, "arrH")
                                       ' Five 0s and two 2s make 7 in bin 0; the two 4s lie
                                       ' between 2.67 and 5.33 and make 2; the two 6s and the 8
                                       ' make 3.
                                       Assert.Equal({7.0F, 2, 3}, {h(1, 0), h(1, 1), h(1, 2)})
                                   End Sub))
    End Sub

    <Fact>
    Public Sub FFTShowsTheMagnitudeSpectrumWithItsPeakAtTheSineFrequency()
        Dim f = Ready()
        ' 300 samples of a 125 Hz unit sine, 1 ms apart, that is 1000 samples per second.
        Open(f, Rows(300, Function(t) Math.Sin(2 * Math.PI * 125 * t), 0.001))
        Assert.Empty(Ui.MessagesOf(Sub()
                                       Ui.CallPrivate(f, "Btn_FFT_Click", Nothing, EventArgs.Empty)
                                       ' 125 Hz is exactly 32 steps of 1000/256 Hz, so a 256-point
                                       ' transform of a unit sine puts its whole magnitude, 256/2
                                       ' = 128, into one bin. That agrees with the expected text.
                                       Assert.Equal(" Max: (125, 128)", f.Txt_Max.Text)
                                       Assert.Same(f.Chart3, Front(f))
                                       ' After an FFT the FFT toolbar button is enabled.
                                       Assert.True(f.TB_FFT.Enabled)
                                   End Sub))
    End Sub

    <Fact>
    Public Sub CalculateFillsTheWaveMathChartAndRefusesAnInvalidEquation()
        Dim f = Ready()
        Dim m = Ui.MessagesOf(Sub()
                                  Ui.CallPrivate(f, "LoadInitWaves")
                                  f.Txt_Equation.Text = "w1 + 10"
                                  Ui.CallPrivate(f, "Btn_Equation_Click", Nothing, EventArgs.Empty)
                                  ' arr holds the main wave w1 and arr5 the Wave Math result; row
                                  ' 1 is y.
                                  Dim w1 As Single(,) = Ui.GetField(f, "arr"), r As Single(,) = Ui.GetField(f, "arr5")
                                  ' LoadInitWaves must give w1 at least 1024 points, and each
                                  ' result point must be w1's value plus 10.
                                  For i = 0 To 1023
                                      Assert.Equal(w1(1, i) + 10, r(1, i), 0.0001)
                                  Next
                                  Assert.Same(f.Chart5, Front(f))
                                  Assert.True(Ui.PixelsOf(f.Chart5, Color.SaddleBrown) > 500)
                                  f.Chk_SHowHeader.Checked = False
                                  ' The 4-row Csv is opened as the main file, so the main wave's
                                  ' length differs from the result's 1024.
                                  Ui.CallPrivate(f, "OpenFile", DataDialogs.NewFile("t.csv", DataDialogs.Csv), False)
                                  f.TB_Chart5.PerformClick() ' Full Scale on it counts its own points, not the main wave's
                                  Ui.CallPrivate(f, "Btn_FullScale_Click", Nothing, EventArgs.Empty)
                                  ' The maximum is 1024 from the result's own length, not 4 from
                                  ' the opened file.
                                  Assert.Equal(1024.0, f.Chart5.ChartAreas(0).AxisX.Maximum, 3)
                                  ' "+*" does not parse, so the equation is refused.
                                  f.Txt_Equation.Text = "w1 +* 2"
                                  Ui.CallPrivate(f, "Btn_Equation_Click", Nothing, EventArgs.Empty)
                              End Sub)
        ' Assert.Single also fails if any of the valid steps raised a message.
        Assert.EndsWith("+* 2 could not be evaluated.", Assert.Single(m))
    End Sub

    <Fact>
    Public Sub TestEquationAndEquationMemories()
        Dim f = Ready()
        Ui.Run(Sub() f.Txt_Equation.Text = "w1+w2")
        ' Ui.Click returns the messages the handler raised. The last one holds the answer, which
        ' the test expects to be 110 for the waves the form starts with.
        Assert.Equal("Answer is: 110", Ui.Click("Btn_Test_Click").Last())
        Ui.Run(Sub() f.Txt_Equation.Text = "w1 +* 2")
        Assert.Equal("This was not a valid math formula for PulseView.", Ui.Click("Btn_Test_Click").Last())
        ' Btn_Mp is clicked an extra time only when DeMp is set. The following click then starts
        ' from DeMp unset, and after it the M1 clicks are expected to store the equation box and,
        ' once it is emptied, put the stored text back.
        If Ui.GetField(f, "DeMp") Then Ui.Click("Btn_Mp_Click")
        Ui.Click("Btn_Mp_Click")
        Ui.Click("Btn_M1_Click")
        Ui.Run(Sub() f.Txt_Equation.Text = "")
        Ui.Click("Btn_M1_Click")
        Ui.Run(Sub() Assert.Equal("w1 +* 2", f.Txt_Equation.Text))
    End Sub

    <Fact>
    Public Sub ToolbarAndControlsMenuSwitchViews()
        Dim f = Ready()
        ' The messages gathered here are not checked; only the views are.
        Ui.MessagesOf(Sub()
                          Ui.CallPrivate(f, "LoadInitWaves")
                          f.Txt_Bins.Text = "256"
                          f.Txt_Equation.Text = "w1 + 10"
                          Ui.CallPrivate(f, "Btn_Histogram_Click", Nothing, EventArgs.Empty)
                          Ui.CallPrivate(f, "Btn_FFT_Click", Nothing, EventArgs.Empty)
                          Ui.CallPrivate(f, "Btn_Equation_Click", Nothing, EventArgs.Empty)
                          ' Each tuple gives a toolbar button, its menu item, the chart expected
                          ' in front, the form's current value and the NP text. Hist shows 256
                          ' from the Bins box, FFT shows 256, and main and Wave Math show 1024.
                          For Each v In {(f.TB_Main, f.Mnu_MainChart, f.Chart2, 2, "NP: 1024"), (f.TB_Hist, f.Mnu_Hist, f.Chart1, 1, "NP: 256"),
                                         (f.TB_FFT, f.Mnu_FFT, f.Chart3, 3, "NP: 256"), (f.TB_Chart5, f.Mnu_Results, f.Chart5, 5, "NP: 1024")}
                              For Each item As ToolStripItem In {v.Item1, v.Item2}
                                  ' Going back to Main and clearing NP before each click means
                                  ' only the click under test can bring its chart forward and
                                  ' rewrite NP.
                                  f.TB_Main.PerformClick()
                                  f.Txt_NP.Text = ""
                                  item.PerformClick()
                                  Assert.Equal((v.Item3.Name, v.Item4, v.Item5), (Front(f).Name, CInt(Ui.GetField(f, "current")), f.Txt_NP.Text))
                              Next
                          Next
                      End Sub)
    End Sub

    <Fact>
    Public Sub AxisLabelsEnterInALimitBoxRetainAxisAndFullScale()
        Dim f = Ready()
        Open(f, Tri)
        Ui.Run(Sub()
                   ' Typing a label sets the chart's X title at once, with no button.
                   f.Txt_XLab.Text = "Seconds"
                   Assert.Equal("Seconds", f.Chart2.ChartAreas(0).AxisX.Title)
                   f.Txt_LowX.Text = "102.5" : f.Txt_UpX.Text = "109.5"
                   ' Control.OnKeyPress is invoked with a carriage return, as a pressed Enter
                   ' would raise KeyPress. Enter in the upper X box must apply the limits as Set
                   ' Scale does.
                   GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.Txt_UpX, {New KeyPressEventArgs(ControlChars.Cr)})
                   Assert.Equal(3.5, f.Chart2.ChartAreas(0).AxisX.Minimum)
                   f.Chk_RetainAxis.Checked = True
               End Sub)
        ' Each row gets a 0 appended to its y text, so "106,8" becomes "106,80": y times 10 and x
        ' unchanged.
        Open(f, Tri.Select(Function(r) r & "0").ToArray())
        Ui.Run(Sub()
                   ' Retain Axis keeps 3.5 to 10.5 for the new file, which has the same 12 points.
                   Assert.Equal({3.5, 10.5}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum})
                   ' Sub-stats come from the new file within the kept range: seven points, max 80.
                   Assert.Equal({"NP: 7", "Max: 80"}, {f.Txt_NPSS.Text, f.Txt_MaxSS.Text})
                   f.Chk_RetainAxis.Checked = False
                   f.Btn_FullScale.PerformClick()
                   ' Full Scale goes back to points 1 to 12.
                   Assert.Equal({1.0, 12.0}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum})
                   ' An Upper Y of 1 is set too, so the final open can show that it was not kept.
                   f.Txt_LowX.Text = "102.5" : f.Txt_UpX.Text = "109.5" : f.Txt_UpY.Text = "1"
                   f.Btn_SetScale.PerformClick()
                   f.TabControl1.SelectedTab = f.TabPage2
               End Sub)
        Open(f, Tri.Select(Function(r) r & "0").ToArray()) ' drawn full scale with the Ops tab shown
        ' A Y maximum of 80 shows that the Upper Y of 1 was dropped along with the X limits.
        Ui.Run(Sub() Assert.Equal({1.0, 12.0, 80.0}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum, f.Chart2.ChartAreas(0).AxisY.Maximum}))
    End Sub

    <Fact>
    Public Sub ReSetScaleRescalesEachOfMultipleFiles()
        Dim f = Ready()
        ' A fresh folder means w*.csv matches only the two files written here.
        Dim d = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        ' The first file has y = x and the second y = 2x, with x from 0 to 9.
        Open(f, Rows(10, Function(x) x), IO.Path.Combine(d, "w1.csv"))
        Open(f, Rows(10, Function(x) 2 * x), IO.Path.Combine(d, "w2.csv"))
        Assert.Empty(Ui.MessagesOf(Sub()
                                       f.Chk_SHowHeader.Checked = False
                                       f.Txt_OpenFile.Text = IO.Path.Combine(d, "w*.csv")
                                       Ui.CallPrivate(f, "Btn_MultFile_Click", Nothing, EventArgs.Empty)
                                       f.VBar_Scroll.Value = 1
                                       f.Txt_LowX.Text = "2" : f.Txt_UpX.Text = "5"
                                       f.Btn_SetScale.PerformClick()
                                       f.VBar_Scroll.Value = 0
                                       ' With Reset Scale unticked, going back to file 0 keeps x 2
                                       ' to 5 on that file's 10 points, that is points 3 to 6.
                                       Assert.Equal({3.0, 6.0}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum})
                                       f.Chk_ResetScale.Checked = True
                                       f.VBar_Scroll.Value = 1
                                       ' With Reset Scale ticked, the file switched to is drawn
                                       ' full scale, points 1 to 10.
                                       Assert.Equal({1.0, 10.0}, {f.Chart2.ChartAreas(0).AxisX.Minimum, f.Chart2.ChartAreas(0).AxisX.Maximum})
                                       f.Chk_ResetScale.Checked = False
                                       f.Txt_Equation.Text = "10*w1+100" : f.Chk_UpdateMFiles.Checked = True
                                       f.VBar_Scroll.Value = 0 ' Update re-runs the equation with the Axis tab shown
                                       Dim w As Single(,) = Ui.GetField(f, "arr"), r As Single(,) = Ui.GetField(f, "arr5")
                                       ' The result must be 10 * y + 100 at each of the 10 points
                                       ' of the file shown.
                                       Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) 10 * w(1, i) + 100), Enumerable.Range(0, 10).Select(Function(i) r(1, i)))
                                       Assert.Same(f.Chart5, Front(f))
                                       f.Txt_LowY.Text = "120" : f.Txt_UpY.Text = "150"
                                       f.Btn_SetScale.PerformClick()
                                       f.Chk_ResetScale.Checked = True
                                       f.TabControl1.SelectedTab = f.TabPage2
                                       f.VBar_Scroll.Value = 1 ' the Wave Math chart of the new result is drawn full scale
                                       ' 100 to 280 is 10 * 0 + 100 to 10 * 18 + 100, the y range
                                       ' of the 2x file. So the file at index 1 is w2, and the Y
                                       ' limits of 120 to 150 were not kept.
                                       Assert.Equal({100.0, 280.0}, {f.Chart5.ChartAreas(0).AxisY.Minimum, f.Chart5.ChartAreas(0).AxisY.Maximum})
                                       f.Chk_ResetScale.Checked = False
                                       f.Chk_UpdateMFiles.Checked = False
                                       f.VBar_Scroll.Enabled = False
                                       f.Chk_SHowHeader.Checked = True
                                   End Sub))
    End Sub

    <Fact>
    Public Sub LogYIsRefusedOnlyForZeroOrNegativeValuesAndLogXToggles()
        Dim f = Ready()
        Open(f, Tri)
        ' Setting the text to Log Y first makes the next click mean "switch log on", whatever
        ' state the form is in.
        Ui.Run(Sub() f.Btn_LogY.Text = "Log Y")
        ' Tri holds zeros, so log Y is refused with the message and nothing else.
        Assert.Equal({"Log Scale cannot be used when values are zero or negative."}, Ui.Click("Btn_LogY_Click"))
        ' The ramp 1 to 5 has only positive values, so log Y is accepted without a message.
        Open(f, Rows(5, Function(x) x + 1))
        Assert.Empty(Ui.Click("Btn_LogY_Click"))
        Ui.Run(Sub() Assert.True(f.Chart2.ChartAreas(0).AxisY.IsLogarithmic))
        Ui.Click("Btn_LogY_Click")
        Ui.Run(Sub()
                   ' A second click switches log Y off and gives the button back its Log Y text.
                   Assert.Equal("Log Y", f.Btn_LogY.Text)
                   f.Btn_LogX.Text = "Log X"
               End Sub)
        Ui.Click("Btn_LogX_Click")
        Ui.Run(Sub() Assert.True(f.Chart2.ChartAreas(0).AxisX.IsLogarithmic))
        Ui.Click("Btn_LogX_Click")
        Ui.Run(Sub() Assert.False(f.Chart2.ChartAreas(0).AxisX.IsLogarithmic Or f.Chart2.ChartAreas(0).AxisY.IsLogarithmic))
    End Sub

    <Fact>
    Public Sub InterpToNPointsLinearAndCubicShowsAllPoints()
        Dim f = Ready()
        ' 21 samples of x squared for x 0 to 20. Interpolating to 41 points halves the step to
        ' 0.5.
        Dim square = Rows(21, Function(x) x * x)
        For Each item In {f.LinearToolStripMenuItem, f.CubicToolStripMenuItem}
            Ui.Run(Sub()
                       f.Chk_interp.Checked = True
                       f.Txt_interp.Text = "41"
                       item.Checked = False
                       item.PerformClick()
                   End Sub)
            Open(f, square)
            Ui.Run(Sub()
                       Dim ia As Single(,) = Ui.GetField(f, "iarr")
                       ' ia(0, 3) is the fourth x at step 0.5, which is 1.5. ia(1, 4) is y at x 2,
                       ' an original sample, 4.
                       Assert.Equal({1.5F, 4}, {ia(0, 3), ia(1, 4)})
                       ' At x 1.5, linear interpolation between 1 and 4 gives 2.5; the cubic
                       ' method is expected to give 2.
                       Assert.Equal(If(item Is f.LinearToolStripMenuItem, 2.5F, 2.0F), ia(1, 3))
                       ' The X axis counts the 41 interpolated points.
                       Assert.Equal(41.0, f.Chart2.ChartAreas(0).AxisX.Maximum)
                   End Sub)
        Next
        Ui.Run(Sub() f.Txt_interp.Text = "")
        ' An empty point count with interpolation ticked makes Re-Plot report the PlotData error.
        Assert.Contains("Error in PlotData.  May be the result of an out-of-bounds parameter.", Ui.Click("Btn_RePlot_Click"))
        Ui.Run(Sub() f.Chk_interp.Checked = False)
    End Sub
End Class
