' Turns the form's parsed text tables into numeric x/y arrays and draws such arrays on the form's
' charts. ReadData and ReadData4 take a string grid (first index column, second index row), pick
' the X and Y columns from the text boxes, keep usable rows and track the Y range, then refresh
' statistics and the axis-limit boxes. The plot routines take a numeric array whose first index
' selects x, y and any extra series and whose second index is the point, and fill the matching
' chart. Form fields tie them together: ItsADate, set by the readers, makes PlotChart5 use date
' x-values; interp routes points through Interpolate; current records the chart last shown and
' picks which SubStats routine a later read runs; the histogram and FFT plots clear UseSubStats.
Imports System.Math
Imports System.IO
Imports Microsoft.DirectX.DirectSound

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'for reading multi-column files

    'for data arrays (Chart2 is x,y for graph, hence dims=2)

    Public Function PlotChart5(ByRef dat(,) As Single, ByRef title As String, ByRef xtitle As String, ByRef ytitle As String) As Boolean
        ' Fills Chart5 from dat: row 0 is x, row 1 the first series, and rows 2 and 3, when
        ' present, the second and third series. Points run from 0 to cols-1, so the last column is
        ' a spare slot, matching how the readers size their arrays. Any runtime error jumps to
        ' PlotError, and both exits return False.
        Dim i, nchan, cols As Integer

        ' iarr5 is reset to a small array on each call and only receives Interpolate's result on
        ' the interp path.
        ReDim iarr5(1, 1)

        On Error GoTo PlotError
        ' nchan is the highest row index, so an array dimensioned (2, n), as the readers build it,
        ' gives nchan = 2 and a single "Data" series.
        nchan = UBound(dat, 1)        'no. channels
        cols = UBound(dat, 2)      'no elements 0-indexed, but treated as column #.  Matrix is n+1x #pts

        With Chart5
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()

            If nchan = 2 Then
                .Series(0).LegendText = "Data"
                .Series(1).IsVisibleInLegend = False
                .Series(2).IsVisibleInLegend = False
            End If

            If ItsADate = False Then
                .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                If interp = False Then
                    For i = 0 To cols - 1
                        .Series(0).Points.InsertXY(i, dat(0, i), dat(1, i))
                    Next
                Else
                    ' Txt_interp is converted implicitly; a non-numeric entry raises an error and
                    ' ends at PlotError. The loop reads j columns of Interpolate's result, so that
                    ' result needs at least j columns.
                    Dim j As Integer = Txt_interp.Text
                    iarr5 = Interpolate(dat, j)
                    For i = 0 To j - 1
                        .Series(0).Points.InsertXY(i, iarr5(0, i), iarr5(1, i))
                    Next
                End If


            End If

            ' Date mode ignores interp and takes x from arrD, so arrD needs at least cols entries.
            ' The axis title follows the hour of the last plotted timestamp: a last value at 03:15
            ' has Hour 3 and gives "Time (Days)", one at 00:40 has Hour 0 and gives "Time (per
            ' Day)".
            If ItsADate = True Then
                If arrD(cols - 1).Hour >= 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                    .ChartAreas(0).AxisX.Title = "Time (Days)"
                End If
                If arrD(cols - 1).Hour < 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Time
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Single
                    .ChartAreas(0).AxisX.Title = "Time (per Day)"
                End If

                For i = 0 To cols - 1
                    .Series(0).Points.InsertXY(i, arrD(i), dat(1, i))
                Next
            End If

            ' This rescale runs before series 1 and 2 are filled below.
            If VBar_Scroll.Enabled And Chk_ResetScale.Checked = True Then
                current = 5 ' Full Scale acts on the chart that current names
                Btn_FullScale_Click(Btn_FullScale, EventArgs.Empty)
            End If

            ' With nchan = 3, row 2 becomes a second series; with nchan above 3 the block below
            ' also relabels the first two series and adds row 3, replacing the labels set here.
            If nchan > 2 Then
                .Series(0).LegendText = "Real"
                .Series(1).LegendText = "Imag"

                .Series(2).IsVisibleInLegend = False
                .Series(1).IsVisibleInLegend = True
                For i = 0 To cols - 1
                    .Series(1).Points.InsertXY(i, dat(0, i), dat(2, i))
                Next
            End If

            If nchan > 3 Then
                .Series(0).LegendText = "Red"
                .Series(1).LegendText = "Green"
                .Series(2).LegendText = "Blue"

                .Series(2).IsVisibleInLegend = True
                .Series(1).IsVisibleInLegend = True
                For i = 0 To cols - 1
                    .Series(2).Points.InsertXY(i, dat(0, i), dat(3, i))
                Next
            End If


        End With
        Chart5.BringToFront()
        ' A later ReadData with UseSubStats set will call SubStats5; unlike PlotHist and PlotFFT,
        ' this routine leaves UseSubStats unchanged.
        current = 5
        Return False
