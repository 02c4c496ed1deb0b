' Rescales the active chart's axes from four typed bounds and then computes statistics over only
' the points that the x bounds enclose. The click handler picks one of five charts by the shared
' current value and checks that all four text boxes hold numbers. It then maps the x bounds from
' data units onto 1-based point positions, sets the axes and calls the matching SubStats routine.
' Each SubStats routine reads row 0 of its own array as x, finds the column window between the x
' bounds and passes it to WaveStats.PartialStats. The results go to the sub-stat text boxes, the
' status panel and the shared substats string, while UseSubStats records whether a window was
' measured.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.IO.Ports
Imports System.Media
Imports Microsoft.DirectX.DirectSound

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rescales only the chart selected by current (1 to 5); any other value changes no axis but
    ''' still restores the cursor and hides Txt_SP. Each branch ends by calling its SubStats
    ''' routine, which reads the same boxes again, so the axes and the statistics use the same
    ''' bounds.
    ''' </summary>
    Private Sub Btn_SetScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SetScale.Click
        Dim XMax As Single
        Dim XMin As Single
        Dim c As Integer


        Cursor = Windows.Forms.Cursors.WaitCursor
        ' Column bound of arr, used by the main chart branch; branches 1, 3, 4 and 5 replace it
        ' with their own array's bound.
        c = UBound(arr, 2)          'Col
        ' The arithmetic below subtracts numbers straight from the Text properties by implicit
        ' conversion, so a non-numeric box must be caught here; the first bad box shows the
        ' message and exits with no chart changed.
        If Not IsNumeric(Txt_LowX.Text) Then
            MsgBox("There was an error in SetScale", MsgBoxStyle.Exclamation, "PulseView Error")
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If
        If Not IsNumeric(Txt_LowY.Text) Then
            MsgBox("There was an error in SetScale", MsgBoxStyle.Exclamation, "PulseView Error")
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If Not IsNumeric(Txt_UpX.Text) Then
            MsgBox("There was an error in SetScale", MsgBoxStyle.Exclamation, "PulseView Error")
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If Not IsNumeric(Txt_UpY.Text) Then
            MsgBox("There was an error in SetScale", MsgBoxStyle.Exclamation, "PulseView Error")
            Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If current = 2 Then

            With Chart2
                ' XMinOf and XMaxOf give the data-unit x range the bounds are measured against;
                ' the map below sends XMin to position 1 and XMax to position c.
                XMin = WaveStats.GetMe.XMinOf(arr, 0)
                XMax = WaveStats.GetMe.XMaxOf(arr, 0)
                ' An interpolated plot holds the points of iarr instead.
                If UBound(iarr, 2) > 1 Then c = UBound(iarr, 2)

                ' Linear map from data x to point position, kept fractional: with XMin 0, XMax 10
                ' and c 100, a low bound of 2.5 gives 1 + 2.5 * 99 / 10 = 25.75.
                .ChartAreas(0).AxisX.Minimum = 1 + (Txt_LowX.Text - XMin) * (c - 1) / (XMax - XMin)
                .ChartAreas(0).AxisX.Maximum = 1 + (Txt_UpX.Text - XMin) * (c - 1) / (XMax - XMin)
                ' Y limits are taken in data units exactly as typed.
                .ChartAreas(0).AxisY.Minimum = Txt_LowY.Text
                .ChartAreas(0).AxisY.Maximum = Txt_UpY.Text
                .ChartAreas(0).RecalculateAxesScale()
                SubStats2()
            End With
        End If

        If current = 1 Then

            With Chart1
                ' The histogram branch ignores the default c and any interpolated array, using
                ' arrH's own column bound.
                c = UBound(arrH, 2)          'Cols
                XMin = WaveStats.GetMe.XMinOf(arrH, 0)
                XMax = WaveStats.GetMe.XMaxOf(arrH, 0)

                ' Unlike the main chart, this map uses c rather than c - 1 and rounds with CInt,
                ' which rounds halves to even: XMin 0, XMax 10, c 100 and a low bound of 2.5 give
                ' CInt(26) = 26, and a bound equal to XMax maps to c + 1.
                .ChartAreas(0).AxisX.Minimum = CInt(1 + (Txt_LowX.Text - XMin) * c / (XMax - XMin))
                .ChartAreas(0).AxisX.Maximum = CInt(1 + (Txt_UpX.Text - XMin) * c / (XMax - XMin))
                ' The lower y limit is pinned to 0, so Txt_LowY is validated but not used in this
                ' branch.
                .ChartAreas(0).AxisY.Minimum = 0
                .ChartAreas(0).AxisY.Maximum = Txt_UpY.Text
                .ChartAreas(0).RecalculateAxesScale()
                SubStats1()
            End With
        End If

        If current = 3 Then

            With Chart3
                'Get The Max and Min from F.
                c = UBound(arrF, 2)          'Cols
                ' Same rounded mapping and zero y floor as the histogram branch, applied to arrF.
                XMin = WaveStats.GetMe.XMinOf(arrF, 0)
                XMax = WaveStats.GetMe.XMaxOf(arrF, 0)

                .ChartAreas(0).AxisX.Minimum = CInt(1 + (Txt_LowX.Text - XMin) * c / (XMax - XMin))
                .ChartAreas(0).AxisX.Maximum = CInt(1 + (Txt_UpX.Text - XMin) * c / (XMax - XMin))
                .ChartAreas(0).AxisY.Minimum = 0
                .ChartAreas(0).AxisY.Maximum = Txt_UpY.Text
                .ChartAreas(0).RecalculateAxesScale()
                SubStats3()
            End With
        End If

        If current = 4 Then
            With Chart4
                XMin = WaveStats.GetMe.XMinOf(arr4, 0)
                XMax = WaveStats.GetMe.XMaxOf(arr4, 0)
                ' iarr4 wins when its column bound exceeds 1, so an interpolated second wave is
                ' scaled by its own point count while XMin and XMax still come from arr4.
                c = UBound(arr4, 2)
                If UBound(iarr4, 2) > 1 Then c = UBound(iarr4, 2)

                .ChartAreas(0).AxisX.Minimum = 1 + (Txt_LowX.Text - XMin) * (c - 1) / (XMax - XMin)
                .ChartAreas(0).AxisX.Maximum = 1 + (Txt_UpX.Text - XMin) * (c - 1) / (XMax - XMin)
                .ChartAreas(0).AxisY.Minimum = Txt_LowY.Text
                .ChartAreas(0).AxisY.Maximum = Txt_UpY.Text
                .ChartAreas(0).RecalculateAxesScale()
                SubStats4()
            End With
        End If
        If current = 5 Then

            With Chart5
                XMin = WaveStats.GetMe.XMinOf(arr5, 0)
                XMax = WaveStats.GetMe.XMaxOf(arr5, 0)
                c = UBound(arr5, 2)
                ' As in branch 4, iarr5's bound replaces arr5's when it exceeds 1, with the x
                ' range still taken from arr5.
                If UBound(iarr5, 2) > 1 Then c = UBound(iarr5, 2)

                .ChartAreas(0).AxisX.Minimum = 1 + (Txt_LowX.Text - XMin) * (c - 1) / (XMax - XMin)
                .ChartAreas(0).AxisX.Maximum = 1 + (Txt_UpX.Text - XMin) * (c - 1) / (XMax - XMin)
                .ChartAreas(0).AxisY.Minimum = Txt_LowY.Text
                .ChartAreas(0).AxisY.Maximum = Txt_UpY.Text
                .ChartAreas(0).RecalculateAxesScale()
                SubStats5()
            End With
        End If

        ' Reached on every path that passes the checks without a runtime error, clearing the wait
        ' cursor; Txt_SP is hidden whichever chart was scaled.
        Cursor = Windows.Forms.Cursors.Default
        Txt_SP.Visible = False

    End Sub

    ''' <summary>
    ''' Measures the histogram columns whose row-0 values lie between the x bounds, or only clears
    ''' UseSubStats when the bounds span the whole data.
    ''' </summary>
    Private Sub SubStats1()


        Dim c, Chan1, Chan2, NP, Indx As Integer
        Dim up_x, low_x, maxval, minval, meanval, FWHM, StDev As Single

        c = UBound(arrH, 2)          'Col
        Dim checkH As Single
        checkH = 0
        Dim checkL As Single
        ' checkL is never assigned, so it passes 0 just as checkH does.
        Dim dataL As Single = WaveStats.GetMe.XMinOf(arrH, checkL)
        Dim dataH As Single = WaveStats.GetMe.XMaxOf(arrH, checkH)

        ' These implicit conversions run before On Error is set, so a non-numeric box raises an
        ' error to the caller instead of reaching NothingHere; the click handler validates the
        ' boxes before calling.
        up_x = Txt_UpX.Text
        low_x = Txt_LowX.Text
        Chan1 = 0

        ' From here on, any runtime error, including one from WaveStats or an array index, jumps
        ' to NothingHere and leaves silently, keeping whatever text boxes and UseSubStats value
        ' were already written.
        On Error GoTo NothingHere

        ' Sub-statistics are taken only when a bound cuts more than 1% inside the data range: with
        ' dataL 0 and dataH 10 the test passes for any low_x above 0 or up_x below 9.9. The
        ' margins are multiplicative, so for a negative dataL, dataL * 1.01 lies below dataL.
        If low_x > dataL * 1.01 Or up_x < dataH * 0.99 Then
            UseSubStats = True
            ' The columns are scanned, because c holds the column bound.
            ' Both scans assume row 0 rises across the columns. If no value passes the test, the
            ' loop ends with Indx = c.
            For Indx = 0 To c - 1
                ' Chan1 is the first column whose x strictly exceeds low_x, so a point exactly at
                ' the low bound is left out.
                If low_x < arrH(0, Indx) Then Exit For
            Next
            Chan1 = Indx


            For Indx = 0 To c - 1
                ' Chan2 is the first column with x at or above up_x: with row 0 holding 0, 1, ...,
                ' 10 (c = 10), low_x 2.5 and up_x 7 give Chan1 = 3, Chan2 = 7 and NP = 4.
                If up_x <= arrH(0, Indx) Then Exit For
            Next
            Chan2 = Indx

            ' Guarantees a window of at least one column, for instance when both bounds fall
            ' between the same two points or no column passes the low test.
            If Chan2 <= Chan1 Then Chan2 = Chan1 + 1
            NP = Chan2 - Chan1
            ' Every statistic comes from WaveStats.PartialStats over the column window Chan1 to
            ' Chan2 of arrH.
            maxval = WaveStats.PartialStats.MaxOf(arrH, Chan1, Chan2)
            minval = WaveStats.PartialStats.MinOf(arrH, Chan1, Chan2)
            meanval = WaveStats.PartialStats.MeanOf(arrH, Chan1, Chan2)
            StDev = WaveStats.PartialStats.StDevOf(arrH, Chan1, Chan2)


            FWHM = WaveStats.PartialStats.FWHMOf(arrH, Chan1, Chan2)


            ' The text boxes show values through NumbForm, while substats below keeps the plain
            ' ToString values.
            Txt_NPSS.Text = "NP: " + CStr(NP)
            Txt_MaxSS.Text = "Max: " + CStr(NumbForm(maxval))
            Txt_MinSS.Text = "Min: " + CStr(NumbForm(minval))
            Txt_MeanSS.Text = "Mean: " + CStr(NumbForm(meanval))
            Txt_StDevSS.Text = "St Dev: " + CStr(NumbForm(StDev))
            Txt_FWHMSS.Text = "FWHM: " + CStr(NumbForm(FWHM))


            ' substats holds seven fields separated by " ; ": the chart number in current, NP,
            ' max, min, mean, standard deviation and FWHM.
            substats = current.ToString & " ; " & NP.ToString & " ; " & maxval.ToString &
                    " ; " & minval.ToString & " ; " & meanval.ToString &
                    " ; " & StDev.ToString & " ; " & FWHM.ToString

            ' The status panel line omits the mean, which appears only in Txt_MeanSS and substats.
            TS_BPanel.Text = "     Hist Substats NP: " + CStr(NP) + " Max: " +
                CStr(NumbForm(maxval)) + " Min: " + CStr(NumbForm(minval)) +
                " St Dev: " + CStr(NumbForm(StDev)) + " FWHM: " +
                CStr(NumbForm(FWHM))
        Else
            ' Bounds covering the whole data leave the text boxes and substats as they were and
            ' only clear the flag.
            UseSubStats = False
        End If

        ' Keeps the normal path from falling through into the error label.
        Exit Sub

