' Holds the form's display, file and equation commands. The integer field current picks which of
' Chart1 to Chart5, and which matching data array, a command acts on, so many handlers repeat one
' step per chart number. A multi-file load fills mfile with the paths that match a wildcard and
' gives their index range to VBar_Scroll. Moving the bar, by hand or through the step menus, opens
' the file at that index and re-applies the scale. The equation handlers evaluate a text formula
' through the VBScript script control once per point of arr, fill arr5 and then call GetChart5.
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Miscellaneous "

    ''' <summary>
    ''' The button caption is the toggle state: "Log X" switches the current chart's X axis to
    ''' logarithmic, and "Norm" switches it back. ToLower makes the test ignore case. Only the chart
    ''' whose number equals current is changed.
    ''' </summary>
    Private Sub Btn_LogX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogX.Click

        If Btn_LogX.Text.ToLower = "log x" Then
            If current = 2 Then Chart2.ChartAreas(0).AxisX.IsLogarithmic = True
            If current = 1 Then Chart1.ChartAreas(0).AxisX.IsLogarithmic = True
            If current = 3 Then Chart3.ChartAreas(0).AxisX.IsLogarithmic = True
            If current = 4 Then Chart4.ChartAreas(0).AxisX.IsLogarithmic = True
            If current = 5 Then Chart5.ChartAreas(0).AxisX.IsLogarithmic = True
            ' The caption flips even when current is outside 1 to 5 and no axis was changed.
            Btn_LogX.Text = "Norm"
        ElseIf Btn_LogX.Text.ToLower = "norm" Then
            If current = 2 Then Chart2.ChartAreas(0).AxisX.IsLogarithmic = False
            If current = 1 Then Chart1.ChartAreas(0).AxisX.IsLogarithmic = False
            If current = 3 Then Chart3.ChartAreas(0).AxisX.IsLogarithmic = False
            If current = 4 Then Chart4.ChartAreas(0).AxisX.IsLogarithmic = False
            If current = 5 Then Chart5.ChartAreas(0).AxisX.IsLogarithmic = False
            Btn_LogX.Text = "Log X"
        End If

    End Sub

    ''' <summary>
    ''' Works like the Log X toggle, but refuses the log scale while IsNeg is set, because a
    ''' logarithmic axis cannot show zero or negative values.
    ''' </summary>
    Private Sub Btn_LogY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogY.Click

        If Btn_LogY.Text.ToLower = "log y" Then
            ' The IsNeg test here already guards every branch below, so the And IsNeg = False
            ' checks in them never change the outcome.
            If IsNeg Then GoTo logerror
            If current = 2 And IsNeg = False Then
                Chart2.ChartAreas(0).AxisY.IsLogarithmic = True
                Btn_LogY.Text = "Norm"
            End If
            If current = 1 And IsNeg = False Then
                Chart1.ChartAreas(0).AxisY.IsLogarithmic = True
                Btn_LogY.Text = "Norm"
            End If
            If current = 3 And IsNeg = False Then
                Chart3.ChartAreas(0).AxisY.IsLogarithmic = True
                Btn_LogY.Text = "Norm"
            End If
            If current = 4 And IsNeg = False Then
                Chart4.ChartAreas(0).AxisY.IsLogarithmic = True
                Btn_LogY.Text = "Norm"
            End If
            If current = 5 And IsNeg = False Then
                Chart5.ChartAreas(0).AxisY.IsLogarithmic = True
                Btn_LogY.Text = "Norm"
            End If
            ' This jump skips the Norm test below. Without it, the caption just set to "Norm"
            ' would match that test and the axis would be switched straight back.
            GoTo aftererror
        End If
        If Btn_LogY.Text.ToLower = "norm" Then
            If current = 2 Then Chart2.ChartAreas(0).AxisY.IsLogarithmic = False
            If current = 1 Then Chart1.ChartAreas(0).AxisY.IsLogarithmic = False
            If current = 3 Then Chart3.ChartAreas(0).AxisY.IsLogarithmic = False
            If current = 4 Then Chart4.ChartAreas(0).AxisY.IsLogarithmic = False
            If current = 5 Then Chart5.ChartAreas(0).AxisY.IsLogarithmic = False
            Btn_LogY.Text = "Log Y"
            GoTo aftererror
        End If

        ' Reached only when the caption is neither "log y" nor "norm" in any case.
        Exit Sub

logerror:
        MsgBox("Log Scale cannot be used when values are zero or negative.", vbInformation, "User Error")
aftererror:

    End Sub

    ''' <summary>
    ''' Builds mfile from every file in the pattern's folder whose path matches the wildcard text in
    ''' Txt_OpenFile, then hands the index range to VBar_Scroll.
    ''' </summary>
    Private Sub Btn_MultFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_MultFile.Click

        ' A pattern without an asterisk is rejected, since only a wildcard can select several
        ' files.
        If FileNames.GiveMe.IsAny(Txt_OpenFile.Text, "*") = False Then
            MsgBox("File Name must contain an asterisk *", vbInformation, "User Error")
            Exit Sub
        End If


        Dim dirname As String = FileNames.GiveMe.PathName(Txt_OpenFile.Text)
        Dim max As Integer = 1
        Dim count As Integer = 0

        ' The array starts with two slots, and each later match grows it to count + 1 slots. For
        ' example, three matches fill indexes 0 to 2 and leave UBound(mfile) at 3.
        ReDim mfile(1)
        For Each f As String In IO.Directory.GetFiles(dirname)
            If FileNames.GiveMe.Islike(Txt_OpenFile.Text, f) Then
                If count = 0 Then mfile(count) = f
                If count > 0 Then
                    ReDim Preserve mfile(count + 1)
                    mfile(count) = f
                End If
                count = count + 1
            End If
        Next
        ' The scroll maximum is the last filled index, which is 2 in the three-file example, so
        ' the bar only reaches slots that hold a path.
        max = count - 1

        If count = 0 Then
            TS_BPanel.Text = "No files were loaded into display array."
            Exit Sub
        End If

        vcount = 0
        ' If the bar was at another position, setting Value to 0 raises ValueChanged, which opens
        ' mfile(0) at once.
        VBar_Scroll.Value = 0
        VBar_Scroll.Maximum = max
        VBar_Scroll.Enabled = True
        Chk_ResetScale.Enabled = True

        If count > 0 Then
            TS_BPanel.Text = "Multiple Files were loaded into display array."
        End If

        Exit Sub

    End Sub

    Private Sub VBar_Scroll_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles VBar_Scroll.KeyPress

        Exit Sub

    End Sub

    Private Sub VBar_Scroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VBar_Scroll.Scroll

        ' Records the new position while the user drags the bar. ValueChanged also sets vcount and
        ' does the loading.
        vcount = e.NewValue
        Exit Sub

    End Sub

    ''' <summary>
    ''' Opens the file at the bar's position, then clicks Btn_SetScale so the scale is recalculated
    ''' for the new data, and reports the index and path.
    ''' </summary>
    Private Sub VBar_Scroll_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBar_Scroll.ValueChanged

        vcount = VBar_Scroll.Value

        ' The bound check stops a position beyond the array's end from indexing past mfile.
        If vcount <= UBound(mfile) Then
            If IO.File.Exists(mfile(vcount)) Then
                OpenFile(mfile(vcount), True)
            End If
            ' The existence test runs again after OpenFile. A missing file gives a message and
            ' skips the rescale and the status text.
            If Not IO.File.Exists(mfile(vcount)) Then
                MsgBox("Program could not read file named " & mfile(vcount) & ".", vbExclamation, "PulseView Error")
                Exit Sub
            End If
            Btn_SetScale.PerformClick()
            TS_BPanel.Text = vcount.ToString & ": File " & mfile(vcount) & " displayed."
        End If

    End Sub

    ''' <summary>
    ''' Builds a header and saves the data array of the current chart. The raw array is saved unless
    ''' Chk_SaveInterp is checked, in which case the interpolated array is saved.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        Dim header As String = ""
        Dim lines As Integer = 0
        Dim delm As String = Txt_SaveDelm.Text

        ' A blank or non-numeric line count leaves lines at 0.
        If IsNumeric(Txt_Lines2Data.Text) Then lines = CInt(Txt_Lines2Data.Text)

        If Chk_PassHeader.Checked Then

            ' In multi-file mode the header is read from the file shown on the bar, not from the
            ' name typed in Txt_OpenFile.
            If Not VBar_Scroll.Enabled Then
                header = PlotIO.File.GetHeader(Txt_OpenFile.Text, lines)
            End If
            If VBar_Scroll.Enabled Then
                header = PlotIO.File.GetHeader(mfile(vcount), lines)
            End If
        End If

        ' The user's header text always follows a new line, even when no file header was read.
        header = header & vbNewLine & Txt_NewHeader.Text

        If Chk_IncludeStats.Checked Then
            ' The statistics row joins max, min, mean, FWHM and NP with the save delimiter, so it
            ' splits the same way as the data columns.
            header = header & vbNewLine & Txt_Max.Text & delm & Txt_Min.Text & delm & Txt_Mean.Text & delm & _
                Txt_FWHM.Text & delm & Txt_NP.Text
        End If

        If Chk_SaveInterp.Checked = False Then
            If current = 2 Then PlotIO.File.SaveWFM(arr, "", delm, 0, header)
            If current = 1 Then PlotIO.File.SaveWFM(arrH, "", delm, 0, header)
            If current = 3 Then PlotIO.File.SaveWFM(arrF, "", delm, 0, header)
            If current = 4 Then PlotIO.File.SaveWFM(arr4, "", delm, 0, header)
            If current = 5 Then PlotIO.File.SaveWFM(arr5, "", delm, 0, header)
        End If

        If Chk_SaveInterp.Checked = True Then
            'Check that interpolation has been calculated on the current viewing chart to save.
            'If no points were interpolated, then give a message.
            If current = 2 Then
                ' CheckForInterp must pass before anything is saved. An empty interpolation array
                ' goes to the Err1 message.
                If CheckForInterp(iarr) = False Then
                    GoTo Err1
                Else
                    PlotIO.File.SaveWFM(iarr, "", delm, 0, header)
                    Exit Sub
                End If
                Exit Sub
            End If
            ' The histogram chart (current = 1) has no interpolated array, so nothing is saved.
            If current = 1 Then MsgBox("Interpolation is not available for histogram function.", vbInformation, _
                     "PulseView Info") : Exit Sub
            If current = 3 Then
                If CheckForInterp(iarrF) = False Then
                    GoTo Err1
                Else
                    PlotIO.File.SaveWFM(iarrF, "", delm, 0, header)
                    Exit Sub
                End If
                Exit Sub
            End If
            If current = 4 Then
                If CheckForInterp(iarr4) = False Then
                    GoTo Err1
                Else
                    PlotIO.File.SaveWFM(iarr4, "", delm, 0, header)
                    Exit Sub
                End If
                Exit Sub
            End If
            If current = 5 Then
                If CheckForInterp(iarr5) = False Then
                    GoTo Err1
                Else
                    PlotIO.File.SaveWFM(iarr5, "", delm, 0, header)
                    Exit Sub
                End If
                Exit Sub
            End If
        End If


        Exit Sub

