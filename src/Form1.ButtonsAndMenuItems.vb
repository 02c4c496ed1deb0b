' Backs the main form's buttons and menu items with small handlers that share form-level state. A
' store-mode flag (DeMp), toggled by Btn_Mp, decides whether a memory button recalls its saved
' equation text or saves the current text. The chart index in current routes the display-options
' tab choice and the sonify source. Shared helpers turn option strings into chart colors, dash
' styles and number format strings. The remaining handlers dispatch interpolation by the chosen
' method, drive the audio buffer, place annotations, step through the mfile list and forward menu
' clicks to the matching toolbar buttons.
Imports System
Imports System.Math
Imports System.Drawing
Imports Microsoft.DirectX.DirectSound
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Timers
Imports System.IO
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Buttons/Menu Items"
    ''' <summary>
    ''' With store mode off, the click recalls DeM3 into the equation box. With it on, it saves the
    ''' box into DeM3 and disarms store mode. The first block never changes DeMp, so each click does
    ''' exactly one of the two.
    ''' </summary>
    Private Sub Btn_M3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M3.Click
        If DeMp = False Then
            Me.Txt_Equation.Text = DeM3
        End If
        If DeMp = True Then
            DeM3 = Me.Txt_Equation.Text     'Store what is in text box in memory button
            DeMp = False
            Me.Btn_Mp.BackColor = Color.WhiteSmoke
            TS_BPanel.Text = "Equation " & Txt_Equation.Text & " added to Memory 3."
        End If
    End Sub
    ''' <summary>
    ''' Same recall-or-store rule as Btn_M3, applied to slot DeM4.
    ''' </summary>
    Private Sub Btn_M4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M4.Click
        If DeMp = False Then
            Me.Txt_Equation.Text = DeM4
        End If
        If DeMp = True Then
            DeM4 = Me.Txt_Equation.Text     'Store what is in text box in memory button
            DeMp = False
            Me.Btn_Mp.BackColor = Color.WhiteSmoke
            TS_BPanel.Text = "Equation " & Txt_Equation.Text & " added to Memory 4."
        End If
    End Sub
    ''' <summary>
    ''' Arms or disarms store mode. CornflowerBlue marks the armed state, and the next store through
    ''' a memory button turns it back to WhiteSmoke.
    ''' </summary>
    Private Sub Btn_Mp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Mp.Click
        If DeMp = False Then
            'Edits string for chosen memory button
            DeMp = True: Me.Btn_Mp.BackColor = Color.CornflowerBlue
        Else
            DeMp = False: Me.Btn_Mp.BackColor = Color.WhiteSmoke
        End If
    End Sub


    ''' <summary>
    ''' Passes whatever path is currently in Txt_OpenFile to SHowHeader. Nothing here checks that
    ''' the path is filled in or that the file exists.
    ''' </summary>
    Private Sub Btn_CurrentHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CurrentHeader.Click 'Displays Header for current File
        Dim fname As String
        fname = Txt_OpenFile.Text
        SHowHeader(fname)
    End Sub

    ''' <summary>
    ''' The tooltip text is set on each hover, so it always shows the latest value saved in that
    ''' slot.
    ''' </summary>
    Private Sub Btn_M1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M1.MouseHover 'Displays equation text in status bar
        TS_BPanel.Text = "M1: " & DeM1
        ToolTip2.SetToolTip(Me.Btn_M1, DeM1)
    End Sub
    Private Sub Btn_M2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M2.MouseHover 'Displays equation text in status bar
        TS_BPanel.Text = "M2: " & DeM2
        ToolTip2.SetToolTip(Me.Btn_M2, DeM2)
    End Sub
    Private Sub Btn_M3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M3.MouseHover 'Displays equation text in status bar
        TS_BPanel.Text = "M3: " & DeM3
        ToolTip2.SetToolTip(Me.Btn_M3, DeM3)
    End Sub
    Private Sub Btn_M4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M4.MouseHover 'Displays equation text in status bar
        TS_BPanel.Text = "M4: " & DeM4
        ToolTip2.SetToolTip(Me.Btn_M4, DeM4)
    End Sub

    ''' <summary>
    ''' Tab indexes do not follow chart numbers: 1 opens tab 1, 2 opens tab 0, 3 opens tab 2, 4
    ''' opens tab 3 and 5 opens tab 4. Any other value leaves the selected tab unchanged before the
    ''' form is shown.
    ''' </summary>
    Private Sub DisplayOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayOptionsToolStripMenuItem.Click
        If current = 1 Then ' histogram
            Frm_DisplayOptions.TabControl1.SelectTab(1)
        End If
        If current = 2 Then ' wave form
            Frm_DisplayOptions.TabControl1.SelectTab(0)
        End If
        If current = 3 Then ' FFT
            Frm_DisplayOptions.TabControl1.SelectTab(2)
        End If
        If current = 4 Then ' equation window
            Frm_DisplayOptions.TabControl1.SelectTab(3)
        End If
        If current = 5 Then
            Frm_DisplayOptions.TabControl1.SelectTab(4)
        End If
        Frm_DisplayOptions.Show()
    End Sub

    ''' <summary>
    ''' Matching ignores case. A name not listed here falls out of the Select and returns the
    ''' default Color, which is Color.Empty. LightSteelBlue is known by its own name and as
    ''' "lightbluesteel", the name DeSet0 and the option lists use.
    ''' </summary>
    Public Shared Function GetColor(ByVal clr As String) As Color
        ' Handles the text Color.ToString gives, such as "Color [Red]". Removing the seven
        ' characters "Color [" and the closing "]" leaves "Red". Any input containing "[" must
        ' start with that exact prefix.
        If clr.Contains("[") = True Then
            clr = clr.Remove(0, 7)
            clr = clr.Remove(clr.Length - 1, 1)
        End If
        Select Case clr.ToLower
            Case "black"
                Return Color.Black
            Case "violet"
                Return Color.Violet
            Case "blue"
                Return Color.Blue
            Case "lightbluesteel", "lightsteelblue"
                Return Color.LightSteelBlue
            Case "green"
                Return Color.Green
            Case "yellow"
                Return Color.Yellow
            Case "orange"
                Return Color.Orange
            Case "red"
                Return Color.Red
            Case "indianred"
                Return Color.IndianRed
            Case "aqua"
                Return Color.Aqua
            Case "chocolate"
                Return Color.Chocolate
            Case "chartreuse"
                Return Color.Chartreuse
            Case "maroon"
                Return Color.Maroon
            Case "honeydew"
                Return Color.Honeydew
            Case "white"
                Return Color.White
        End Select
    End Function

    ''' <summary>
    ''' Matching ignores case, and "dash dash dot" maps to DashDotDot. A name not listed falls out
    ''' of the Select and returns the enum's default, ChartDashStyle.NotSet.
    ''' </summary>
    Public Shared Function GetLineStyle(ByVal style As String) As ChartDashStyle
        Select Case style.ToLower
            Case "dash"
                Return ChartDashStyle.Dash
            Case "dash dot"
                Return ChartDashStyle.DashDot
            Case "dash dash dot"
                Return ChartDashStyle.DashDotDot
            Case "dot"
                Return ChartDashStyle.Dot
            Case "solid"
                Return ChartDashStyle.Solid
        End Select
    End Function


    ''' <summary>
    ''' Each key must match exactly, ignoring case. Unknown keys and "general" both return an
    ''' empty format string. Example: "scientific 1" gives "0.0e+00", which shows 1234 as
    ''' 1.2e+03.
    ''' </summary>
    Public Shared Function GetNumberFormat(ByVal fmt As String) As String
        ' Every If is tested in turn, but the keys are distinct, so at most one assignment runs
        ' and the empty default survives otherwise.
        Dim numfmt As String = ""

        If fmt.ToLower = "general" Then
            numfmt = ""
        End If
        If fmt.ToLower = "number 0" Then
            numfmt = "0"
        End If
        If fmt.ToLower = "number 1" Then
            numfmt = "0.#"
        End If
        If fmt.ToLower = "number 2" Then
            numfmt = "0.##"
        End If
        If fmt.ToLower = "number 3" Then
            numfmt = "0.###"
        End If
        If fmt.ToLower = "number 4" Then
            numfmt = "0.####"
        End If
        If fmt.ToLower = "currency" Then
            numfmt = "$#.##"
        End If
        If fmt.ToLower = "date mm/dd/yyyy" Then
            numfmt = "M/d/yyyy"
        End If
        If fmt.ToLower = "date dd/mm/yyyy" Then
            numfmt = "d/M/yyyy"
        End If
        If fmt.ToLower = "time" Then
            numfmt = "hh:mm:ss.ff"
        End If
        ' The "%" in the pattern multiplies by 100 and the "00" pads to two digits. For example,
        ' 0.05 shows as "%05" and 0.5 shows as "%50".
        If fmt.ToLower = "percentage" Then
            numfmt = "%00.##"
        End If
        If fmt.ToLower = "scientific 1" Then
            numfmt = "0.0e+00"
        End If
        If fmt.ToLower = "scientific 2" Then
            numfmt = "0.0#e+00"
        End If
        If fmt.ToLower = "scientific 3" Then
            numfmt = "0.0##e+00"
        End If
        If fmt.ToLower = "scientific 4" Then
            numfmt = "0.0###e+00"
        End If
        Return numfmt
    End Function


#End Region

    ''' <summary>
    ''' The delimiter is copied into the modal dialog and copied back once ShowDialog returns,
    ''' whatever way the dialog was closed.
    ''' </summary>
    Private Sub Mnu_TestSplitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_TestSplitter.Click

        Dim form As New Frm_TestSplit
        With form
            .Txt_delm.Text = Txt_Delm.Text
            .ShowDialog()
            Txt_Delm.Text = .Txt_delm.Text
            .Close()
        End With
    End Sub
#Region "Interp"
    ''' <summary>
    ''' Keeps the Txt_interp box enabled exactly when the interp flag is set, so the two cannot
    ''' disagree.
    ''' </summary>
    Private Sub Chk_interp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_interp.CheckedChanged
        If Me.Chk_interp.Checked = True Then
            Me.Txt_interp.Enabled = True
            interp = True
        Else
            Me.Txt_interp.Enabled = False
            interp = False
        End If

    End Sub
    ''' <summary>
    ''' Linear and Cubic act as a pair: checking one unchecks the other. This handler acts only on
    ''' the Checked state, so the unchecking that Cubic triggers here does not bounce back. If
    ''' neither item is checked, interpmethod keeps its last value.
    ''' </summary>
    Private Sub LinearToolStripMenuItem_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearToolStripMenuItem.CheckStateChanged
        If LinearToolStripMenuItem.CheckState = CheckState.Checked Then
            interpmethod = "linear"
            CubicToolStripMenuItem.CheckState = CheckState.Unchecked
            StatusBar1.Text = "Interpolation Method set to linear."
        End If
    End Sub
    ''' <summary>
    ''' Wired to Click rather than CheckStateChanged. Setting Cubic's state from code therefore
    ''' never runs this handler, which ends the exclusivity exchange with Linear.
    ''' </summary>
    Private Sub CubicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubicToolStripMenuItem.Click
        If CubicToolStripMenuItem.CheckState = CheckState.Checked Then
            interpmethod = "cubic"
            LinearToolStripMenuItem.CheckState = CheckState.Unchecked
            StatusBar1.Text = "Interpolation Method set to cubic."

        End If
    End Sub
    ''' <summary>
    ''' Calls the WaveMath.Interp routine chosen by interpmethod with the same array and point
    ''' count. Any other method value returns the unfilled 2-by-2 array declared here.
    ''' </summary>
    Private Function Interpolate(ByRef arr(,) As Single, ByRef points As Integer) As Single(,)
        Dim rtnarr(1, 1) As Single
        If interpmethod = "linear" Then
            rtnarr = WaveMath.Interp.LinearInterp(arr, points)
        End If
        If interpmethod = "cubic" Then
            rtnarr = WaveMath.Interp.CubicInterp(arr, points)
        End If
        Return rtnarr
    End Function