NothingHere:
    End Sub

    'Honed substat function for the Main Chart only.
    Private Sub SubStats2()


        Dim c, Chan1, Chan2, NP, Indx As Integer
        Dim up_x, low_x, maxval, minval, meanval, FWHM, StDev As Single

        ' The window is searched in arr even when the chart was scaled by iarr's point count,
        ' since the search compares x values rather than positions.
        c = UBound(arr, 2)          'Col
        Dim checkH As Single
        checkH = 0
        Dim checkL As Single
        Dim dataL As Single = WaveStats.GetMe.XMinOf(arr, checkL)
        Dim dataH As Single = WaveStats.GetMe.XMaxOf(arr, checkH)
        up_x = Txt_UpX.Text
        low_x = Txt_LowX.Text
        Chan1 = 0

        On Error GoTo NothingHere


        ' Same 1% margin test and window search as SubStats1, applied to arr.
        If low_x > dataL * 1.01 Or up_x < dataH * 0.99 Then
            UseSubStats = True
            For Indx = 0 To c - 1
                If low_x < arr(0, Indx) Then Exit For
            Next
            Chan1 = Indx


            For Indx = 0 To c - 1
                If up_x <= arr(0, Indx) Then Exit For
            Next
            Chan2 = Indx

            If Chan2 <= Chan1 Then Chan2 = Chan1 + 1
            NP = Chan2 - Chan1
            maxval = WaveStats.PartialStats.MaxOf(arr, Chan1, Chan2)
            minval = WaveStats.PartialStats.MinOf(arr, Chan1, Chan2)
            meanval = WaveStats.PartialStats.MeanOf(arr, Chan1, Chan2)
            StDev = WaveStats.PartialStats.StDevOf(arr, Chan1, Chan2)


            FWHM = WaveStats.PartialStats.FWHMOf(arr, Chan1, Chan2)


            Txt_NPSS.Text = "NP: " + CStr(NP)
            Txt_MaxSS.Text = "Max: " + CStr(NumbForm(maxval))
            Txt_MinSS.Text = "Min: " + CStr(NumbForm(minval))
            Txt_MeanSS.Text = "Mean: " + CStr(NumbForm(meanval))
            Txt_StDevSS.Text = "St Dev: " + CStr(NumbForm(StDev))
            Txt_FWHMSS.Text = "FWHM: " + CStr(NumbForm(FWHM))

            substats = current.ToString & " ; " & NP.ToString & " ; " & maxval.ToString &
                    " ; " & minval.ToString & " ; " & meanval.ToString &
                    " ; " & StDev.ToString & " ; " & FWHM.ToString

            ' Only this label, and the array used, set this routine apart from the other four.
            TS_BPanel.Text = "     Main Chart SubStats NP: " + CStr(NP) + " Max: " +
                CStr(NumbForm(maxval)) + " Min: " + CStr(NumbForm(minval)) +
                " St Dev: " + CStr(NumbForm(StDev)) + " FWHM: " +
                CStr(NumbForm(FWHM))


        Else
            UseSubStats = False
        End If

        Exit Sub