Err1:
        MsgBox("Interpolation was not performed for this chart.  Uncheck the interpolation box.", vbInformation, _
            "PulseView Info")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Treats an array as interpolated only when its second dimension's upper bound is above 10. An
    ''' array dimensioned (1, 10) returns False, and one dimensioned (1, 11) returns True.
    ''' </summary>
    Private Function CheckForInterp(ByRef iarr(,) As Single) As Boolean

        Dim ret As Boolean = False
        Dim ub2 As Integer = UBound(iarr, 2)

        If ub2 > 10 Then ret = True

        Return ret

    End Function

    Private Sub Mnu_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Open.Click

        ' PerformClick runs the open button's own handler, so the menu and the button behave the
        ' same.
        Btn_OpenFile.PerformClick()

    End Sub

    Private Sub Mnu_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Save.Click

        ' Calls the save handler directly with the menu's sender and arguments. That handler never
        ' reads them.
        Btn_Save_Click(sender, e)

    End Sub

    Private Sub Mnu_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_About.Click

        Dim aboutForm As New frmAbout()
        aboutForm.ShowDialog()
        Exit Sub


    End Sub

    Private Sub Btn_CopyToClip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CopyToClip.Click

        ' Any failure while drawing the bitmap or using the clipboard jumps to Err1, which shows a
        ' message instead of raising an exception.
        On Error GoTo Err1

        ' The clipboard is cleared first, so a failed copy leaves no earlier image behind.
        Clipboard.Clear()

        If current = 2 Then
            ' The bitmap has the chart's full size. DrawToBitmap renders the control as it now
            ' looks, including the current axis and background settings.
            Dim b As New Bitmap(Chart2.Width, Chart2.Height)
            Chart2.DrawToBitmap(b, New Rectangle(0, 0, Chart2.Width, Chart2.Height))
            Clipboard.SetDataObject(b)
        End If

        If current = 1 Then
            Dim b As New Bitmap(Chart1.Width, Chart1.Height)
            Chart1.DrawToBitmap(b, New Rectangle(0, 0, Chart1.Width, Chart1.Height))
            Clipboard.SetDataObject(b)
        End If

        If current = 3 Then
            Dim b As New Bitmap(Chart3.Width, Chart3.Height)
            Chart3.DrawToBitmap(b, New Rectangle(0, 0, Chart3.Width, Chart3.Height))
            Clipboard.SetDataObject(b)
        End If

        If current = 4 Then
            Dim b As New Bitmap(Chart4.Width, Chart4.Height)
            Chart4.DrawToBitmap(b, New Rectangle(0, 0, Chart4.Width, Chart4.Height))
            Clipboard.SetDataObject(b)
        End If

        If current = 5 Then
            Dim b As New Bitmap(Chart5.Width, Chart5.Height)
            Chart5.DrawToBitmap(b, New Rectangle(0, 0, Chart5.Width, Chart5.Height))
            Clipboard.SetDataObject(b)
        End If

        ' The beep and status text follow even when current matched no chart and nothing was
        ' copied.
        Beep()
        TS_BPanel.Text = "Graph has been copied to the clipboard."
        Exit Sub

        'If we get here, then an error has occurred, therefore properly display it.
        'Plus, this sub is big enough to include a local error routine, sheesh!