#End Region

#Region "Log Form"
    ''' <summary>
    ''' Opens the log form with the main form's width, directly below it and aligned to its left
    ''' edge. Form1_Move keeps it there afterwards.
    ''' </summary>
    Private Sub Btn_LogFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_LogFile.Click
        Frm_Log.Width = Me.Width
        Frm_Log.Top = (Me.Top + Me.Height)
        Frm_Log.Left = Me.Left
        Frm_Log.Show()

    End Sub

#End Region


#Region "Sonify"
    ''' <summary>
    ''' Loads the chart data chosen by current into the audio buffer: chart 2 uses arr, chart 4 uses
    ''' arr4 and chart 5 uses arr5. Column 0's maximum and minimum go with it. The second argument
    ''' passed is 4 for chart 4 and 2 otherwise. Any other chart value loads nothing.
    ''' </summary>
    Private Sub Btn_Sonify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Sonify.Click
        Dim max_v, min_v, st As Single
        Dim i As Integer
        ' A non-numeric time stops the handler before the cursor changes or any buffer work runs.
        If IsNumeric(Txt_SonifyTime.Text) = False Then
            MsgBox("Sonify Time needs to be a valid number.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "User Error")
            Exit Sub
        End If
        If IsNumeric(Txt_SonifyTime.Text) = True Then
            st = CType(Txt_SonifyTime.Text, Single)
        End If

        ' The wait cursor covers the max/min scan and buffer fill and is reset once they finish.
        Cursor.Current = Cursors.WaitCursor

        If current = 2 Then
            max_v = WaveStats.GetMe.MaxOf(arr, 0) : min_v = WaveStats.GetMe.MinOf(arr, 0)
            i = 2
            AudioIO.Sonify(arr, i, st, max_v, min_v)
            Me.TS_APanel.Text = "Waveform from Chart 1 has been loaded into Audio Buffer."
        End If
        If current = 4 Then
            max_v = WaveStats.GetMe.MaxOf(arr4, 0) : min_v = WaveStats.GetMe.MinOf(arr4, 0)
            i = 4
            AudioIO.Sonify(arr4, i, st, max_v, min_v)
            Me.TS_APanel.Text = "Waveform from Chart 4 has been loaded into Audio Buffer."
        End If
        If current = 5 Then
            max_v = WaveStats.GetMe.MaxOf(arr5, 0) : min_v = WaveStats.GetMe.MinOf(arr5, 0)
            i = 2
            AudioIO.Sonify(arr5, i, st, max_v, min_v)
            Me.TS_APanel.Text = "Waveform from Chart 5 has been loaded into Audio Buffer."
        End If

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Plays the loaded buffer, passing 1S, while the loop button passes 0S.
    ''' </summary>
    Private Sub Btn_Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Play.Click
        AudioIO.PlayBuffer(1S)
    End Sub
    ''' <summary>
    ''' The button's own caption holds the toggle state. While it reads "Loop", a click starts
    ''' playback with 0S and relabels the button "Stop". The next click stops the buffer and
    ''' restores "Loop".
    ''' </summary>
    Private Sub Btn_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Stop.Click
        If Btn_Stop.Text = "Loop" Then
            AudioIO.PlayBuffer(0S)
            Btn_Stop.Text = "Stop"
        Else
            AudioIO.StopBuffer()
            Btn_Stop.Text = "Loop"

        End If
    End Sub
#End Region

#Region "Annotate"
    Private Sub AnnotationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnotationToolStripMenuItem.Click
        Frm_Annotate.Show()

    End Sub
    ''' <summary>
    ''' Reads row ind of the shared annarr table: column 0 is the name, 2 the text, 3 and 4 the X
    ''' and Y, and 9 the target.
    ''' </summary>
    Public Shared Sub Annotate(ByRef ind As Integer)
        Dim txan As New TextAnnotation
        With txan
            .Name = annarr(ind, 0)
            .X = annarr(ind, 3)
            .Y = annarr(ind, 4)
            .Text = annarr(ind, 2)
            ' Only the target "Main" attaches the annotation, to Chart2 on the default Form1
            ' instance. For any other target the object is built and then dropped.
            If annarr(ind, 9) = "Main" Then
                Form1.Chart2.Annotations.Add(txan)
            End If
        End With
    End Sub
#End Region

#Region "mfile traversal"
    ''' <summary>
    ''' Jumps to the first mfile entry and moves the scroll bar and vcount there together. After an
    ''' open, Btn_SetScale is clicked so the new data is rescaled. A missing file shows a message
    ''' instead and the display is left as it was.
    ''' </summary>
    Private Sub Mnu_TopOfList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_TopOfList.Click
        Dim vnum As Integer
        vnum = LBound(mfile)
        VBar_Scroll.Value = vnum
        vcount = vnum
        If vcount <= vnum Then
            If File.Exists(mfile(vcount)) Then
                OpenFile(mfile(vcount), True)
            End If
            If File.Exists(mfile(vcount)) = False Then
                MsgBox("Program could not read file named " & mfile(vcount) & ".", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "PulseView Error")
            Else
                Btn_SetScale.PerformClick()
                TS_BPanel.Text = vcount.ToString & ": File " & mfile(vcount) & " displayed."
            End If
        End If
    End Sub
    ''' <summary>
    ''' Targets index UBound - 1 rather than UBound. With an upper bound of 10, for example, the
    ''' scroll bar and vcount become 9 and mfile(9) is opened. Missing-file and rescale handling
    ''' match the top-of-list item.
    ''' </summary>
    Private Sub Mnu_BottomOfList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_BottomOfList.Click
        Dim vnum As Integer
        vnum = UBound(mfile)
        VBar_Scroll.Value = vnum - 1
        vcount = vnum - 1
        If vcount <= vnum Then
            If File.Exists(mfile(vcount)) Then
                OpenFile(mfile(vcount), True)
            End If
            If File.Exists(mfile(vcount)) = False Then
                MsgBox("Program could not read file named " & mfile(vcount) & ".", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "PulseView Error")
            Else
                Btn_SetScale.PerformClick()
                TS_BPanel.Text = vcount.ToString & ": File " & mfile(vcount) & " displayed."
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' While the log form is visible, moving the main form drags it along so it stays docked under
    ''' the bottom edge.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        If Frm_Log.Visible = True Then
            Frm_Log.Top = (Me.Bottom)
            Frm_Log.Left = Me.Left
        End If
    End Sub
    ''' <summary>
    ''' Reuses the save-image button's handler, passing the same sender and arguments.
    ''' </summary>
    Private Sub Mnu_SaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_SaveImage.Click
        Btn_SaveImage_Click(sender, e)
    End Sub

    ''' <summary>
    ''' f / 100 is a whole number only at multiples of 100, so the progress value steps from 1 to
    ''' 100. For example, f = 300 sets 3, while f = 250 gives 2.5 and is skipped.
    ''' </summary>
    Private Sub Mnu_progress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As Int32
        For f = 1 To 10000
            Dim num As Single = CType((f) / 100, Single)
            If num = System.Math.Floor(num) Then
                Me.TS_OpenProgress.Value = CType(System.Math.Floor(num), Int32)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A click on the main part of the split button opens its drop-down, just as the arrow does.
    ''' </summary>
    Private Sub TB_Props_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Props.ButtonClick

        Me.TB_Props.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Each chart menu item forwards to its toolbar button. The histogram, FFT and Chart4/Chart5
    ''' items check Enabled first, so a disabled toolbar button also blocks the menu route.
    ''' </summary>
    Private Sub Mnu_MainChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_MainChart.Click
        TB_Main.PerformClick()
    End Sub

    Private Sub Mnu_Hist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Hist.Click
        If TB_Hist.Enabled Then TB_Hist.PerformClick()
    End Sub

    Private Sub Mnu_FFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_FFT.Click
        If TB_FFT.Enabled Then TB_FFT.PerformClick()
    End Sub

    Private Sub Mnu_Wave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Wave2.Click
        If TB_Chart4.Enabled = True Then TB_Chart4.PerformClick()
    End Sub

    Private Sub Mnu_Results_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Results.Click
        If TB_Chart5.Enabled = True Then TB_Chart5.PerformClick()
    End Sub

#Region "COMPLEX"
    ''' <summary>
    ''' A value type holding two Doubles. Assigning it or passing it ByVal copies both fields.
    ''' </summary>
    Public Structure COMPLEX
        Public r As Double
        Public i As Double
    End Structure

#End Region

End Class