NothingHere:
    End Sub

    Private Sub SubStats4()


        Dim c, Chan1, Chan2, NP, Indx As Integer
        Dim up_x, low_x, maxval, minval, meanval, FWHM, StDev As Single

        ' Same procedure as SubStats2 on arr4, with iarr4 likewise ignored; the status text is
        ' labelled as the second wave.
        c = UBound(arr4, 2)          'Col
        Dim checkH As Single
        checkH = 0
        Dim checkL As Single
        Dim dataL As Single = WaveStats.GetMe.XMinOf(arr4, checkL)
        Dim dataH As Single = WaveStats.GetMe.XMaxOf(arr4, checkH)
        up_x = Txt_UpX.Text
        low_x = Txt_LowX.Text
        Chan1 = 0

        On Error GoTo NothingHere


        If low_x > dataL * 1.01 Or up_x < dataH * 0.99 Then
            UseSubStats = True
            For Indx = 0 To c - 1
                If low_x < arr4(0, Indx) Then Exit For
            Next
            Chan1 = Indx


            For Indx = 0 To c - 1
                If up_x <= arr4(0, Indx) Then Exit For
            Next
            Chan2 = Indx

            ' As in every SubStats routine, at least one column is kept in the window.
            If Chan2 <= Chan1 Then Chan2 = Chan1 + 1
            NP = Chan2 - Chan1
            maxval = WaveStats.PartialStats.MaxOf(arr4, Chan1, Chan2)
            minval = WaveStats.PartialStats.MinOf(arr4, Chan1, Chan2)
            meanval = WaveStats.PartialStats.MeanOf(arr4, Chan1, Chan2)
            StDev = WaveStats.PartialStats.StDevOf(arr4, Chan1, Chan2)


            FWHM = WaveStats.PartialStats.FWHMOf(arr4, Chan1, Chan2)


            Txt_NPSS.Text = "NP: " + CStr(NP)
            Txt_MaxSS.Text = "Max: " + CStr(NumbForm(maxval))
            Txt_MinSS.Text = "Min: " + CStr(NumbForm(minval))
            Txt_MeanSS.Text = "Mean: " + CStr(NumbForm(meanval))
            Txt_StDevSS.Text = "St Dev: " + CStr(NumbForm(StDev))
            Txt_FWHMSS.Text = "FWHM: " + CStr(NumbForm(FWHM))

            substats = current.ToString & " ; " & NP.ToString & " ; " & maxval.ToString &
                    " ; " & minval.ToString & " ; " & meanval.ToString &
                    " ; " & StDev.ToString & " ; " & FWHM.ToString

            TS_BPanel.Text = "     Wave 2 Sub Stats NP: " + CStr(NP) + " Max: " +
                CStr(NumbForm(maxval)) + " Min: " + CStr(NumbForm(minval)) +
                " St Dev: " + CStr(NumbForm(StDev)) + " FWHM: " +
                CStr(NumbForm(FWHM))


        Else
            UseSubStats = False
        End If

        Exit Sub

