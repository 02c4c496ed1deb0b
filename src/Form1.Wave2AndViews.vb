' Loads a second waveform, replots both waves, shows the values of a clicked data point, edits
' axis titles and scales, and starts the histogram and FFT work across five charts. A shared
' integer, current, records which chart is in front: TB_Hist sets 1 for Chart1, TB_Main 2 for
' Chart2, TB_FFT 3 for Chart3, TB_Chart4 4 and TB_Chart5 5. The title, label and full-scale
' handlers branch on that value. A Wave 2 load fills starr4 with strings, then ReadData4 and
' PlotChart4 draw arr4 on Chart4. RePlot repeats those two steps whenever starr4 exists.
Option Explicit On

Imports System.DateTime
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Imports Microsoft.DirectX.DirectSound
Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The steps run in order: pick a file, optionally preview its header, read the lines-to-data
	''' count, normalise the delimiter, load the strings, then parse and plot. Every early exit
	''' jumps to a label that restores the default cursor.
	''' </summary>
	Private Sub Btn_LoadWave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LoadWave2.Click
		Dim fn As String = "" ' File name
		Dim delm As String = Me.Txt_Delm.Text
		Dim linesI As Integer = 0
		Dim loadFailed As Boolean = False
		TS_APanel.Text = "Opening file for Wave 2 Chart."

		Dim dataFile As New System.Windows.Forms.OpenFileDialog
		dataFile.Filter = "All Files (*.*)|*.*|Comma Separated File (.csv)|*.csv|Text File (.txt)|*.txt"
		dataFile.Title = "Load the Waveform"
		' Cancelling jumps to blank3, which only resets the cursor, so the previously loaded wave
		' stays untouched.
		If dataFile.ShowDialog = Windows.Forms.DialogResult.Cancel Then
			dataFile.RestoreDirectory = True
			GoTo blank3
		Else
			If dataFile.CheckFileExists = False Then
				GoTo fail
			End If
			fn = dataFile.FileName
			' Because of AndAlso, SHowHeader is called only when the header checkbox is ticked,
			' and a False result abandons the load without a message.
			If Me.Chk_SHowHeader.Checked = True AndAlso SHowHeader(fn) = False Then GoTo blank3
		End If

		' The count is validated before any file is read; text such as "abc" goes to the tolines
		' message, while "3" gives linesI = 3, which is passed on to LoadArray.
		If IsNumeric(Txt_Lines2Data.Text) Then
			linesI = CInt(Txt_Lines2Data.Text)
		Else
			GoTo tolines
		End If

		Cursor.Current = Cursors.WaitCursor

		delm = Txt_Delm.Text ' this is to catch the case of a user that changes the Txt without hitting return
		' Word names typed in the delimiter box become characters: "Tab" becomes a tab and "space"
		' or "SPC" becomes one space. Any other text, such as ",", is used literally.
		If delm.ToLower = "tab" Then delm = ControlChars.Tab
		If delm.ToLower = "space" Or delm.ToLower = "spc" Then delm = " "

		' starr4 takes the returned value before loadFailed is examined.
		Me.starr4 = PlotIO.File.LoadArray(fn, delm, 0, linesI, loadFailed)

		' When LoadArray reports loadFailed, the handler stops before parsing, so arr4, Chart4 and
		' Txt_Wave2 keep the previous wave.
		If loadFailed = True Then
			Cursor.Current = Cursors.Default
			Exit Sub
		Else
			' Success Here
			Me.Txt_Wave2.Text = FileNames.TakeOff.PathName(fn)
			TS_BPanel.Text = fn & " loaded into a string array for Wave 2."
		End If

		' Chart4's tab button is enabled only after a successful parse and plot, so Chart4 cannot
		' be brought forward before a second wave exists; the reset-scale checkbox and vertical
		' scroll bar are disabled after each Wave 2 load.
		Me.ReadData4(False)
		Me.PlotChart4(arr4, "This Graph", "time", "volts")
		TB_Chart4.Enabled = True
		Add2Recent(fn, 10)
		Chk_ResetScale.Enabled = False
		VBar_Scroll.Enabled = False
		Cursor.Current = Cursors.Default
		Exit Sub
' Reached only through the GoTo after the file dialog returns.
fail:
		Cursor.Current = Cursors.Default
		MsgBox("The requested file could not be found.  Check file name.", MsgBoxStyle.Exclamation, "Operator Error")
		Exit Sub
tolines:
		Cursor.Current = Cursors.Default
		MsgBox("The Lines to Data has not been read as a number", MsgBoxStyle.Exclamation, "Operator Error")
		Exit Sub
blank3:
		Cursor.Current = Cursors.Default
		Exit Sub

	End Sub

	''' <summary>
	''' Rebuilds the main wave from its strings, replots it and refreshes the stats, passing the
	''' widest Single bounds to Getstats, then does the same for the second wave.
	''' </summary>
	Private Sub Btn_RePlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RePlot.Click
		Cursor.Current = Cursors.WaitCursor
		Me.ReadData(False) ' pulls data into array
		Me.PlotData(arr, "This Graph", "time", "volts")
		Me.Getstats(Single.MinValue, Single.MaxValue) ' pulls the stats to the panel

		' next two lines are only for second chart
		If starr4 IsNot Nothing Then
			Me.ReadData4(False)
			Me.PlotChart4(arr4, "This Graph", "time", "volts")
		End If
		Cursor.Current = Cursors.Default
		Exit Sub
	End Sub

	''' <summary>
	''' Only Chart2 offers the row mode. The label is offset from the click by Panel3's height plus
	''' its own height, and by TabControl1's width. For example, a click at (100, 50) with Panel3 40
	''' high, Txt_SP 20 high and TabControl1 200 wide puts the label at Top 110, Left 300.
	''' </summary>
	Private Sub Chart2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart2.MouseDown
		Dim _HT As HitTestResult = Chart2.HitTest(e.X, e.Y)

		If _HT.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
			'Position of label display
			Txt_SP.Top = e.Y + Panel3.Height + Txt_SP.Height
			Txt_SP.Left = e.X + TabControl1.Width
			Txt_SP.BringToFront()
			Txt_SP.Visible = True
			' The two checks on Chk_ShowRow are exclusive, so exactly one text source fills the
			' label and the status bar.
			If Chk_ShowRow.Checked = False Then
				Txt_SP.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
				TS_BPanel.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
			End If

			If Chk_ShowRow.Checked = True Then
				Dim i As Integer
				Dim point As Integer = _HT.PointIndex
				Dim TxtPT As String
				' Row mode joins the column of starr at the clicked point index over rows 0 to cnt
				' - 1. With UBound(starr, 1) = 3, rows 0, 1 and 2 give "(a, b, c)".
				Dim cnt As Integer = UBound(starr, 1)
				TxtPT = "("
				For i = 0 To cnt - 1
					TxtPT = TxtPT & starr(i, point)
					If i < cnt - 1 Then TxtPT = TxtPT & ", "
				Next
				TxtPT = TxtPT & ")"
				Txt_SP.Text = TxtPT ' show the user the string
				TS_BPanel.Text = TxtPT

			End If
		Else
			'Make the label invisible
			Txt_SP.Visible = False
		End If
	End Sub

	''' <summary>
	''' Like the other single-mode handlers, this shows only PointIndex2Data's text; clicking
	''' anything other than a data point hides the shared label.
	''' </summary>
	Private Sub Chart3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart3.MouseDown
		Dim _HT As HitTestResult = Chart3.HitTest(e.X, e.Y)

		If _HT.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
			'Position of label display
			Txt_SP.Top = e.Y + Panel3.Height + Txt_SP.Height
			Txt_SP.Left = e.X + TabControl1.Width
			Txt_SP.BringToFront()
			Txt_SP.Visible = True
			Txt_SP.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
			TS_BPanel.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
		Else
			'Make the label invisible
			Txt_SP.Visible = False
		End If
	End Sub

	''' <summary>
	''' Chart4 draws the second wave, so its point text comes from that chart's series name passed
	''' to PointIndex2Data.
	''' </summary>
	Private Sub Chart4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart4.MouseDown
		Dim _HT As HitTestResult = Chart4.HitTest(e.X, e.Y)

		If _HT.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
			'Position of label display
			Txt_SP.Top = e.Y + Panel3.Height + Txt_SP.Height
			Txt_SP.Left = e.X + TabControl1.Width
			Txt_SP.BringToFront()
			Txt_SP.Visible = True
			Txt_SP.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
			TS_BPanel.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
		Else
			'Make the label invisible
			Txt_SP.Visible = False
		End If
	End Sub

	''' <summary>
	''' Same behaviour as for Chart3, applied to Chart5's hit test.
	''' </summary>
	Private Sub Chart5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart5.MouseDown
		Dim _HT As HitTestResult = Chart5.HitTest(e.X, e.Y)

		If _HT.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
			'Position of label display
			Txt_SP.Top = e.Y + Panel3.Height + Txt_SP.Height
			Txt_SP.Left = e.X + TabControl1.Width
			Txt_SP.BringToFront()
			Txt_SP.Visible = True
			Txt_SP.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
			TS_BPanel.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
		Else
			'Make the label invisible
			Txt_SP.Visible = False
		End If
	End Sub

	''' <summary>
	''' Chart1's handler has no row mode, like those of Chart3, Chart4 and Chart5.
	''' </summary>
	Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
		Dim _HT As HitTestResult = Chart1.HitTest(e.X, e.Y)

		If _HT.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
			'Position of label display
			Txt_SP.Top = e.Y + Panel3.Height + Txt_SP.Height
			Txt_SP.Left = e.X + TabControl1.Width
			Txt_SP.BringToFront()
			Txt_SP.Visible = True
			Txt_SP.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
			TS_BPanel.Text = PointIndex2Data(_HT.PointIndex.ToString, _HT.Series.ToString)
		Else
			'Make the label invisible
			Txt_SP.Visible = False
		End If
	End Sub

	''' <summary>
	''' The new title goes only to the chart whose number matches current, and only while the box is
	''' enabled. When a tab handler sets this box from the chart's own title, this event fires and
	''' writes that same title back.
	''' </summary>
	Private Sub Txt_XLab_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_XLab.TextChanged
		If Txt_XLab.Enabled = True And current = 2 Then
			Chart2.ChartAreas(0).AxisX.Title = Txt_XLab.Text
		End If
		If Txt_XLab.Enabled = True And current = 1 Then
			Chart1.ChartAreas(0).AxisX.Title = Txt_XLab.Text
		End If
		If Txt_XLab.Enabled = True And current = 3 Then
			Chart3.ChartAreas(0).AxisX.Title = Txt_XLab.Text
		End If
		If Txt_XLab.Enabled = True And current = 4 Then
			Chart4.ChartAreas(0).AxisX.Title = Txt_XLab.Text
		End If
		If Txt_XLab.Enabled = True And current = 5 Then
			Chart5.ChartAreas(0).AxisX.Title = Txt_XLab.Text
		End If
	End Sub

	''' <summary>
	''' Mirrors the X-title handler for the Y axis, using the same current-to-chart mapping.
	''' </summary>
	Private Sub Txt_YLab_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YLab.TextChanged
		If Txt_YLab.Enabled = True And current = 2 Then
			Chart2.ChartAreas(0).AxisY.Title = Txt_YLab.Text
		End If
		If Txt_YLab.Enabled = True And current = 1 Then
			Chart1.ChartAreas(0).AxisY.Title = Txt_YLab.Text
		End If
		If Txt_YLab.Enabled = True And current = 3 Then
			Chart3.ChartAreas(0).AxisY.Title = Txt_YLab.Text
		End If
		If Txt_YLab.Enabled = True And current = 4 Then
			Chart4.ChartAreas(0).AxisY.Title = Txt_YLab.Text
		End If
		If Txt_YLab.Enabled = True And current = 5 Then
			Chart5.ChartAreas(0).AxisY.Title = Txt_YLab.Text
		End If
	End Sub

	''' <summary>
	''' Setting current before the stats calls lets later title and scale edits target Chart2. The
	''' axis limits are then copied into the four scale boxes so Set Scale starts from the chart's
	''' present range.
	''' </summary>
	Private Sub TB_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Main.Click
		Chart2.BringToFront()
		Txt_SP.BringToFront()
		Txt_SP.Visible = False ' kill the label hanging around
		current = 2
		Getstats(Single.MinValue, Single.MaxValue)
		SubStats2()

		Txt_XLab.Text = Chart2.ChartAreas(0).AxisX.Title
		Txt_YLab.Text = Chart2.ChartAreas(0).AxisY.Title
		Txt_LowX.Text = CStr(Chart2.ChartAreas(0).AxisX.Minimum)
		Txt_UpX.Text = CStr(Chart2.ChartAreas(0).AxisX.Maximum)
		Txt_LowY.Text = CStr(Chart2.ChartAreas(0).AxisY.Minimum)
		Txt_UpY.Text = CStr(Chart2.ChartAreas(0).AxisY.Maximum)
	End Sub

	''' <summary>
	''' Unlike TB_Main, this also raises Box1 and Box_SubStats above the chart before hiding the
	''' stale point label.
	''' </summary>
	Private Sub TB_Hist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Hist.Click
		Chart1.BringToFront()
		Box1.BringToFront()
		Box_SubStats.BringToFront()
		Txt_SP.BringToFront()
		Txt_SP.Visible = False
		current = 1
		Getstats(Single.MinValue, Single.MaxValue)

		SubStats1()

		Txt_XLab.Text = Chart1.ChartAreas(0).AxisX.Title
		Txt_YLab.Text = Chart1.ChartAreas(0).AxisY.Title

		Txt_LowX.Text = CStr(Chart1.ChartAreas(0).AxisX.Minimum)
		Txt_UpX.Text = CStr(Chart1.ChartAreas(0).AxisX.Maximum)
		Txt_LowY.Text = CStr(Chart1.ChartAreas(0).AxisY.Minimum)
		Txt_UpY.Text = CStr(Chart1.ChartAreas(0).AxisY.Maximum)
	End Sub

	''' <summary>
	''' Same sequence as TB_Hist, but for Chart3 with current = 3 and SubStats3.
	''' </summary>
	Private Sub TB_FFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_FFT.Click
		Chart3.BringToFront()
		Box1.BringToFront()
		Box_SubStats.BringToFront()
		Txt_SP.BringToFront()
		Txt_SP.Visible = False
		current = 3
		Getstats(Single.MinValue, Single.MaxValue)
		SubStats3()
		Txt_XLab.Text = Chart3.ChartAreas(0).AxisX.Title
		Txt_YLab.Text = Chart3.ChartAreas(0).AxisY.Title
		Txt_LowX.Text = CStr(Chart3.ChartAreas(0).AxisX.Minimum)
		Txt_UpX.Text = CStr(Chart3.ChartAreas(0).AxisX.Maximum)
		Txt_LowY.Text = CStr(Chart3.ChartAreas(0).AxisY.Minimum)
		Txt_UpY.Text = CStr(Chart3.ChartAreas(0).AxisY.Maximum)
	End Sub

	''' <summary>
	''' Same sequence for the second-wave chart; this button is enabled only after a successful Wave
	''' 2 load.
	''' </summary>
	Private Sub TB_Chart4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Chart4.Click
		Chart4.BringToFront()
		Box1.BringToFront()
		Box_SubStats.BringToFront()
		Txt_SP.BringToFront()
		Txt_SP.Visible = False
		current = 4
		Getstats(Single.MinValue, Single.MaxValue)
		SubStats4()
		Txt_XLab.Text = Chart4.ChartAreas(0).AxisX.Title
		Txt_YLab.Text = Chart4.ChartAreas(0).AxisY.Title
		Txt_LowX.Text = CStr(Chart4.ChartAreas(0).AxisX.Minimum)
		Txt_UpX.Text = CStr(Chart4.ChartAreas(0).AxisX.Maximum)
		Txt_LowY.Text = CStr(Chart4.ChartAreas(0).AxisY.Minimum)
		Txt_UpY.Text = CStr(Chart4.ChartAreas(0).AxisY.Maximum)
	End Sub

	''' <summary>
	''' Same sequence for Chart5, setting current = 5.
	''' </summary>
	Private Sub TB_Chart5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Chart5.Click
		Chart5.BringToFront()
		Box1.BringToFront()
		Box_SubStats.BringToFront()
		Txt_SP.BringToFront()
		Txt_SP.Visible = False
		current = 5
		Getstats(Single.MinValue, Single.MaxValue)
		SubStats5()
		Txt_XLab.Text = Chart5.ChartAreas(0).AxisX.Title
		Txt_YLab.Text = Chart5.ChartAreas(0).AxisY.Title
		Txt_LowX.Text = CStr(Chart5.ChartAreas(0).AxisX.Minimum)
		Txt_UpX.Text = CStr(Chart5.ChartAreas(0).AxisX.Maximum)
		Txt_LowY.Text = CStr(Chart5.ChartAreas(0).AxisY.Minimum)
		Txt_UpY.Text = CStr(Chart5.ChartAreas(0).AxisY.Maximum)
	End Sub

	''' <summary>
	''' Pressing Enter applies the scale only when this box already holds a number; marking the key
	''' handled stops the carriage return from being processed further by the textbox.
	''' </summary>
	Private Sub Txt_UpX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_UpX.KeyPress
		If IsNumeric(Txt_UpX.Text) AndAlso e.KeyChar = ControlChars.Cr Then
			e.Handled = True
			Btn_SetScale.PerformClick()
		End If
	End Sub

	''' <summary>
	''' Same Enter-to-apply rule for the lower X limit.
	''' </summary>
	Private Sub Txt_LowX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_LowX.KeyPress
		If IsNumeric(Txt_LowX.Text) AndAlso e.KeyChar = ControlChars.Cr Then
			e.Handled = True
			Btn_SetScale.PerformClick()
		End If
	End Sub

	''' <summary>
	''' Same Enter-to-apply rule for the upper Y limit.
	''' </summary>
	Private Sub Txt_UpY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_UpY.KeyPress
		If IsNumeric(Txt_UpY.Text) AndAlso e.KeyChar = ControlChars.Cr Then
			e.Handled = True
			Btn_SetScale.PerformClick()
		End If
	End Sub

	''' <summary>
	''' Same Enter-to-apply rule for the lower Y limit.
	''' </summary>
	Private Sub Txt_LowY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_LowY.KeyPress
		If IsNumeric(Txt_LowY.Text) AndAlso e.KeyChar = ControlChars.Cr Then
			e.Handled = True
			Btn_SetScale.PerformClick()
		End If
	End Sub

	''' <summary>
	''' The Y limits come from scanning row 1 of the array behind the current chart, and the X
	''' limits come from WaveStats on row 0. Because lowy starts at Single.MaxValue and uppy at
	''' Single.MinValue, the first value compared replaces both. For example, values 2, -1, 5 give 5
	''' for uppy and -1 for lowy.
	''' </summary>
	Private Sub Btn_FullScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FullScale.Click
		' this button detects the full scale of the waveform
		Dim lowy As Single = Single.MaxValue
		Dim uppy As Single = Single.MinValue
		If current = 2 Then
			' The scan covers indices 0 to cnt - 1, where cnt is the array's upper bound on its
			' second dimension.
			Dim cnt As Integer = UBound(arr, 2)
			Dim i As Integer
			For i = 0 To cnt - 1
				If arr(1, i) > uppy Then uppy = arr(1, i)
				If arr(1, i) < lowy Then lowy = arr(1, i)
			Next
			Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr, 0).ToString
			Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr, 0).ToString
		End If
		If current = 1 Then
			Dim cnt As Integer = UBound(arrH, 2)
			Dim i As Integer
			For i = 0 To cnt - 1
				If arrH(1, i) > uppy Then uppy = arrH(1, i)
				If arrH(1, i) < lowy Then lowy = arrH(1, i)
			Next
			Txt_LowX.Text = WaveStats.GetMe.XMinOf(arrH, 0).ToString
			Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arrH, 0).ToString
		End If
		If current = 3 Then
			Dim cnt As Integer = UBound(arrF, 2)
			Dim i As Integer
			For i = 0 To cnt - 1
				If arrF(1, i) > uppy Then uppy = arrF(1, i)
				If arrF(1, i) < lowy Then lowy = arrF(1, i)
			Next
			Txt_LowX.Text = WaveStats.GetMe.XMinOf(arrF, 0).ToString
			Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arrF, 0).ToString
		End If
		If current = 4 Then
			Dim cnt As Integer = UBound(arr4, 2)
			Dim i As Integer
			For i = 0 To cnt - 1
				If arr4(1, i) > uppy Then uppy = arr4(1, i)
				If arr4(1, i) < lowy Then lowy = arr4(1, i)
			Next
			Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr4, 0).ToString
			Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr4, 0).ToString
		End If
		If current = 5 Then
			Dim cnt As Integer = UBound(arr5, 2)
			Dim i As Integer
			For i = 0 To cnt - 1
				If arr5(1, i) > uppy Then uppy = arr5(1, i)
				If arr5(1, i) < lowy Then lowy = arr5(1, i)
			Next
			Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr5, 0).ToString
			Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr5, 0).ToString
		End If
		' If current matches none of 1 to 5, no loop runs and the Y boxes receive the starting
		' MaxValue and MinValue.
		Txt_LowY.Text = lowy.ToString
		Txt_UpY.Text = uppy.ToString
		Box_SubStats.SendToBack()
		' The scale handler is called directly rather than through PerformClick, so the new limits
		' apply at once, after Box_SubStats has been sent behind the chart.
		Btn_SetScale_Click(sender, e)

	End Sub

	''' <summary>
	''' Text such as "20" calls GetHistogram(20); non-numeric text shows a message instead. The
	''' cursor is reset after either branch.
	''' </summary>
	Private Sub Btn_Histogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Histogram.Click
		' calculates a histogram
		' makes Chart1 a histogram
		' then fits a normal distribution, i.e. Gaussian
		' puts the result in the SubStats box
		' then fit a Student-T distribution
		' way cool

		If IsNumeric(Txt_Bins.Text) Then
			Dim bins As Integer = CInt(Txt_Bins.Text) ' number of bins
			Cursor.Current = Cursors.WaitCursor
			GetHistogram(bins)
		Else
			MsgBox("The number of bins has not been read as a number.", MsgBoxStyle.Exclamation, "User Error")
		End If
		Cursor.Current = Cursors.Default

	End Sub

	''' <summary>
	''' GetFFT is always called with 256, so the line count is fixed here and not read from the
	''' form.
	''' </summary>
	Private Sub Btn_FFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FFT.Click
		Cursor.Current = Cursors.WaitCursor
		GetFFT(256) ' number of lines
		Cursor.Current = Cursors.Default
	End Sub

End Class
