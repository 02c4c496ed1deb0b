' Loads a delimited text file into the form's shared string array, then reads, plots, computes
' statistics, logs the load and adds it to a recent-files list. Ten recent-item menu handlers pass
' their captions into the same loader. The rest of the code works on whichever chart the shared
' field current selects, from 1 to 5. It maps a data-point index to its x and y values, switches
' the drawing style of the first three series, or turns on 3D. For OpenFile the order of its steps
' matters: the file is loaded into starr first, then read, then plotted, then its statistics are
' computed, and only after that are logstats and substats read into the log line.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports PulseView.PlotIO
Imports Microsoft.Win32
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens one data file and runs the whole load-and-plot sequence; when multi is True the path
    ''' box Txt_OpenFile is left untouched, so a caller loading several files can keep its own text
    ''' there. Every exit path puts the cursor back to Default: header refusal, success, load
    ''' failure and runtime error.
    ''' </summary>
    Private Sub OpenFile(ByVal filename As String, Optional ByRef multi As Boolean = False)
        Dim delm As String = Txt_Delm.Text
        Dim dastr As String
        Dim logndat As String
        Dim numlines As Integer
        Dim errx As Boolean = False
        ' Keeps the full path, because filename is cut down to a bare name further on while
        ' Add2Recent still needs the full path.
        Dim openedFile As String = filename
        If delm.ToLower = "tab" Then
            delm = ControlChars.Tab
        End If
        Cursor = Cursors.WaitCursor
        ' From here any runtime error jumps to trouble, including CInt on a non-numeric skip count
        ' and any failure inside the read, plot or stats calls.
        On Error GoTo trouble
        ' When header display is on and SHowHeader returns False, the load stops before any data
        ' is read and nothing below changes.
        If Chk_SHowHeader.Checked Then 'display the header info of the input file
            If SHowHeader(filename) = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        delm = Txt_Delm.Text    'get delimter from textbox
        If delm.ToLower = "tab" Then
            delm = ControlChars.Tab 'be sure to catch various text
        End If
        ' Delimiter words are matched without regard to case, so "TAB", "Space" and "SPC" all
        ' work; any other text, such as "," or ";", is used as typed.
        If (delm.ToLower = "space") Or (delm.ToLower = "spc") Then delm = " "   'r formts of specifing space character

        ' CInt rounds rather than truncates, so "3.6" skips 4 lines, and "2.5" skips 2 because of
        ' banker's rounding; empty or non-numeric text raises an error that lands at trouble.
        numlines = CInt(Txt_Lines2Data.Text)                            'get the number of lines to skip from textbox
        If multi = False Then Txt_OpenFile.Text = filename
        ' The third argument is left at its default; the loaded strings go into the shared field
        ' starr, and errx is tested right after to pick the path.
        starr = PlotIO.File.LoadArray(filename, delm, , numlines, errx)     'call to load array with specifed number of lines to skip
        ' The empty Then branch means a load error falls past the success block straight onto the
        ' trouble label, so the user sees the same message box as for a runtime error.
        If errx Then
        Else
            dastr = System.IO.File.GetLastAccessTime(filename).ToShortDateString ' get date file was last accessed
            ' Builds the stamp as short date, a space, then TimeOfDay, for example a date followed
            ' by " 14:03:27.1234567"; the date part follows the current culture's short date
            ' format.
            logndat = String.Concat(dastr, " ", System.IO.File.GetLastAccessTime(filename).TimeOfDay.ToString) ' time file was last accessed
            ' LastDir and LastFile are set from the full path before filename is overwritten on
            ' the next lines, so these three steps must stay in this order.
            LastDir = FileNames.GiveMe.PathName(filename) 'mark last directory for later default when loading files
            LastFile = FileNames.TakeOff.PathName(filename) ' get the just the file name from the path or directory
            LastFile = FileNames.TakeOff.FileExten(LastFile) ' now strip the extension
            ' From here on filename is the bare name, and it appears in the status text, the plot
            ' call, the log line and the window title.
            filename = FileNames.TakeOff.PathName(filename) 'get only the file name

            TS_APanel.Text = String.Concat(filename, " loaded into a string array.") ' show last load
            ' ReadData has to run between the load and PlotData, which is handed the arr field
            ' rather than starr.
            ReadData(False)   ' reads the data
            PlotData(arr, filename, "time", "volts")   ' plots the time series and fft data
            ' Getstats must come before the log line below, which reads logstats and substats.
            Getstats() ' the stats of the main chart, now shown
            TS_APanel.Text = String.Concat(filename, " has been plotted.") ' show last load and plot
            'log the load for later checks and verification
            Dim logline As String
            ' Log line layout: "O ;" then the name, " ; ", the access stamp, " ; ", logstats, " ; "
            ' and substats.
            logline = String.Concat("O ;", filename, " ; ", logndat, " ; ", logstats, " ; ", substats)
            ' Each successful open adds one log line; a failed load never reaches this point, so
            ' failures are not logged.
            Logger.Input.Add2Log(logline)
            Me.Text = String.Concat("PV: ", FileNames.TakeOff.PathName(filename)) ' show verification object is loaded
            ' Chart1, Chart3, Chart4 and Chart5 are pushed back and Chart2 is not, which leaves
            ' Chart2 on top; PointIndex2Data pairs Chart2 (current = 2) with arr, the array just
            ' plotted.
            Chart1.SendToBack()
            Chart3.SendToBack()
            Chart4.SendToBack()
            Chart5.SendToBack()
            ' The histogram and FFT buttons are turned off after every new load.
            TB_Hist.Enabled = False
            TB_FFT.Enabled = False
            ' Passes the full path kept in openedFile, with a limit of 10 that matches the ten
            ' recent-item handlers Mnu_I0 through Mnu_I9.
            Add2Recent(openedFile, 10) ' add this load to the recent load items menu. limited to max in the program
            ' Calls the equation button's click handler directly with Btn_Equation as sender, so
            ' the same work runs as if the user had clicked it.
            If Chk_UpdateMFiles.Checked = True Then Btn_Equation_Click(Btn_Equation, EventArgs.Empty) ' redo any m files
            Cursor = Cursors.Default
            ' This Return stops the success path from running on into the trouble label below.
            Return
        End If