PlotError:
        MsgBox("Error in PlotData.  May be the result of an out-of-bounds parameter.", MsgBoxStyle.Exclamation, "Plot Window Error")
        Return False
    End Function

    Public Function PlotHist(ByRef dat(,) As Single, ByRef title As String, ByRef xtitle As String, ByRef ytitle As String) As Boolean
        ' Draws rows 0 and 1 of dat as the only series of Chart1, with the same spare-last-column
        ' convention as PlotChart5; rows beyond 1 are ignored. Axis titles come from the
        ' arguments.
        Dim i, nchan, cols As Integer

        On Error GoTo PlotError
        nchan = UBound(dat, 1)        'no. channels
        cols = UBound(dat, 2)      'no elements 0-indexed, but treated as column #.  Matrix is n+1x #pts

        With Chart1
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()

            .ChartAreas(0).AxisX.Title = xtitle
            .ChartAreas(0).AxisY.Title = ytitle

            If nchan = 2 Then
                .Series(0).LegendText = "Hist"
                .Series(1).IsVisibleInLegend = False
                .Series(2).IsVisibleInLegend = False
            End If

            For i = 0 To cols - 1
                .Series(0).Points.InsertXY(i, dat(0, i), dat(1, i))
            Next

        End With
        Chart1.BringToFront()
        ' Clearing UseSubStats makes later reads skip the SubStats dispatch until the flag is set
        ' again.
        UseSubStats = False
        current = 1
        Return False
PlotError:
        MsgBox("Error in PlotData.  May be the result of an out-of-bounds parameter.", MsgBoxStyle.Exclamation, "Plot Window Error")
        Return False
    End Function

    Public Function PlotFFT(ByRef dat(,) As Single, ByRef title As String, ByRef xtitle As String, ByRef ytitle As String) As Boolean
        ' Works like the non-date path of PlotChart5 but on Chart3: row 0 against row 1 only,
        ' optionally through Interpolate with the point count from Txt_interp, and iarrF holds the
        ' interpolated result.
        Dim i, nchan, cols As Integer

        ReDim iarrF(1, 1)

        On Error GoTo PlotError
        nchan = UBound(dat, 1)        'no. channels
        cols = UBound(dat, 2)      'no elements 0-indexed, but treated as column #.  Matrix is n+1x #pts

        With Chart3
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()

            .ChartAreas(0).AxisX.Title = xtitle
            .ChartAreas(0).AxisY.Title = ytitle

            If nchan = 2 Then
                .Series(0).LegendText = "FFT"
                .Series(1).IsVisibleInLegend = False
                .Series(2).IsVisibleInLegend = False
            End If

            If interp = False Then
                For i = 0 To cols - 1
                    .Series(0).Points.InsertXY(i, dat(0, i), dat(1, i))
                Next
            Else
                Dim j As Integer = Txt_interp.Text
                iarrF = Interpolate(dat, j)
                For i = 0 To j - 1
                    .Series(0).Points.InsertXY(i, iarrF(0, i), iarrF(1, i))
                Next

            End If


        End With
        Chart3.BringToFront()
        UseSubStats = False
        current = 3
        Return False