Err1:
        MsgBox("An error occurred when trying to copy image.", MsgBoxStyle.Exclamation + vbOKOnly, "PulseView Error")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Saves the current chart as an image file. The format is chosen from the extension of the
    ''' name the user picked, not from the filter index.
    ''' </summary>
    Private Sub Btn_SaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SaveImage.Click

        Dim savef As New SaveFileDialog
        Dim fname As String
        Dim exten As String

        savef.Filter = "Bitmap (.bmp)|*.bmp|Tiff File (.tif)|*.tif|JPEG File (.jpg)|*.jpg|EMF File (.emf)|*.emf|" & _
        "PNG File (.png)|*.png|GIF File (.gif)|*.gif"
        savef.Title = "Save an Image of the Graph"
        ' Offers LastFile as the default name.
        savef.FileName = LastFile
        If savef.ShowDialog() = DialogResult.Cancel Then Exit Sub
        fname = savef.FileName
        ' The extension must equal one of bmp, emf, gif, png, tif or jpg. Any other extension
        ' writes no file and shows no message.
        exten = FileNames.GiveMe.FileExten(fname)

        If current = 2 Then
            If exten = "bmp" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Bmp)
            End If
            If exten = "emf" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Emf)
            End If
            If exten = "gif" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Gif)
            End If
            If exten = "png" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Png)
            End If
            If exten = "tif" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Tiff)
            End If
            If exten = "jpg" Then
                Chart2.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Jpeg)
            End If
        End If
        If current = 1 Then
            If exten = "bmp" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Bmp)
            End If
            If exten = "emf" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Emf)
            End If
            If exten = "gif" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Gif)
            End If
            If exten = "png" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Png)
            End If
            If exten = "tif" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Tiff)
            End If
            If exten = "jpg" Then
                Chart1.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Jpeg)
            End If
        End If
        If current = 3 Then
            If exten = "bmp" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Bmp)
            End If
            If exten = "emf" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Emf)
            End If
            If exten = "gif" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Gif)
            End If
            If exten = "png" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Png)
            End If
            If exten = "tif" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Tiff)
            End If
            If exten = "jpg" Then
                Chart3.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Jpeg)
            End If
        End If
        If current = 4 Then
            If exten = "bmp" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Bmp)
            End If
            If exten = "emf" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Emf)
            End If
            If exten = "gif" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Gif)
            End If
            If exten = "png" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Png)
            End If
            If exten = "tif" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Tiff)
            End If
            If exten = "jpg" Then
                Chart4.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Jpeg)
            End If
        End If
        If current = 5 Then
            If exten = "bmp" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Bmp)
            End If
            If exten = "emf" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Emf)
            End If
            If exten = "gif" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Gif)
            End If
            If exten = "png" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Png)
            End If
            If exten = "tif" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Tiff)
            End If
            If exten = "jpg" Then
                Chart5.SaveImage(fname, DataVisualization.Charting.ChartImageFormat.Jpeg)
            End If
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Applies the same background to all five charts, so changing charts keeps the look: white
    ''' when checked, LightSteelBlue when cleared.
    ''' </summary>
    Private Sub Chk_RemoveBack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_RemoveBack.CheckedChanged

        If Chk_RemoveBack.Checked Then
            Chart2.BackColor = Color.White
            Chart3.BackColor = Color.White
            Chart1.BackColor = Color.White
            Chart4.BackColor = Color.White
            Chart5.BackColor = Color.White
        End If
        If Chk_RemoveBack.Checked = False Then
            Chart2.BackColor = Color.LightSteelBlue
            Chart3.BackColor = Color.LightSteelBlue
            Chart1.BackColor = Color.LightSteelBlue
            Chart4.BackColor = Color.LightSteelBlue
            Chart5.BackColor = Color.LightSteelBlue
        End If

        Exit Sub

    End Sub

    Private Sub Btn_TestSPlitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Exit Sub

    End Sub

    Private Sub Txt_OpenFile_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_OpenFile.KeyPress

        ' Marking Enter as handled stops the text box from processing the carriage return any
        ' further.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
        End If
        Exit Sub

    End Sub

    Private Sub Mnu_Associate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Associate.Click

        ' ShowDialog blocks until the association form is dismissed. Close then releases it.
        Dim fass As New Frm_Association
        fass.ShowDialog()
        fass.Close()

        Exit Sub

    End Sub

    Private Sub Mnu_StepUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_StepUp.Click

        ' Setting Value outside the bar's Minimum and Maximum raises an exception. Resume Next
        ' ignores it, so stepping past either end does nothing. An accepted step raises
        ' ValueChanged and loads that file.
        On Error Resume Next
        VBar_Scroll.Value = VBar_Scroll.Value + 1
        Exit Sub

    End Sub

    Private Sub Mnu_StepDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_StepDown.Click

        On Error Resume Next
        VBar_Scroll.Value = VBar_Scroll.Value - 1
        Exit Sub

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

        ' Errors from ShowHelp also go to the nohelp message.
        On Error GoTo nohelp
        ' If showing help fails, or the help file is missing, the message below is shown instead.
        If Not IO.File.Exists(HelpProvider1.HelpNamespace) Then GoTo nohelp
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)

        Exit Sub
