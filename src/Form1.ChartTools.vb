' Applies display settings to whichever of five charts the shared field current selects, and
' brings chart 4 or chart 5 to the front. Each settings handler tests current against 1 to 5
' separately and changes only that chart, so a value outside that range changes nothing and the
' other charts keep their settings. The cursor handler flips the shared cursoron flag first and
' then applies it to the current chart only, so a chart behind it keeps its previous cursor state
' until it is current when the button is pressed. GetChart4 and GetChart5 plot an array, fill the
' four range text boxes, run the statistics routines and set current, which every later handler
' here depends on to pick its target.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Chart Tools"
    ''' <summary>
    ''' Turns off 3D drawing only in the first chart area of the current chart; each chart must have
    ''' at least one chart area for the index to succeed. A chart switched to 3D elsewhere keeps it
    ''' until this runs while that chart is current.
    ''' </summary>
    Private Sub DOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOffToolStripMenuItem.Click
        If current = 2 Then
            Chart2.ChartAreas(0).Area3DStyle.Enable3D = False
        End If
        If current = 1 Then
            Chart1.ChartAreas(0).Area3DStyle.Enable3D = False
        End If
        If current = 3 Then
            Chart3.ChartAreas(0).Area3DStyle.Enable3D = False
        End If

        If current = 4 Then
            Chart4.ChartAreas(0).Area3DStyle.Enable3D = False
        End If
        If current = 5 Then
            Chart5.ChartAreas(0).Area3DStyle.Enable3D = False
        End If

    End Sub

    ''' <summary>
    ''' Sets the line thickness of series 0, 1 and 2 of the current chart to 1 pixel, since
    ''' BorderWidth is the line width for line-type series. The chart needs at least three series,
    ''' and any series past index 2 keeps its width.
    ''' </summary>
    Private Sub LT1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT1ToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).BorderWidth = 1
            Chart2.Series(1).BorderWidth = 1
            Chart2.Series(2).BorderWidth = 1
        End If
        If current = 1 Then
            Chart1.Series(0).BorderWidth = 1
            Chart1.Series(1).BorderWidth = 1
            Chart1.Series(2).BorderWidth = 1

        End If
        If current = 3 Then
            Chart3.Series(0).BorderWidth = 1
            Chart3.Series(1).BorderWidth = 1
            Chart3.Series(2).BorderWidth = 1
        End If
        If current = 4 Then
            Chart4.Series(0).BorderWidth = 1
            Chart4.Series(1).BorderWidth = 1
            Chart4.Series(2).BorderWidth = 1
        End If
        If current = 5 Then
            Chart5.Series(0).BorderWidth = 1
            Chart5.Series(1).BorderWidth = 1
            Chart5.Series(2).BorderWidth = 1
        End If
    End Sub

    ''' <summary>
    ''' Same as the 1-pixel handler but with width 2, again on series 0 to 2 of the current chart
    ''' only.
    ''' </summary>
    Private Sub LT2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT2ToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).BorderWidth = 2
            Chart2.Series(1).BorderWidth = 2
            Chart2.Series(2).BorderWidth = 2
        End If
        If current = 1 Then
            Chart1.Series(0).BorderWidth = 2
            Chart1.Series(1).BorderWidth = 2
            Chart1.Series(2).BorderWidth = 2
        End If
        If current = 3 Then
            Chart3.Series(0).BorderWidth = 2
            Chart3.Series(1).BorderWidth = 2
            Chart3.Series(2).BorderWidth = 2
        End If
        If current = 4 Then
            Chart4.Series(0).BorderWidth = 2
            Chart4.Series(1).BorderWidth = 2
            Chart4.Series(2).BorderWidth = 2
        End If
        If current = 5 Then
            Chart5.Series(0).BorderWidth = 2
            Chart5.Series(1).BorderWidth = 2
            Chart5.Series(2).BorderWidth = 2
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with width 4 on the first three series of the current chart.
    ''' </summary>
    Private Sub LT4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT4ToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).BorderWidth = 4
            Chart2.Series(1).BorderWidth = 4
            Chart2.Series(2).BorderWidth = 4
        End If
        If current = 1 Then
            Chart1.Series(0).BorderWidth = 4
            Chart1.Series(1).BorderWidth = 4
            Chart1.Series(2).BorderWidth = 4
        End If
        If current = 3 Then
            Chart3.Series(0).BorderWidth = 4
            Chart3.Series(1).BorderWidth = 4
            Chart3.Series(2).BorderWidth = 4
        End If
        If current = 4 Then
            Chart4.Series(0).BorderWidth = 4
            Chart4.Series(1).BorderWidth = 4
            Chart4.Series(2).BorderWidth = 4
        End If
        If current = 5 Then
            Chart5.Series(0).BorderWidth = 4
            Chart5.Series(1).BorderWidth = 4
            Chart5.Series(2).BorderWidth = 4
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with width 8 on the first three series of the current chart.
    ''' </summary>
    Private Sub LT8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT8ToolStripMenuItem.Click
        If current = 2 Then
            Chart2.Series(0).BorderWidth = 8
            Chart2.Series(1).BorderWidth = 8
            Chart2.Series(2).BorderWidth = 8
        End If
        If current = 1 Then
            Chart1.Series(0).BorderWidth = 8
            Chart1.Series(1).BorderWidth = 8
            Chart1.Series(2).BorderWidth = 8
        End If
        If current = 3 Then
            Chart3.Series(0).BorderWidth = 8
            Chart3.Series(1).BorderWidth = 8
            Chart3.Series(2).BorderWidth = 8
        End If
        If current = 4 Then
            Chart4.Series(0).BorderWidth = 8
            Chart4.Series(1).BorderWidth = 8
            Chart4.Series(2).BorderWidth = 8
        End If
        If current = 5 Then
            Chart5.Series(0).BorderWidth = 8
            Chart5.Series(1).BorderWidth = 8
            Chart5.Series(2).BorderWidth = 8
        End If
    End Sub

    ''' <summary>
    ''' Toggles the user cursor. The shared flag, the toolbar check mark and the on-screen label are
    ''' changed together so they always agree, and then the new flag is pushed into the current
    ''' chart.
    ''' </summary>
    Private Sub TB_Cursors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Cursors.Click
        If cursoron = False Then
            cursoron = True
            TB_Cursors.Checked = True
            Lbl_CursorON.Visible = True
        Else
            TB_Cursors.Checked = False
            cursoron = False
            Lbl_CursorON.Visible = False
        End If


        ' Each chart block enables both the X and Y cursors and drag selection together, so
        ' turning the cursor off also stops the user from selecting a range.
        If current = 2 Then


            Chart2.ChartAreas(0).CursorX.IsUserEnabled = cursoron
            Chart2.ChartAreas(0).CursorX.IsUserSelectionEnabled = cursoron
            Chart2.ChartAreas(0).CursorY.IsUserEnabled = cursoron
            Chart2.ChartAreas(0).CursorY.IsUserSelectionEnabled = cursoron

            ' The cursor step is one 256th of the axis span, so the cursor moves in 256 steps
            ' across the visible range whatever the data scale. For example an axis from 0 to 1024
            ' gives an interval of 4, and a span of 0 gives an interval of 0.
            Chart2.ChartAreas(0).CursorY.Interval = (Chart2.ChartAreas(0).AxisY.Maximum - Chart2.ChartAreas(0).AxisY.Minimum) / 256
            Chart2.ChartAreas(0).CursorX.Interval = (Chart2.ChartAreas(0).AxisX.Maximum - Chart2.ChartAreas(0).AxisX.Minimum) / 256

            ' When the cursor is off the lines are made transparent rather than removed, so a
            ' cursor line left from earlier use is no longer drawn; when on they are drawn blue.
            If cursoron = False Then
                Chart2.ChartAreas(0).CursorX.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart2.ChartAreas(0).CursorX.LineColor = Color.Blue
            End If

            If cursoron = False Then
                Chart2.ChartAreas(0).CursorY.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart2.ChartAreas(0).CursorY.LineColor = Color.Blue
            End If


        End If

        ' Chart 1 gets the same enable, interval and colour steps as chart 2, with the interval
        ' worked out from chart 1's own axis limits.
        If current = 1 Then

            Chart1.ChartAreas(0).CursorX.IsUserEnabled = cursoron
            Chart1.ChartAreas(0).CursorX.IsUserSelectionEnabled = cursoron
            Chart1.ChartAreas(0).CursorY.IsUserEnabled = cursoron
            Chart1.ChartAreas(0).CursorY.IsUserSelectionEnabled = cursoron

            Chart1.ChartAreas(0).CursorY.Interval = (Chart1.ChartAreas(0).AxisY.Maximum - Chart1.ChartAreas(0).AxisY.Minimum) / 256
            Chart1.ChartAreas(0).CursorX.Interval = (Chart1.ChartAreas(0).AxisX.Maximum - Chart1.ChartAreas(0).AxisX.Minimum) / 256

            If cursoron = False Then
                Chart1.ChartAreas(0).CursorX.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart1.ChartAreas(0).CursorX.LineColor = Color.Blue
            End If


            If cursoron = False Then
                Chart1.ChartAreas(0).CursorY.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart1.ChartAreas(0).CursorY.LineColor = Color.Blue
            End If


        End If

        ' Chart 3 repeats the same steps using chart 3's axes.
        If current = 3 Then

            Chart3.ChartAreas(0).CursorX.IsUserEnabled = cursoron
            Chart3.ChartAreas(0).CursorX.IsUserSelectionEnabled = cursoron
            Chart3.ChartAreas(0).CursorY.IsUserEnabled = cursoron
            Chart3.ChartAreas(0).CursorY.IsUserSelectionEnabled = cursoron
            Chart3.ChartAreas(0).CursorY.Interval = (Chart3.ChartAreas(0).AxisY.Maximum - Chart3.ChartAreas(0).AxisY.Minimum) / 256
            Chart3.ChartAreas(0).CursorX.Interval = (Chart3.ChartAreas(0).AxisX.Maximum - Chart3.ChartAreas(0).AxisX.Minimum) / 256

            If cursoron = False Then
                Chart3.ChartAreas(0).CursorX.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart3.ChartAreas(0).CursorX.LineColor = Color.Blue
            End If


            If cursoron = False Then
                Chart3.ChartAreas(0).CursorY.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart3.ChartAreas(0).CursorY.LineColor = Color.Blue
            End If


        End If


        ' Chart 4 repeats the same steps using chart 4's axes.
        If current = 4 Then

            Chart4.ChartAreas(0).CursorX.IsUserEnabled = cursoron
            Chart4.ChartAreas(0).CursorX.IsUserSelectionEnabled = cursoron
            Chart4.ChartAreas(0).CursorY.IsUserEnabled = cursoron
            Chart4.ChartAreas(0).CursorY.IsUserSelectionEnabled = cursoron

            Chart4.ChartAreas(0).CursorY.Interval = (Chart4.ChartAreas(0).AxisY.Maximum - Chart4.ChartAreas(0).AxisY.Minimum) / 256
            Chart4.ChartAreas(0).CursorX.Interval = (Chart4.ChartAreas(0).AxisX.Maximum - Chart4.ChartAreas(0).AxisX.Minimum) / 256

            If cursoron = False Then
                Chart4.ChartAreas(0).CursorX.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart4.ChartAreas(0).CursorX.LineColor = Color.Blue
            End If


            If cursoron = False Then
                Chart4.ChartAreas(0).CursorY.LineColor = Color.Transparent
            End If
            If cursoron = True Then
                Chart4.ChartAreas(0).CursorY.LineColor = Color.Blue
            End If

        End If


        ' The With block uses the same logic on chart 5; every dotted member refers to Chart5.
        If current = 5 Then

            With Chart5
                .ChartAreas(0).CursorX.IsUserEnabled = cursoron
                .ChartAreas(0).CursorX.IsUserSelectionEnabled = cursoron
                .ChartAreas(0).CursorY.IsUserEnabled = cursoron
                .ChartAreas(0).CursorY.IsUserSelectionEnabled = cursoron

                .ChartAreas(0).CursorY.Interval = (.ChartAreas(0).AxisY.Maximum - .ChartAreas(0).AxisY.Minimum) / 256
                .ChartAreas(0).CursorX.Interval = (.ChartAreas(0).AxisX.Maximum - .ChartAreas(0).AxisX.Minimum) / 256

                If cursoron = False Then
                    .ChartAreas(0).CursorX.LineColor = Color.Transparent
                End If
                If cursoron = True Then
                    .ChartAreas(0).CursorX.LineColor = Color.Blue
                End If


                If cursoron = False Then
                    .ChartAreas(0).CursorY.LineColor = Color.Transparent
                End If
                If cursoron = True Then
                    .ChartAreas(0).CursorY.LineColor = Color.Blue
                End If

            End With

        End If
    End Sub



    ''' <summary>
    ''' Builds chart 4 from the sum computed over arr, shows its X and Y extent in the range boxes
    ''' and makes it the current chart.
    ''' </summary>
    Private Function GetChart4(ByRef bins As Single) As Boolean

        ' The wait cursor is reset to the default at the end; an exception in between would leave
        ' it showing.
        Me.Cursor = Cursors.WaitCursor
        ' The bins value goes unchanged to SumCOf, and the result overwrites arr4 each time.
        arr4 = WaveMath.SimpleArithmetic.SumCOf(arr, bins)
        PlotChart4(arr4, "Sum", "X", "Y")
        Chart4.Series(0).Color = Color.SeaGreen
        ' Getstats gets the widest Single bounds, so no range limit is applied. It runs here
        ' before current is set to 4, while GetChart5 calls it after setting current.
        Getstats(Single.MinValue, Single.MaxValue)
        ' The four boxes take the X and Y minimum and maximum of arr4 as WaveStats reports them.
        ' Both GetChart4 and GetChart5 pass 0 as the second argument.
        Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr4, 0).ToString
        Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr4, 0).ToString
        Txt_LowY.Text = WaveStats.GetMe.MinOf(arr4, 0).ToString
        Txt_UpY.Text = WaveStats.GetMe.MaxOf(arr4, 0).ToString

        SubStats4()
        ' Bringing the chart forward and setting current together keeps the visible chart and the
        ' one the menu handlers change the same.
        Chart4.BringToFront()
        current = 4
        ' The histogram button is enabled only after chart 4 has been built.
        TB_Hist.Enabled = True
        Me.Cursor = Cursors.Default
    End Function


    ''' <summary>
    ''' Unlike GetChart4 this computes nothing and plots whatever arr5 already holds, so arr5 must
    ''' be filled before the call.
    ''' </summary>
    Private Function GetChart5() As Boolean

        Me.Cursor = Cursors.WaitCursor
        PlotChart5(arr5, "Sum", "X", "Y")
        Chart5.Series(0).Color = Color.SaddleBrown

        Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr5, 0).ToString
        Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr5, 0).ToString
        Txt_LowY.Text = WaveStats.GetMe.MinOf(arr5, 0).ToString
        Txt_UpY.Text = WaveStats.GetMe.MaxOf(arr5, 0).ToString

        ' Getstats is called after current is set to 5, and then the chart 5 toolbar button is
        ' enabled.
        SubStats5()
        Chart5.BringToFront()
        current = 5
        Getstats(Single.MinValue, Single.MaxValue)
        TB_Chart5.Enabled = True
        Me.Cursor = Cursors.Default
    End Function

#End Region

End Class