NothingHere:
    End Sub

    Private Sub SubStats5()

        Dim c, Chan1, Chan2, NP, Indx As Integer
        Dim up_x, low_x, maxval, minval, meanval, FWHM, StDev As Single

        ' Same procedure on arr5, with iarr5 ignored and the status text labelled as the result.
        c = UBound(arr5, 2)          'Col

        Dim checkH As Single
        checkH = 0
        Dim checkL As Single
        Dim dataL As Single = WaveStats.GetMe.XMinOf(arr5, checkL)
        Dim dataH As Single = WaveStats.GetMe.XMaxOf(arr5, checkH)
        up_x = Txt_UpX.Text
        low_x = Txt_LowX.Text
        Chan1 = 0
        On Error GoTo NothingHere

        If low_x > dataL * 1.01 Or up_x < dataH * 0.99 Then
            UseSubStats = True
            For Indx = 0 To c - 1
                If low_x < arr5(0, Indx) Then Exit For
            Next
            Chan1 = Indx


            For Indx = 0 To c - 1
                If up_x <= arr5(0, Indx) Then Exit For
            Next
            Chan2 = Indx

            ' Keeps NP at 1 or more when the bounds select no full column.
            If Chan2 <= Chan1 Then Chan2 = Chan1 + 1
            NP = Chan2 - Chan1
            maxval = WaveStats.PartialStats.MaxOf(arr5, Chan1, Chan2)
            minval = WaveStats.PartialStats.MinOf(arr5, Chan1, Chan2)
            meanval = WaveStats.PartialStats.MeanOf(arr5, Chan1, Chan2)
            StDev = WaveStats.PartialStats.StDevOf(arr5, Chan1, Chan2)


            FWHM = WaveStats.PartialStats.FWHMOf(arr5, Chan1, Chan2)


            Txt_NPSS.Text = "NP: " + CStr(NP)
            Txt_MaxSS.Text = "Max: " + CStr(NumbForm(maxval))
            Txt_MinSS.Text = "Min: " + CStr(NumbForm(minval))
            Txt_MeanSS.Text = "Mean: " + CStr(NumbForm(meanval))
            Txt_StDevSS.Text = "St Dev: " + CStr(NumbForm(StDev))
            Txt_FWHMSS.Text = "FWHM: " + CStr(NumbForm(FWHM))

            substats = current.ToString & " ; " & NP.ToString & " ; " & maxval.ToString &
                    " ; " & minval.ToString & " ; " & meanval.ToString &
                    " ; " & StDev.ToString & " ; " & FWHM.ToString

            TS_BPanel.Text = "     Result Sub Stats  NP: " + CStr(NP) + " Max: " +
                CStr(NumbForm(maxval)) + " Min: " + CStr(NumbForm(minval)) +
                " St Dev: " + CStr(NumbForm(StDev)) + " FWHM: " +
                CStr(NumbForm(FWHM))


        Else
            UseSubStats = False
        End If

        Exit Sub