nohelp:
        MsgBox("Help is not functioning.  Check the application folder to find the help file.")
        Exit Sub

    End Sub

#End Region

#Region " Script "

    ''' <summary>
    ''' Evaluates the equation for each point: pi becomes Math.PI, w1 becomes arr's row 1 value at
    ''' that point, and w2 becomes arr4's row 1 value there. Each result goes into arr5 beside arr's
    ''' x value.
    ''' </summary>
    Private Sub Btn_Equation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Equation.Click

        Dim ScriptControl As New MSScriptControl.ScriptControl
        Dim astring As String
        Dim bstring As String

        astring = Txt_Equation.Text
        Dim newval As Single
        Dim nextval As Single
        Dim x As Integer
        Dim max As Integer = UBound(arr, 2)
        Dim Pi As Double = Math.PI

        ' ReDim drops any earlier arr5 content. Row 0 takes the x values and row 1 the results.
        ReDim arr5(2, max)

        Cursor.Current = Cursors.WaitCursor

        ScriptControl.Language = "VBSCRIPT"
        ' The loop covers columns 0 through max - 1 of arr. If the text contains w2, arr4 must
        ' have at least that many columns.
        For x = 0 To max - 1
            bstring = astring
            newval = arr(1, x)
            ' Each point starts from a fresh copy of the formula text, so earlier replacements
            ' never carry over. For example, "w1*2" with arr(1, 3) = 1.5 becomes "1.5*2", and
            ' arr5(1, 3) gets 3.
            If bstring.Contains("pi") Then bstring = bstring.Replace("pi", Pi.ToString)
            If bstring.Contains("w1") Then bstring = bstring.Replace("w1", newval.ToString)
            If bstring.Contains("w2") Then
                nextval = arr4(1, x)
                bstring = bstring.Replace("w2", nextval.ToString)
            End If
            Try
                ' The script result is converted to Double and then to Single to fit arr5.
                arr5(1, x) = CSng(Convert.ToDouble(ScriptControl.Eval(bstring)))
                arr5(0, x) = arr(0, x)
            Catch ex As Exception
                MsgBox("The equation " & bstring & " could not be evaluated.", MsgBoxStyle.Exclamation, "PulseView Error.")
                ' The first formula that fails to evaluate stops the loop. arr5 is left filled
                ' only up to that point, and GetChart5 is not called.
                GoTo aftererror
            End Try
        Next x

        GetChart5()
        TS_BPanel.Text = "Calculated Wave Equation " & astring
        Cursor.Current = Cursors.Default
        Exit Sub
aftererror:
        Cursor.Current = Cursors.Default
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns Math.Asin of X in radians. The result is NaN when X is outside -1 to 1.
    ''' </summary>
    Private Function ASin(ByVal X As Double) As Double

        Return Math.Asin(X)

    End Function

    ''' <summary>
    ''' Dry-runs the equation with fixed values, w1 = 10 and w2 = 100, and shows each step in a
    ''' message box. For example, "w1+w2" becomes "10+100" and shows 110. No array is touched.
    ''' </summary>
    Private Sub Btn_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Test.Click

        Dim ScriptControl As New MSScriptControl.ScriptControl
        Dim astring As String
        Dim answer As Double
        Dim Pi As Double = Math.PI

        astring = Txt_Equation.Text

        ScriptControl.Language = "VBSCRIPT"

        MsgBox("The Equation is: " & astring)
        ' Pi is replaced before w1 and w2, in the same order the equation handler uses.
        If astring.Contains("pi") Then astring = astring.Replace("pi", Pi.ToString)
        If astring.Contains("w1") Then
            MsgBox("Equation contains w1, replacing with 10.")
            astring = astring.Replace("w1", "10")
            MsgBox("New equation is: " & astring)
        End If
        If astring.Contains("w2") Then
            MsgBox("Equation contains w2, replacing with 100.")
            astring = astring.Replace("w2", "100")
            MsgBox("New equation is: " & astring)
        End If
        Try
            answer = Convert.ToDouble(ScriptControl.Eval(astring))
            MsgBox("Answer is: " & answer.ToString)
        Catch ex As Exception
            MessageBox.Show("This was not a valid math formula for PulseView.")
            GoTo aftererror
        End Try
        Exit Sub
aftererror:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Memory button with two modes. While DeMp is True, a click stores the equation text in DeM1,
    ''' leaves store mode and resets Btn_Mp's colour. Otherwise a click recalls DeM1 into the text
    ''' box.
    ''' </summary>
    Private Sub Btn_M1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M1.Click

        If DeMp = False Then
            Txt_Equation.Text = DeM1
            Exit Sub
        End If

        If DeMp = True Then
            DeM1 = Txt_Equation.Text
            DeMp = False
            Btn_Mp.BackColor = Color.WhiteSmoke
            TS_BPanel.Text = "Equation " & Txt_Equation.Text & " added to Memory 1."
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same store-or-recall behaviour as memory 1, using DeM2.
    ''' </summary>
    Private Sub Btn_M2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M2.Click

        If DeMp = False Then
            Txt_Equation.Text = DeM2
            Exit Sub
        End If

        If DeMp = True Then
            DeM2 = Txt_Equation.Text
            DeMp = False
            Btn_Mp.BackColor = Color.WhiteSmoke
            TS_BPanel.Text = "Equation " & Txt_Equation.Text & " added to Memory 2."
            Exit Sub
        End If
        Exit Sub

    End Sub

#End Region

End Class