PlotError:
        MsgBox("Error in PlotFFT.  May be the result of an out-of-bounds parameter.", MsgBoxStyle.Exclamation, "Plot Window Error")
        Return False
    End Function

    ''' <summary>
    ''' The file name is built from the current time, down to the minute, each field zero-padded.
    ''' </summary>
    Private Sub AutoSaveLog()
        Dim sfile As String
        Dim sdate As String

        ' At 14:05 the last four digits of the stamp are 1405.
        sdate = Date.Now.ToString("yyyyMMddHHmm")
        sfile = "ScopeCommLog" & sdate & ".rtf"


        ' The name is handed to Frm_Log before the modal ShowDialog, and focus returns to this
        ' form only after the dialog closes.
        Frm_Log.sfile = sfile
        Frm_Log.ShowDialog()
        Me.Focus()
    End Sub

    Private Sub Btn_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Passing False keeps the column choices typed in the X and Y boxes.
        ReadData(False)

    End Sub

    ''' <summary>
    ''' Builds arr from the string grid starr, where nchan is the highest column index and ncol the
    ''' highest row index. It never assigns its result, so every path returns False; callers see the
    ''' outcome only through arr and the form fields.
    ''' </summary>
    Private Function ReadData(ByRef init As Boolean) As Boolean
        Dim nchan As Integer
        Dim ncol As Integer
        Dim ydata As Integer
        Dim xdata As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Ymax As Single
        Dim Ymin As Single

        ' Starting at the opposite extremes lets the first kept value set both Ymax and Ymin.
        Ymax = Single.MinValue
        Ymin = Single.MaxValue

        nchan = UBound(starr, 1)  '# columns -1
        ncol = UBound(starr, 2)   '# rows - 1

        ItsADate = False

        '#Elements is ncol+1 (0.ncol), #columns nchan+1
        ReDim arr(2, ncol)

        ' Column boxes that are empty or not numbers go to FileError as well.
        On Error GoTo FileError
        'asks for column b/c input displayed starting zero (H column = 7)
        If Txt_Xcolumn.Text.ToLower <> "ind" Then
            ' The text is converted implicitly; "ind", in any case, leaves xdata at 0 and is
            ' tested again below.
            xdata = Txt_Xcolumn.Text
        End If

        ' Only X is clamped; a negative Y index passes the check below but fails on the first
        ' starr read and lands at FileError.
        If xdata < 0 Then
            xdata = 0
        End If

        If init = True Then
            xdata = 0
        End If

        ' The Y box is converted before init can override it, so an unparsable X or Y box ends at
        ' FileError even when init is True.
        ydata = Txt_YColumn.Text

        '2nd column index, probably 2
        If init = True Then
            ydata = 2
        End If

        ' Both indexes must be at most nchan; "ind" needs no X column.
        If (ydata <= nchan) Then
            If (Txt_Xcolumn.Text.ToLower = "ind") Or (xdata <= nchan) Then
            Else
                MsgBox("Requested X Column exceeds the number of columns in data set.", MsgBoxStyle.Exclamation, "User Error")
                Exit Function
            End If

            'arr(0,) is channels (xvalues), arr(1,) is ydata
            j = 1
            ' ItsADate was cleared above and this routine never sets it, so exactly one of the
            ' next two loops runs, chosen by the X box. A row is kept only if both cells are
            ' numeric. ReDim Preserve grows arr to j before writing slot j-1, leaving one spare
            ' trailing column: with rows "1,5", "x,7", "3,9", the first and third are stored at
            ' slots 0 and 1 and arr ends as arr(2, 2). If no row qualifies, arr keeps its
            ' zero-filled size from the earlier ReDim.
            If Txt_Xcolumn.Text.ToLower <> "ind" And ItsADate = False Then
                On Error GoTo FileError
                For i = 0 To ncol - 1
                    If IsNumeric(starr(xdata, i)) And IsNumeric(starr(ydata, i)) Then
                        ReDim Preserve arr(2, j)
                        arr(0, j - 1) = starr(xdata, i)
                        arr(1, j - 1) = starr(ydata, i)
                        If arr(1, j - 1) > Ymax Then
                            Ymax = arr(1, j - 1)
                        End If
                        If arr(1, j - 1) < Ymin Then
                            Ymin = arr(1, j - 1)
                        End If
                        j = j + 1
                    End If
                Next
            End If

            ' In "ind" mode x is the running count of kept rows, so skipped rows leave no gap: if
            ' only rows 0, 2 and 3 hold numbers, their x values are 0, 1 and 2.
            If Txt_Xcolumn.Text.ToLower = "ind" And ItsADate = False Then
                On Error GoTo FileError
                For i = 0 To ncol - 1
                    If IsNumeric(starr(ydata, i)) Then
                        ReDim Preserve arr(2, j)
                        arr(0, j - 1) = j - 1
                        arr(1, j - 1) = starr(ydata, i)
                        If arr(1, j - 1) > Ymax Then
                            Ymax = arr(1, j - 1)
                        End If
                        If arr(1, j - 1) < Ymin Then
                            Ymin = arr(1, j - 1)
                        End If

                        j = j + 1
                    End If
                Next
            End If

            ' With no kept points Ymin is still Single.MaxValue, so IsNeg becomes False.
            IsNeg = Ymin <= 0

            'UBound(matrix,1)=1 will result in reading of this Xcolumn index
            GetStats(Single.MinValue, Single.MaxValue)

            ' Refreshes the sub-range statistics of whichever chart current names.
            If UseSubStats = True Then
                If current = 2 Then SubStats2()
                If current = 1 Then SubStats1()
                If current = 3 Then SubStats3()
                If current = 4 Then SubStats4()
                If current = 5 Then SubStats5()

            End If

            ' While the scrollbar is disabled, the limit boxes show the data extents; with no kept
            ' points the Y boxes show the starting extremes.
            If VBar_Scroll.Enabled = False Then
                Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr, 0).ToString
                Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr, 0).ToString
                Txt_LowY.Text = Ymin.ToString
                Txt_UpY.Text = Ymax.ToString
            End If

            Txt_SP.Visible = False
            Exit Function

