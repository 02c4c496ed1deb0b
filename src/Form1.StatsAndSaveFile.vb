' Builds the histogram and FFT views of the main waveform, shows statistics for whichever view
' `current` selects, saves the X-limited slice of that view, keeps the charts sized to the form,
' checks the file-reading text boxes, and opens a file to load, plot, measure and log it. The
' arrays arr, arrH, arrF, arr4 and arr5 hold X in row 0 and Y in row 1. The view code stores
' `current`, and Getstats and SaveFile read it to pick their array. GetHistogram and GetFFT also
' fill the X and Y limit boxes, which SaveFile later reads as its cut range.
Imports System.math
Imports PulseView.WaveStats.GetMe
Imports PulseView.FileNames
Imports PulseView.FileNames.GiveMe
Imports PulseView.FileNames.TakeOff
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Function GetHistogram(ByRef bins As Integer) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' The bin count from the click handler (256, 512 or 1024) goes straight to HistogramMono.
        ' The result replaces arrH, so the earlier histogram is discarded.
        arrH = PulseView.WaveMath.Histogram.HistogramMono(arr, bins)
        PlotHist(arrH, "Histogram", "Bins", "Counts")
        Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
        Chart1.Series(0).Color = Color.SeaGreen
        Getstats()
        ' The limit boxes are filled from the new histogram's X and Y extremes. SaveFile later
        ' reads LowX and UpX, so by default a save keeps the whole histogram.
        Txt_LowX.Text = CStr(XMinOf(arrH, 0))
        Txt_UpX.Text = CStr(XMaxOf(arrH, 0))
        Txt_LowY.Text = CStr(MinOf(arrH, 0))
        Txt_UpY.Text = CStr(MaxOf(arrH, 0))
        SubStats1()
        Chart1.BringToFront()
        ' Column 1 selects arrH for SaveFile and for later Getstats calls. TB_Hist is enabled here
        ' and disabled again when a new file is opened.
        current = 1
        TB_Hist.Enabled = True
        Me.Cursor = Cursors.Default
    End Function
    Private Function GetFFT(ByRef bins As Integer) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' The FFT magnitude is computed from the main array arr and stored in arrF. The bins
        ' argument is not passed on.
        arrF = PulseView.WaveMath.Fourier.CalcMagnFFT(arr)
        PlotFFT(arrF, "Fast Fourier Transform", "Frequency", "Amplitude")
        Getstats()
        Txt_LowX.Text = CStr(XMinOf(arrF, 0))
        Txt_UpX.Text = CStr(XMaxOf(arrF, 0))
        Txt_LowY.Text = CStr(MinOf(arrF, 0))
        Txt_UpY.Text = CStr(MaxOf(arrF, 0))
        SubStats3()
        Chart3.BringToFront()
        ' Selects arrF (view 3) for SaveFile and later Getstats calls.
        current = 3
        TB_FFT.Enabled = True
        Me.Cursor = Cursors.Default
    End Function
    Public Sub Getstats(Optional ByRef mx As Single = System.Single.MinValue, _
                        Optional ByRef mn As Single = System.Single.MaxValue)
        ' Any error inside a branch moves on to the next line. A failing statistic leaves its
        ' local at zero, and the text boxes are still written.
        On Error Resume Next
        Dim lind, uind, np As Integer
        Dim min, max, mean, fwhm, stdev As Single
        ' These zeros are what is displayed if `current` matches no branch. In that case mx and mn
        ' keep their defaults, Single.MinValue and Single.MaxValue.
        lind = 0 : max = 0
        uind = 0 : min = 0
        Dim qStats As String
        If current = 2 Then
            np = UBound(arr, 2)
            ' uind receives the index of the peak, and max ends as the X value at that index.
            mx = MaxOf(arr, uind) : max = arr(0, uind)
            mn = MinOf(arr, lind) : min = arr(0, lind)
            ' The IsNeg flags are only ever set to True here, never cleared. Views 4 and 5 raise
            ' IsNegF, the same flag as the FFT view.
            If mn <= 0 Then IsNeg = True
            ' np is UBound of the second dimension, the last index. The point count is one more
            ' than np.
            mean = MeanOf(arr, np)
            stdev = StDevOf(arr)
            fwhm = FWHMOf(arr)
        End If

        If current = 1 Then 'hist
            np = UBound(arrH, 2)
            mx = MaxOf(arrH, uind) : max = arrH(0, uind)
            mn = MinOf(arrH, lind) : min = arrH(0, lind)
            If mn <= 0 Then IsNegH = True
            mean = MeanOf(arrH, np)
            stdev = StDevOf(arrH)
            fwhm = FWHMOf(arrH)
        End If

        If current = 3 Then 'fft
            np = UBound(arrF, 2)
            mx = MaxOf(arrF, uind) : max = arrF(0, uind)
            mn = MinOf(arrF, lind) : min = arrF(0, lind)
            If mn <= 0 Then IsNegF = True
            mean = MeanOf(arrF, np)
            stdev = StDevOf(arrF)
            fwhm = FWHMOf(arrF)
        End If

        If current = 4 Then
            np = UBound(arr4, 2)
            mx = MaxOf(arr4, uind) : max = arr4(0, uind)
            mn = MinOf(arr4, lind) : min = arr4(0, lind)
            If mn <= 0 Then IsNegF = True
            mean = MeanOf(arr4, np)
            stdev = StDevOf(arr4)
            fwhm = FWHMOf(arr4)
        End If

        If current = 5 Then
            np = UBound(arr5, 2)
            mx = MaxOf(arr5, uind) : max = arr5(0, uind)
            mn = MinOf(arr5, lind) : min = arr5(0, lind)
            If mn <= 0 Then IsNegF = True
            mean = MeanOf(arr5, np)
            stdev = StDevOf(arr5)
            fwhm = FWHMOf(arr5)
        End If
        ' Every figure passes through NumbForm, which rounds it before CStr formats it again.
        Txt_NP.Text = "NP: " & CStr(Me.NumbForm(np))
        ' qStats repeats each text box's wording on one line for QStatsLabel.
        qStats = "Quick Stats  NP: " & CStr(Me.NumbForm(np))
        Txt_Max.Text = " Max: (" & CStr(NumbForm(max)) & ", " & CStr(NumbForm(mx)) & ")"
        qStats = qStats & "   Max: (" & CStr(NumbForm(max)) & ", " & CStr(NumbForm(mx)) & ")"
        Txt_Min.Text = " Min: (" & CStr(NumbForm(min)) & ", " & CStr(NumbForm(mn)) & ")"
        qStats = qStats & "   Min: (" & CStr(NumbForm(min)) & ", " & CStr(NumbForm(mn)) & ")"
        Txt_Mean.Text = " Mean: " & CStr(NumbForm(mean))
        qStats = qStats & "   Mean: " & CStr(NumbForm(mean))
        Txt_StDev.Text = " St Dev: " & CStr(NumbForm(stdev))
        qStats = qStats & "   St Dev: " & CStr(NumbForm(stdev))
        Txt_FWHM.Text = " FWHM: " & CStr(NumbForm(fwhm))
        qStats = qStats & "   FWHM: " & CStr(NumbForm(fwhm))
        QStatsLabel.Text = qStats
        ' Only the FWHM text box shows NA for a zero width. QStatsLabel and logstats keep the 0.
        If fwhm = 0 Then
            Txt_FWHM.Text = " FWHM: NA"
        End If
        ' logstats holds the raw, unrounded values separated by " ; ", in the order view, np, mx,
        ' max, mn, min, mean, stdev, fwhm. The open-file log line appends it as is.
        logstats = CStr(current) & " ; " & CStr(np) & " ; " & _
        CStr(mx) & " ; " & CStr(max) & " ; " & CStr(mn) & " ; " & CStr(min) & " ; " & CStr(mean) & " ; " & _
        CStr(stdev) & " ; " & CStr(fwhm)
    End Sub
    ''' <summary>
    ''' Rounds rather than formats, because the text is turned back into a Single. A value squared
    ''' below 0.031 or above 31.6 (magnitude below about 0.176 or above about 5.62) keeps four
    ''' significant digits through E3. For example, 123.456 gives "1.235E+002" and returns 123.5.
    ''' Other values keep three decimals, so 2.34567 gives 2.346.
    ''' </summary>
    Private Function NumbForm(ByRef num As Single) As Single
        Dim outvalue As String = "Err"
        ' Squaring makes the test work on the magnitude, so -10 and 10 both take the E3 branch.
        If num ^ 2 < 31 / 1000 Or num ^ 2 > 31.6 Then
            outvalue = num.ToString("E3")
        Else
            outvalue = num.ToString("F3")
        End If
        Return CType(outvalue, Single)
    End Function
    Private Sub Hist256_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hist256.Click
        GetHistogram(256)
    End Sub

    Private Sub Hist512_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hist512.Click
        GetHistogram(512)
    End Sub

    Private Sub Hist1024_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hist1024.Click
        GetHistogram(1024)
    End Sub

    Private Sub TB_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Save.Click
        SaveFile()
    End Sub
    ''' <summary>
    ''' The same cut is applied to whichever array `current` selects. Only the row 0 values between
    ''' LowX and UpX are kept, and the Y values are copied alongside them. The result is passed to
    ''' SaveWFM.
    ''' </summary>
    Private Sub SaveFile()
        Dim i As Integer
        Dim temparr(1, 1) As Single
        Me.Cursor = Cursors.WaitCursor
        'Write lower limit for data
        Dim lastIndex, lind, uind As Integer
        Dim min, max As Single
        If current = 2 Then
            uind = UBound(arr, 2)
            lind = 0
            ' A non-numeric limit jumps to Error1 before anything is sized or written.
            If IsNumeric(Txt_LowX.Text) = False Or IsNumeric(Txt_UpX.Text) = False Then GoTo error1
            min = CType(Txt_LowX.Text, Single)
            max = CType(Txt_UpX.Text, Single)
            ' Assumes row 0 rises with the index. Otherwise lind and lastIndex are simply the
            ' last indices below each limit.
            lastIndex = -1
            ' Example: X = 0,1,2,3,4,5 with limits 1.5 and 3.5 gives lind 2 and lastIndex 3, so
            ' X 2 and 3 are saved. The last point is never tested, and if LowX is below every X,
            ' lind stays 0.
            For i = 0 To uind - 1
                If arr(0, i) < min Then lind = i + 1
                If arr(0, i) < max Then lastIndex = i
            Next i
            ' If no X lies below UpX, lastIndex stays -1 and the copy loop below does not run.
            ReDim temparr(2, lastIndex - lind + 1)
            For i = lind To lastIndex
                temparr(0, i - lind) = arr(0, i)
                temparr(1, i - lind) = arr(1, i)
            Next i
            ' The wait cursor is cleared before the save call rather than after it.
            Me.Cursor = Cursors.Default
            PlotIO.File.SaveWFM(temparr, , , , "Test")
        End If
        ' This is the same cut as view 2, applied to arr4 and saved with the "Test" label.
        If current = 4 Then
            uind = UBound(arr4, 2)
            lind = 0
            If IsNumeric(Txt_LowX.Text) = False Or IsNumeric(Txt_UpX.Text) = False Then GoTo error1
            min = CType(Txt_LowX.Text, Single)
            max = CType(Txt_UpX.Text, Single)
            lastIndex = -1
            For i = 0 To uind - 1
                If arr4(0, i) < min Then lind = i + 1
                If arr4(0, i) < max Then lastIndex = i
            Next i
            ReDim temparr(2, lastIndex - lind + 1)
            For i = lind To lastIndex
                temparr(0, i - lind) = arr4(0, i)
                temparr(1, i - lind) = arr4(1, i)
            Next i
            Me.Cursor = Cursors.Default
            PlotIO.File.SaveWFM(temparr, , , , "Test")
        End If
        ' This is the same cut as view 2, applied to arr5.
        If current = 5 Then
            uind = UBound(arr5, 2)
            lind = 0
            If IsNumeric(Txt_LowX.Text) = False Or IsNumeric(Txt_UpX.Text) = False Then GoTo error1
            min = CType(Txt_LowX.Text, Single)
            max = CType(Txt_UpX.Text, Single)
            lastIndex = -1
            For i = 0 To uind - 1
                If arr5(0, i) < min Then lind = i + 1
                If arr5(0, i) < max Then lastIndex = i
            Next i
            ReDim temparr(2, lastIndex - lind + 1)
            For i = lind To lastIndex
                temparr(0, i - lind) = arr5(0, i)
                temparr(1, i - lind) = arr5(1, i)
            Next i
            Me.Cursor = Cursors.Default
            PlotIO.File.SaveWFM(temparr, , , , "Test")
        End If
        ' The histogram and FFT views (1 and 3) are saved with the "Hist" label. The main, 4 and 5
        ' views use "Test".
        If current = 1 Then
            uind = UBound(arrH, 2)
            lind = 0
            If IsNumeric(Txt_LowX.Text) = False Or IsNumeric(Txt_UpX.Text) = False Then GoTo error1
            min = CType(Txt_LowX.Text, Single)
            max = CType(Txt_UpX.Text, Single)
            lastIndex = -1
            For i = 0 To uind - 1
                If arrH(0, i) < min Then lind = i + 1
                If arrH(0, i) < max Then lastIndex = i
            Next i
            ReDim temparr(2, lastIndex - lind + 1)
            For i = lind To lastIndex
                temparr(0, i - lind) = arrH(0, i)
                temparr(1, i - lind) = arrH(1, i)
            Next i
            Me.Cursor = Cursors.Default
            PlotIO.File.SaveWFM(temparr, , , , "Hist")
        End If
        If current = 3 Then
            uind = UBound(arrF, 2)
            lind = 0
            If IsNumeric(Txt_LowX.Text) = False Or IsNumeric(Txt_UpX.Text) = False Then GoTo error1
            min = CType(Txt_LowX.Text, Single)
            max = CType(Txt_UpX.Text, Single)
            lastIndex = -1
            For i = 0 To uind - 1
                If arrF(0, i) < min Then lind = i + 1
                If arrF(0, i) < max Then lastIndex = i
            Next i
            ReDim temparr(2, lastIndex - lind + 1)
            For i = lind To lastIndex
                temparr(0, i - lind) = arrF(0, i)
                temparr(1, i - lind) = arrF(1, i)
            Next i
            Me.Cursor = Cursors.Default
            PlotIO.File.SaveWFM(temparr, , , , "Hist")
        End If
        Exit Sub
' This is reached only from the numeric checks on the limit boxes.
Error1:
        Me.Cursor = Cursors.Default
        MsgBox("There was an error in SaveFile, One of the numbers from the textbox could not be read.", MsgBoxStyle.Exclamation, "PulseView Error")
    End Sub
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Chart2 leaves room for QStatsLabel, while the other charts subtract StatusBar1 instead.
        ' Each also keeps a fixed 40-pixel margin below the menu, the strips and Panel3.
        Chart2.Height = Me.Height - MainMenu.Height - (QStatsLabel.Height + StatsStrip1.Height) - Panel3.Height - 40
        ' Charts and Panel3 take the width to the right of TabControl1.
        Chart2.Width = Me.Width - TabControl1.Width
        Chart1.Height = Me.Height - MainMenu.Height - (StatusBar1.Height + StatsStrip1.Height) - Panel3.Height - 40
        Chart3.Height = Me.Height - MainMenu.Height - (StatusBar1.Height + StatsStrip1.Height) - Panel3.Height - 40
        Chart4.Height = Me.Height - MainMenu.Height - (StatusBar1.Height + StatsStrip1.Height) - Panel3.Height - 40
        Chart5.Height = Me.Height - MainMenu.Height - (StatusBar1.Height + StatsStrip1.Height) - Panel3.Height - 40
        Chart1.Width = Me.Width - TabControl1.Width
        Chart3.Width = Me.Width - TabControl1.Width
        Chart4.Width = Me.Width - TabControl1.Width
        Chart5.Width = Me.Width - TabControl1.Width
        Panel3.Width = Me.Width - TabControl1.Width
        ' Panel1 and the tab control shrink by twice the status bar plus stats strip height.
        Panel1.Height = Me.Height - 2 * (StatusBar1.Height + StatsStrip1.Height)
        TabControl1.Height = Me.Height - 2 * (StatusBar1.Height + StatsStrip1.Height)
    End Sub
    Private Sub Txt_Lines2Data_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Lines2Data.TextChanged
        ' An empty box is allowed so the user can clear it while typing. Resetting to "1" raises
        ' TextChanged again, but "1" is numeric, so the message does not repeat.
        If IsNumeric(Txt_Lines2Data.Text) = False And Txt_Lines2Data.Text <> "" Then
            Txt_Lines2Data.Text = "1"
            MsgBox("Lines To Data must be a number.", MsgBoxStyle.Information, "User Error")
        End If
    End Sub

    Private Sub Txt_Xcolumn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Xcolumn.TextChanged
        ' Accepts "ind" and its prefixes "in" and "i" in any case, so typing IND gives no message
        ' on each keystroke. Empty text is accepted too. Other non-numeric text brings up a
        ' message but is not reset.
        If Txt_Xcolumn.Text.ToLower = "ind" Or Txt_Xcolumn.Text.ToLower = "in" Or Txt_Xcolumn.Text.ToLower = "i" Or _
        Txt_Xcolumn.Text.ToLower = "" Then
        ElseIf IsNumeric(Txt_Xcolumn.Text) = False Then
            MsgBox("X Col must be numeric or IND", MsgBoxStyle.Information, "User Error")
        End If
    End Sub

    Private Sub Txt_YColumn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_YColumn.TextChanged
        If IsNumeric(Txt_YColumn.Text) = False And Txt_YColumn.Text <> "" Then
            ' Unlike X Col, a bad Y Col is replaced with "0".
            Txt_YColumn.Text = "0"
            MsgBox("Y Col must be a number.", MsgBoxStyle.Information, "User Error")
        End If
    End Sub

    Private Sub Btn_ReadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Re-parses the already loaded data without opening a dialog.
        ReadData(False)
    End Sub

    ''' <summary>
    ''' Asks for a file, optionally previews its header, and loads it with the delimiter and Lines
    ''' To Data settings. It then parses, plots and measures the data, writes a log line and adds
    ''' the file to the recent list. Cancelling, a False header preview or a failed load goes to
    ''' NextStep, which only resets the cursor.
    ''' </summary>
    Private Sub Btn_OpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OpenFile.Click
        Dim file2Read As String = ""
        Dim openedFile As String = ""
        Dim delim As String = Txt_Delm.Text
        Dim direct As String = ""
        Dim LogInfo As String
        Dim Lin As Integer = 0
        Dim loadFailed As Boolean = False
        LogInfo = ""

        TS_APanel.Text = "Opening file for main graph."
        ' With the header option on, SHowHeader is given the chosen file. When it returns False,
        ' the load is abandoned before any settings are read.
        If Chk_SHowHeader.Checked = True Then

            Dim openDialog As OpenFileDialog = New OpenFileDialog()
            openDialog.Filter = "All Files (*.*)|*.*|Comma Separated File (.csv)|*.csv|Text File (.txt)|*.txt"
            openDialog.Title = "Load the Waveform"
            If openDialog.ShowDialog() = DialogResult.Cancel Then
                openDialog.RestoreDirectory = True
                GoTo NextStep
            End If
            If openDialog.CheckFileExists = False Then GoTo NoFile
            file2Read = openDialog.FileName
            If SHowHeader(file2Read) = False Then
                GoTo NextStep
            End If
        End If
        If Chk_SHowHeader.Checked = False Then
            Dim openDialog As OpenFileDialog = New OpenFileDialog()
            openDialog.Filter = "All Files (*.*)|*.*|Comma Separated File (.csv)|*.csv|Text File (.txt)|*.txt"
            openDialog.Title = "Load the Waveform"
            If openDialog.ShowDialog() = DialogResult.Cancel Then
                openDialog.RestoreDirectory = True
                GoTo NextStep
            End If
            If openDialog.CheckFileExists = False Then GoTo NoFile
            file2Read = openDialog.FileName
        End If
        ' The numeric check runs only after a file is chosen, so a bad Lines To Data value is
        ' reported after the dialog.
        If IsNumeric(Txt_Lines2Data.Text) = False Then GoTo NoRec
        Lin = CType(Txt_Lines2Data.Text, Integer)
        delim = Txt_Delm.Text
        ' The words "tab", "space" and "spc", in any case, become their characters. Any other text
        ' is used literally as the delimiter.
        If delim.ToLower = "tab" Then delim = ControlChars.Tab
        If delim.ToLower = "space" Or delim.ToLower = "spc" Then delim = Chr(32)
        Cursor.Current = Cursors.WaitCursor
        ' LastDir keeps the folder, and LastFile the bare name with the path and extension
        ' stripped.
        LastDir = GiveMe.PathName(file2Read)
        LastFile = TakeOff.PathName(file2Read)
        LastFile = TakeOff.FileExten(LastFile)
        ' Lin is the Lines To Data value. loadFailed is returned by reference, and when it is True
        ' nothing is shown, plotted or logged.
        starr = PlotIO.File.LoadArray(file2Read, delim, 0, Lin, loadFailed)

        openedFile = file2Read
        ' The last access time is read before the load result is checked.
        direct = IO.File.GetLastAccessTime(file2Read).ToShortDateString + " " + IO.File.GetLastAccessTime(file2Read).TimeOfDay.ToString
        If loadFailed = True Then GoTo NextStep
        Txt_OpenFile.Text = file2Read
        file2Read = TakeOff.PathName(file2Read)
        Me.Text = "PV: " & file2Read
        TS_BPanel.Text = file2Read & " loaded into a string array."


        ' The log line below uses logstats and substats as they stand after these calls.
        ReadData(False)
        PlotData(arr, "This Graph", "time", "volts")
        Getstats() ' the stats of the main chart, now shown
        ' The log line holds "O", the file name without its path, the file's last access date and
        ' time, then logstats and substats.
        LogInfo = "O ;" & file2Read & " ; " & direct & " ; " & logstats & " ; " & substats
        PulseView.Logger.Input.Add2Log(LogInfo)
        ' The histogram and FFT tabs are disabled because arrH and arrF still describe the
        ' previous file. GetHistogram and GetFFT enable them again.
        TB_FFT.Enabled = False
        TB_Hist.Enabled = False
        ' The recent list gets the full path, because file2Read was cut down to the bare name
        ' above.
        Add2Recent(openedFile, 10)
        Chk_ResetScale.Enabled = False
        VBar_Scroll.Enabled = False
        Cursor.Current = Cursors.Default
        Exit Sub
NoFile:
        Cursor.Current = Cursors.Default
        MsgBox("The requested file could not be found.  Check file name.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Operator Error")
        Exit Sub
NoRec:
        Cursor.Current = Cursors.Default
        MsgBox("The Lines to Data has not been read as a Number", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Operator Error")
        Exit Sub
' This shared exit is used for a cancelled dialog, a declined header preview and a failed load.
' None of these shows a message.
NextStep:
        Cursor.Current = Cursors.Default

    End Sub

End Class