' Reached either by a runtime error after On Error GoTo or by errx falling through; both show the
' same message and reset the cursor.
trouble:
        MsgBox("There was an error in OpenFile", MsgBoxStyle.Exclamation, "PulseView Error")
        Cursor = Cursors.Default
        Return

    End Sub


    ''' <summary>
    ''' Each recent-item handler passes its menu caption as the path to open, so the item's Text
    ''' must be a full file path; multi stays False, so the path box is updated.
    ''' </summary>
    Private Sub Mnu_I0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I0.Click
        OpenFile(Mnu_I0.Text)

    End Sub

    Private Sub Mnu_I1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I1.Click
        OpenFile(Mnu_I1.Text)

    End Sub

    Private Sub Mnu_I2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I2.Click
        OpenFile(Mnu_I2.Text)

    End Sub

    Private Sub Mnu_I3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I3.Click
        OpenFile(Mnu_I3.Text)

    End Sub

    Private Sub Mnu_I4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I4.Click
        OpenFile(Mnu_I4.Text)

    End Sub

    Private Sub Mnu_I5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I5.Click
        OpenFile(Mnu_I5.Text)

    End Sub

    Private Sub Mnu_I6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I6.Click
        OpenFile(Mnu_I6.Text)

    End Sub

    Private Sub Mnu_I7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I7.Click
        OpenFile(Mnu_I7.Text)

    End Sub

    Private Sub Mnu_I8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I8.Click
        OpenFile(Mnu_I8.Text)

    End Sub

    Private Sub Mnu_I9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu_I9.Click
        OpenFile(Mnu_I9.Text)

    End Sub

    ''' <summary>
    ''' Returns the x and y of data point pointIndex from the array behind the chart selected by current: 1
    ''' arrH, 2 arr, 3 arrF, 4 arr4, 5 arr5. Row 0 holds x and row 1 holds y.
    ''' </summary>
    Private Function PointIndex2Data(ByVal pointIndex As String, ByVal series As String) As String
        ' With Resume Next, a non-numeric pointIndex or an index past the array bounds skips the
        ' failing assignment, so that value stays 0 and the call still returns text.
        On Error Resume Next
        Dim valy, valx As Double
        valy = 0
        valx = 0
        ' For example, with current = 2 and pointIndex "5", valx = arr(0, 5) and valy = arr(1, 5);
        ' a current outside 1 to 5 matches no branch and gives "(0, 0) " in NumbForm's format.
        If current = 2 Then
            valx = arr(0, CInt(pointIndex))
            valy = arr(1, CInt(pointIndex))
        End If
        If current = 1 Then
            valx = arrH(0, CInt(pointIndex))
            valy = arrH(1, CInt(pointIndex))
        End If
        If current = 3 Then
            valx = arrF(0, CInt(pointIndex))
            valy = arrF(1, CInt(pointIndex))
        End If
        If current = 4 Then
            valx = arr4(0, CInt(pointIndex))
            valy = arr4(1, CInt(pointIndex))
        End If
        If current = 5 Then
            valx = arr5(0, CInt(pointIndex))
            valy = arr5(1, CInt(pointIndex))
        End If

        ' The returned text ends with a space after the closing parenthesis, which callers get as
        ' part of the string.
        Return String.Concat("(", NumbForm(valx), ", ", NumbForm(valy), ") ")
    End Function