' Any runtime error after On Error lands here, including an out-of-range column index, so the
' message is not limited to conversion failures.
FileError:
            MsgBox("An error occurred when converting the strings to numbers.  Check file.", MsgBoxStyle.Exclamation, "PulseView Error")
            Exit Function
        Else
            MsgBox("Requested Y Column exceeds the number of columns in data set.", MsgBoxStyle.Exclamation, "User Error")
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Same column selection, validation, filtering and statistics as ReadData, but reads starr4
    ''' into arr4 and adds a date mode that fills arrD4 and sets ItsADate. It never assigns its
    ''' result, so every path returns False.
    ''' </summary>
    Private Function ReadData4(ByRef init As Boolean) As Boolean
        Dim nchan As Integer
        Dim ncol As Integer
        Dim ydata As Integer
        Dim xdata As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Ymax As Single
        Dim Ymin As Single

        Ymax = Single.MinValue
        Ymin = Single.MaxValue

        nchan = UBound(starr4, 1)  '# columns -1
        ncol = UBound(starr4, 2)   '# rows - 1

        ItsADate = False

        '#Elements is ncol+1 (0.ncol), #columns nchan+1
        ReDim arr4(2, ncol)

        On Error GoTo FileError
        'asks for column b/c input displayed starting zero (H column = 7)
        If Txt_Xcolumn.Text.ToLower <> "ind" Then
            xdata = Txt_Xcolumn.Text
        End If

        If xdata < 0 Then
            xdata = 0
        End If

        If init = True Then
            xdata = 0
        End If

        ydata = Txt_YColumn.Text

        '2nd column index, probably 2
        If init = True Then
            ydata = 2
        End If

        If (ydata <= nchan) Then
            If (Txt_Xcolumn.Text.ToLower = "ind") Or (xdata <= nchan) Then
            Else
                MsgBox("Requested X Column exceeds the number of columns in data set.", MsgBoxStyle.Exclamation, "User Error")
                Exit Function
            End If

            ' Date mode is chosen from the first row's X cell alone. It keeps every row: x is the
            ' row index i, and y is converted with no IsNumeric check, so a non-numeric Y cell
            ' ends at FileError. A timestamp goes into arrD4 only where that row's X cell is a
            ' date; other entries keep the default Date. arr4 keeps its size from the ReDim above,
            ' so slot ncol is the spare column, and ItsADate = True skips both loops below.
            If Txt_Xcolumn.Text.ToLower <> "ind" And IsDate(starr4(xdata, 0)) Then
                On Error GoTo FileError
                ItsADate = True
                ReDim arrD4(ncol)
                For i = 0 To ncol - 1
                    arr4(0, i) = i
                    arr4(1, i) = starr4(ydata, i)
                    If (IsDate(starr4(xdata, i))) Then
                        arrD4(i) = starr4(xdata, i)
                    End If

                    If arr4(1, i) > Ymax Then
                        Ymax = arr4(1, i)
                    End If
                    If arr4(1, i) < Ymin Then
                        Ymin = arr4(1, i)
                    End If
                Next
            End If

            'arr(0,) is channels (xvalues), arr(1,) is ydata
            j = 1
            ' In numeric and "ind" modes the filtering and spare-column growth work as in
            ' ReadData.
            If Txt_Xcolumn.Text.ToLower <> "ind" And ItsADate = False Then
                On Error GoTo FileError
                For i = 0 To ncol - 1
                    If IsNumeric(starr4(xdata, i)) And IsNumeric(starr4(ydata, i)) Then
                        ReDim Preserve arr4(2, j)
                        arr4(0, j - 1) = starr4(xdata, i)
                        arr4(1, j - 1) = starr4(ydata, i)
                        If arr4(1, j - 1) > Ymax Then
                            Ymax = arr4(1, j - 1)
                        End If
                        If arr4(1, j - 1) < Ymin Then
                            Ymin = arr4(1, j - 1)
                        End If
                        j = j + 1
                    End If
                Next
            End If

            If Txt_Xcolumn.Text.ToLower = "ind" And ItsADate = False Then
                On Error GoTo FileError
                For i = 0 To ncol - 1
                    If IsNumeric(starr4(ydata, i)) Then
                        ReDim Preserve arr4(2, j)
                        arr4(0, j - 1) = j - 1
                        arr4(1, j - 1) = starr4(ydata, i)
                        If arr4(1, j - 1) > Ymax Then
                            Ymax = arr4(1, j - 1)
                        End If
                        If arr4(1, j - 1) < Ymin Then
                            Ymin = arr4(1, j - 1)
                        End If

                        j = j + 1
                    End If
                Next
            End If

            ' IsNeg is only ever set here, never cleared, so a True left by an earlier read
            ' persists when Ymin is above zero.
            If Ymin <= 0 Then
                IsNeg = True
            End If

            'UBound(matrix,1)=1 will result in reading of this Xcolumn index
            GetStats(Single.MinValue, Single.MaxValue)

            If UseSubStats = True Then
                If current = 2 Then SubStats2()
                If current = 1 Then SubStats1()
                If current = 3 Then SubStats3()
                If current = 4 Then SubStats4()
                If current = 5 Then SubStats5()
            End If

            ' The X extents come from arr4, so in date mode they are row indexes, not timestamps.
            If VBar_Scroll.Enabled = False Then
                Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr4, 0).ToString
                Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr4, 0).ToString
                Txt_LowY.Text = Ymin.ToString
                Txt_UpY.Text = Ymax.ToString
            End If

            Txt_SP.Visible = False
            Exit Function

' Reached from any runtime error after On Error, such as a non-numeric Y cell in date mode.
FileError:
            MsgBox("An error occurred when converting the strings to numbers.  Check file.", MsgBoxStyle.Exclamation, "PulseView Error")
            Exit Function
        Else
            MsgBox("Requested Y Column exceeds the number of columns in data set.", MsgBoxStyle.Exclamation, "User Error")
            Exit Function
        End If
    End Function

End Class
