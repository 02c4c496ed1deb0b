' Configures the interactive cursors of five charts and draws two-dimensional Single arrays onto
' Chart2 or Chart4, where row 0 gives X values, each further row is a series and each column is a
' point. The plot button calls ReadData and then hands the form's arr to PlotData. Both plot
' functions share form state. ItsADate switches X to timestamps from arrD or arrD4, and interp
' with Txt_interp switches to resampling through Interpolate into iarr or iarr4. current records
' which chart was last drawn so the Full Scale handler can act on it. Errors in either plot
' function end in a message box and a False result.
Imports System.Management
Imports Microsoft.DirectX.DirectSound

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'start up routine - initialize parameters listed
    Private Sub SetUpCursor()

        With Chart2.ChartAreas(0)
            .CursorY.Interval = 1
            .CursorX.LineColor = Color.Blue
            .CursorX.LineWidth = 2
            .CursorX.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorX.SelectionColor = Color.FromArgb(96, 50, 50, 50)
            .CursorX.IsUserEnabled = cursoron
            .CursorX.IsUserSelectionEnabled = cursoron

            .CursorY.Interval = 1
            .CursorY.LineColor = Color.Blue
            .CursorY.LineWidth = 2
            .CursorY.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            ' The Y selection shade is slightly more opaque than the X one: alpha 96 * 1.25 = 120
            ' against 96, with the Double result converted to the integer argument.
            .CursorY.SelectionColor = Color.FromArgb(96 * 1.25, 50, 50, 50)
            .CursorY.IsUserEnabled = cursoron
            .CursorY.IsUserSelectionEnabled = cursoron

        End With


        With Chart1.ChartAreas(0)

            .CursorY.Interval = 1
            .CursorX.LineColor = Color.Blue
            .CursorX.LineWidth = 2
            .CursorX.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorX.SelectionColor = Color.FromArgb(96, 50, 50, 50)
            .CursorX.IsUserEnabled = cursoron
            .CursorX.IsUserSelectionEnabled = cursoron

            .CursorY.Interval = 1
            .CursorY.LineColor = Color.Blue
            .CursorY.LineWidth = 2
            .CursorY.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorY.SelectionColor = Color.FromArgb(96 * 1.25, 50, 50, 50)
            .CursorY.IsUserEnabled = cursoron
            .CursorY.IsUserSelectionEnabled = cursoron

        End With

        With Chart3.ChartAreas(0)

            .CursorY.Interval = 1
            .CursorX.LineColor = Color.Blue
            .CursorX.LineWidth = 2
            .CursorX.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorX.SelectionColor = Color.FromArgb(96, 50, 50, 50)
            .CursorX.IsUserEnabled = cursoron
            .CursorX.IsUserSelectionEnabled = cursoron

            .CursorY.Interval = 1
            .CursorY.LineColor = Color.Blue
            .CursorY.LineWidth = 2
            .CursorY.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorY.SelectionColor = Color.FromArgb(96 * 1.25, 50, 50, 50)
            .CursorY.IsUserEnabled = cursoron
            .CursorY.IsUserSelectionEnabled = cursoron

        End With

        With Chart4.ChartAreas(0)

            .CursorY.Interval = 1
            .CursorX.LineColor = Color.Blue
            .CursorX.LineWidth = 2
            .CursorX.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorX.SelectionColor = Color.FromArgb(96, 50, 50, 50)
            .CursorX.IsUserEnabled = cursoron
            .CursorX.IsUserSelectionEnabled = cursoron

            .CursorY.Interval = 1
            .CursorY.LineColor = Color.Blue
            .CursorY.LineWidth = 2
            .CursorY.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorY.SelectionColor = Color.FromArgb(96 * 1.25, 50, 50, 50)
            .CursorY.IsUserEnabled = cursoron
            .CursorY.IsUserSelectionEnabled = cursoron

        End With

        With Chart5.ChartAreas(0)

            .CursorY.Interval = 1
            .CursorX.LineColor = Color.Blue
            .CursorX.LineWidth = 2
            .CursorX.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorX.SelectionColor = Color.FromArgb(96, 50, 50, 50)
            .CursorX.IsUserEnabled = cursoron
            .CursorX.IsUserSelectionEnabled = cursoron

            .CursorY.Interval = 1
            .CursorY.LineColor = Color.Blue
            .CursorY.LineWidth = 2
            .CursorY.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
            .CursorY.SelectionColor = Color.FromArgb(96 * 1.25, 50, 50, 50)
            .CursorY.IsUserEnabled = cursoron
            .CursorY.IsUserSelectionEnabled = cursoron

        End With

    End Sub

    'Start plotting
    Private Sub Btn_Plot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The wait cursor is restored even when plotting fails, because PlotData reports its own
        ' errors with a message box instead of throwing.
        Cursor = Cursors.WaitCursor
        ReadData(False)
        PlotData(arr, "This Graph", "time", "volts")
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns True after drawing, or False after the error message, since leaving through erh
    ''' keeps the default result.
    ''' </summary>
    Public Function PlotData(ByRef dat(,) As Single, ByRef title As String, ByRef xtitle As String, ByRef ytitle As String) As Boolean
        ' iarr is reset to a 2 by 2 array first, so a plot without interpolation does not keep the
        ' previous interpolated values.
        ReDim iarr(1, 1)
        On Error GoTo erh
        Dim i As Int32
        ' icols and cols are upper bounds, not counts. For dat declared as (3, 100), icols is 3
        ' and cols is 100, and each loop below inserts 100 points from columns 0 through 99.
        Dim icols As Int32 = UBound(dat, 1)
        Dim cols As Int32 = UBound(dat, 2)

        With Chart2
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()

            ' With exactly three rows (icols = 2) only series 0 gets a legend, and the blocks
            ' further down relabel larger arrays.
            If icols = 2 Then
                .Series(0).LegendText = "Data"
                .Series(1).IsVisibleInLegend = False
                .Series(2).IsVisibleInLegend = False
            End If

            ' Points were cleared above, so inserting at index i appends them in column order.
            If Not ItsADate Then
                .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                If Not interp Then
                    For i = 0 To cols - 1
                        .Series(0).Points.InsertXY(i, dat(0, i), dat(1, i))
                    Next
                End If

                If interp Then
                    ' Non-numeric text makes CInt throw, which goes to erh.
                    Dim nc As Int32 = CInt(Txt_interp.Text)
                    ' Interpolate must return at least nc columns in rows 0 and 1, because the
                    ' loop reads iarr up to column nc - 1. Only series 0 is resampled; rows 2 and
                    ' 3 are still drawn from dat below.
                    iarr = Interpolate(dat, nc)
                    For i = 0 To nc - 1
                        .Series(0).Points.InsertXY(i, iarr(0, i), iarr(1, i))
                    Next i
                End If

            End If

            ' The axis title depends only on the Hour of the final timestamp arrD(cols - 1),
            ' so arrD must hold at least cols entries.
            If (ItsADate) Then
                ' Exactly one of the two branches runs, since Hour is 0 to 23. A last timestamp at
                ' 14:30 has Hour 14 and gives "Time (Days)", while 00:45 has Hour 0 and gives
                ' "Time (per Day)".
                If arrD(cols - 1).Hour >= 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                    Chart2.ChartAreas(0).AxisX.Title = "Time (Days)"
                End If

                If arrD(cols - 1).Hour < 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Time
                    ' The later assignment is the one that stays, so this branch leaves the series
                    ' with Single X values.
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Single
                    Chart2.ChartAreas(0).AxisX.Title = "Time (per Day)"
                End If

                For i = 0 To cols - 1
                    ' Dates from arrD replace row 0 as X values, while Y still comes from row 1 of
                    ' dat.
                    .Series(0).Points.InsertXY(i, arrD(i), dat(1, i))
                Next
            End If

            current = 2 ' Full Scale acts on the chart that current names
            ' The first call rescales when scrolling is off and the axis is not retained, and the
            ' second when scrolling is on and a reset is requested. Both run after series 0 is
            ' filled but before the Imag and Blue series are added.
            If (Not VBar_Scroll.Enabled And Not Chk_RetainAxis.Checked) Then Btn_FullScale_Click(Btn_FullScale, EventArgs.Empty)

            If (VBar_Scroll.Enabled And Chk_ResetScale.Checked) Then Btn_FullScale_Click(Btn_FullScale, EventArgs.Empty)

            ' Row 2 goes to series 1 against raw row 0 X values and the original column count,
            ' whatever ItsADate and interp chose for series 0.
            If icols > 2 Then
                .Series(0).LegendText = "Real"
                .Series(1).LegendText = "Imag"
                .Series(2).IsVisibleInLegend = False
                .Series(1).IsVisibleInLegend = True


                For i = 0 To cols - 1
                    .Series(1).Points.InsertXY(i, dat(0, i), dat(2, i))
                Next

            End If


            ' With four or more rows the legend set just above is overwritten, so rows 1, 2 and 3
            ' show as Red, Green and Blue; series 1 was already filled from row 2 by the previous
            ' block.
            If icols > 3 Then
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

        ' current is set to 2 only after a successful plot, so later Full Scale actions target
        ' Chart2.
        Chart2.BringToFront()
        current = 2
        Return True