NothingHere:
    End Sub

    'Honed substat function for the FFT chart

    Private Sub SubStats3()


        Dim c, Chan1, Chan2, NP, Indx As Integer
        Dim up_x, low_x, maxval, minval, meanval, FWHM, StDev As Single

        ' Same procedure on arrF, the array scaled by the FFT branch of the click handler.
        c = UBound(arrF, 2)          'Col
        Dim checkH As Single
        checkH = 0
        Dim checkL As Single
        Dim dataL As Single = WaveStats.GetMe.XMinOf(arrF, checkL)
        Dim dataH As Single = WaveStats.GetMe.XMaxOf(arrF, checkH)
        up_x = Txt_UpX.Text
        low_x = Txt_LowX.Text
        Chan1 = 0

        On Error GoTo NothingHere


        ' The test compares against the data range, not the axis limits, so the CInt rounding of
        ' the axis in the click handler does not change which columns are measured.
        If low_x > dataL * 1.01 Or up_x < dataH * 0.99 Then
            UseSubStats = True
            For Indx = 0 To c - 1
                If low_x < arrF(0, Indx) Then Exit For
            Next
            Chan1 = Indx


            For Indx = 0 To c - 1
                If up_x <= arrF(0, Indx) Then Exit For
            Next
            Chan2 = Indx

            If Chan2 <= Chan1 Then Chan2 = Chan1 + 1
            NP = Chan2 - Chan1
            maxval = WaveStats.PartialStats.MaxOf(arrF, Chan1, Chan2)
            minval = WaveStats.PartialStats.MinOf(arrF, Chan1, Chan2)
            meanval = WaveStats.PartialStats.MeanOf(arrF, Chan1, Chan2)
            StDev = WaveStats.PartialStats.StDevOf(arrF, Chan1, Chan2)


            FWHM = WaveStats.PartialStats.FWHMOf(arrF, Chan1, Chan2)


            Txt_NPSS.Text = "NP: " + CStr(NP)
            Txt_MaxSS.Text = "Max: " + CStr(NumbForm(maxval))
            Txt_MinSS.Text = "Min: " + CStr(NumbForm(minval))
            Txt_MeanSS.Text = "Mean: " + CStr(NumbForm(meanval))
            Txt_StDevSS.Text = "St Dev: " + CStr(NumbForm(StDev))
            Txt_FWHMSS.Text = "FWHM: " + CStr(NumbForm(FWHM))

            substats = current.ToString & " ; " & NP.ToString & " ; " & maxval.ToString &
                    " ; " & minval.ToString & " ; " & meanval.ToString &
                    " ; " & StDev.ToString & " ; " & FWHM.ToString

            TS_BPanel.Text = "      FFT Substats  NP: " + CStr(NP) + " Max: " +
                CStr(NumbForm(maxval)) + " Min: " + CStr(NumbForm(minval)) +
                " St Dev: " + CStr(NumbForm(StDev)) + " FWHM: " +
                CStr(NumbForm(FWHM))


        Else
            ' As in the other routines, only the flag changes when the bounds cover the whole
            ' data.
            UseSubStats = False
        End If

        Exit Sub

' Error target for every statement after On Error: the sub ends without a message.
NothingHere:
    End Sub
End Class