#Region "Chart TypeChange"

    ''' <summary>
    ''' Sets Line style on series 0, 1 and 2 of the chart chosen by current; other series keep their
    ''' type, and a current outside 1 to 5 changes nothing.
    ''' </summary>
    Private Sub LineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LineToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Line
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the Line handler, with Point markers on the first three series of the
    ''' current chart.
    ''' </summary>
    Private Sub PointToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PointToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Point
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Point
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Point
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Point
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Point
        End If


    End Sub

    ''' <summary>
    ''' Same pattern, with Spline, which draws a smoothed curve through the points of the first
    ''' three series.
    ''' </summary>
    Private Sub SplineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SplineToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Spline
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If


    End Sub

    ''' <summary>
    ''' Same pattern, with Column, which draws vertical bars for the first three series of the
    ''' current chart.
    ''' </summary>
    Private Sub ColumnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ColumnToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Column
        End If


    End Sub

    ''' <summary>
    ''' Same pattern, with Area, which fills the region under each of the first three series.
    ''' </summary>
    Private Sub AreaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AreaToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If


    End Sub

    ''' <summary>
    ''' Same pattern, with the Range chart type on the first three series of the current chart.
    ''' </summary>
    Private Sub RangeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RangeToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart2.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart2.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Range
        End If
        If current = 1 Then
            Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart1.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Range
        End If
        If current = 3 Then
            Chart3.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart3.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart3.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Range
        End If
        If current = 4 Then
            Chart4.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart4.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart4.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Range
        End If
        If current = 5 Then
            Chart5.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart5.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Range
            Chart5.Series(2).ChartType = DataVisualization.Charting.SeriesChartType.Range
        End If


    End Sub

    ''' <summary>
    ''' Only turns 3D on, for the first chart area of the current chart; nothing in this handler
    ''' turns it off again, and a current outside 1 to 5 leaves all charts as they are.
    ''' </summary>
    Private Sub DOnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DOnToolStripMenuItem.Click
        If current = 2 Then
            Chart2.ChartAreas(0).Area3DStyle.Enable3D = True

        End If
        If current = 1 Then
            Chart1.ChartAreas(0).Area3DStyle.Enable3D = True

        End If
        If current = 3 Then
            Chart3.ChartAreas(0).Area3DStyle.Enable3D = True

        End If
        If current = 4 Then
            Chart4.ChartAreas(0).Area3DStyle.Enable3D = True

        End If
        If current = 5 Then
            Chart5.ChartAreas(0).Area3DStyle.Enable3D = True

        End If


    End Sub

#End Region


End Class