erh:
        ' After the message, execution reaches End Function with no Return, so the result is
        ' False, and points inserted before the failure stay on the chart.
        MsgBox("Error in PlotData.  May be the result of an out-of-bounds parameter.", MsgBoxStyle.Exclamation, "Plot Window Error")
    End Function


    ''' <summary>
    ''' Runs the same steps as PlotData against Chart4, using its own interpolation buffer iarr4 and
    ''' timestamps arrD4.
    ''' </summary>
    Public Function PlotChart4(ByRef dat(,) As Single, ByRef title As String, ByRef xtitle As String, ByRef ytitle As String) As Boolean
        ReDim iarr4(1, 1)

        On Error GoTo erh
        Dim i As Int32
        Dim icols As Int32 = UBound(dat, 1)
        Dim cols As Int32 = UBound(dat, 2)

        With Chart4
            .Series(0).Points.Clear()
            .Series(1).Points.Clear()
            .Series(2).Points.Clear()

            If icols = 2 Then
                .Series(0).LegendText = "Data"
                .Series(1).IsVisibleInLegend = False
                .Series(2).IsVisibleInLegend = False
            End If

            If Not ItsADate Then
                .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                If Not interp Then
                    For i = 0 To cols - 1
                        .Series(0).Points.InsertXY(i, dat(0, i), dat(1, i))
                    Next
                End If

                If interp Then
                    ' Txt_interp is the same box PlotData reads, so both charts resample to the
                    ' same point count.
                    Dim nc As Int32 = CInt(Txt_interp.Text)
                    iarr4 = Interpolate(dat, nc)
                    For i = 0 To nc - 1
                        .Series(0).Points.InsertXY(i, iarr4(0, i), iarr4(1, i))
                    Next i
                End If

            End If

            If (ItsADate) Then
                ' Only the Hour of the last used timestamp arrD4(cols - 1) picks the axis title,
                ' so arrD4 must hold at least cols entries.
                If arrD4(cols - 1).Hour >= 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Auto
                    .ChartAreas(0).AxisX.Title = "Time (Days)"
                End If

                If arrD4(cols - 1).Hour < 1 Then
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Time
                    .Series(0).XValueType = DataVisualization.Charting.ChartValueType.Single
                    .ChartAreas(0).AxisX.Title = "Time (per Day)"
                End If

                For i = 0 To cols - 1
                    .Series(0).Points.InsertXY(i, arrD4(i), dat(1, i))
                Next
            End If

            ' Unlike PlotData, there is no retain-axis check here, and current is not set to 4
            ' until plotting ends. The Full Scale call therefore runs while current still names
            ' the previously drawn chart.
            If (VBar_Scroll.Enabled And Chk_ResetScale.Checked) Then Btn_FullScale_Click(Btn_FullScale, EventArgs.Empty)

            If icols > 2 Then
                .Series(0).LegendText = "Real"
                .Series(1).LegendText = "Imag"
                .Series(2).IsVisibleInLegend = False
                .Series(1).IsVisibleInLegend = True


                For i = 0 To cols - 1
                    .Series(1).Points.InsertXY(i, dat(0, i), dat(2, i))
                Next

            End If


            If icols > 3 Then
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

        Chart4.BringToFront()
        ' current now names Chart4, so later Full Scale actions act on this chart.
        current = 4
        Return True

erh:
        ' Uses the same message as PlotData, and the function again returns False.
        MsgBox("Error in PlotData.  May be the result of an out-of-bounds parameter.", MsgBoxStyle.Exclamation, "Plot Window Error")

    End Function


End Class
