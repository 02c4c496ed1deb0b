Imports System.Math
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Control variables and arrays
    'Control variables to the Set arrays
    'skip last settings if True

    Private Function ReadData4OLD(ByRef init As Boolean) As Boolean
        'added _OLD at the end to disable this from accidental calling.
        Dim i, xdex, ydex, ymx As Integer
        Dim maxy As Single = Single.MinValue
        Dim miny As Single = Single.MaxValue
        ymx = UBound(starr4, 2)
        ItsADate = False
        ReDim arr4(2, ymx)

        On Error GoTo err5
        If LCase(Txt_Xcolumn.Text) <> "ind" Then xdex = CInt(Txt_Xcolumn.Text)
        If xdex < 0 Then xdex = 0
        If init Then xdex = 0 'Initial data set is Index.
        ydex = CInt(Txt_YColumn.Text)
        If init Then ydex = 2 'Initial data set is volts.
        If ydex > UBound(starr4) Then
            MsgBox("Requested Y Column exceeds the number of columns in data set.", vbExclamation, "User Error")
            Exit Function
        ElseIf LCase(Txt_Xcolumn.Text) <> "ind" And xdex > UBound(starr4) Then
            MsgBox("Requested X Column exceeds the number of columns in data set.", vbExclamation, "User Error")
            Exit Function
        End If
        ' Only the first row decides whether the X column is treated as dates.
        If LCase(Txt_Xcolumn.Text) <> "ind" And IsDate(starr4(xdex, 0)) Then
            On Error GoTo err5
            ItsADate = True
            ReDim arrD4(ymx)
            For i = 0 To ymx - 1
                arr4(0, i) = i
                ' The string is converted straight to Single, so a non-numeric Y cell jumps to
                ' err5, unlike the IsNumeric checks in the other branches.
                arr4(1, i) = starr4(ydex, i)
                If IsDate(starr4(xdex, i)) Then arrD4(i) = CDate(starr4(xdex, i))
                If arr4(1, i) > maxy Then maxy = arr4(1, i)
                If arr4(1, i) < miny Then miny = arr4(1, i)
            Next
        End If

        If LCase(Txt_Xcolumn.Text) <> "ind" And ItsADate = False Then
            On Error GoTo err5
            'if it's not a date and not index then...
            For i = 0 To ymx - 1
                ' A non-numeric cell leaves its slot at 0 from the ReDim, and that 0 still counts
                ' toward maxy and miny.
                If IsNumeric(starr4(xdex, i)) Then arr4(0, i) = CSng(starr4(xdex, i)) 'x
                If IsNumeric(starr4(ydex, i)) Then arr4(1, i) = CSng(starr4(ydex, i))   'y
                If arr4(1, i) > maxy Then maxy = arr4(1, i)
                If arr4(1, i) < miny Then miny = arr4(1, i)
            Next
        End If

        If LCase(Txt_Xcolumn.Text) = "ind" And ItsADate = False Then
            On Error GoTo err5
            'if you're using index then...
            For i = 0 To ymx - 1
                arr4(0, i) = i
                If IsNumeric(starr4(ydex, i)) Then arr4(1, i) = CSng(starr4(ydex, i))   'y
                If arr4(1, i) > maxy Then maxy = arr4(1, i)
                If arr4(1, i) < miny Then miny = arr4(1, i)
            Next
        End If

        ' Zero counts as negative here, and this function only ever sets IsNeg, never clears it.
        If miny <= 0 Then IsNeg = True
        Getstats(Single.MinValue, Single.MaxValue)
        ' The limit boxes are refreshed only while the scroll bar is disabled; otherwise the
        ' current limits stay.
        If Not (VBar_Scroll.Enabled) Then 'zooming
            Txt_UpX.Text = WaveStats.GetMe.XMaxOf(arr4, 0).ToString
            Txt_LowX.Text = WaveStats.GetMe.XMinOf(arr4, 0).ToString
            Txt_LowY.Text = miny.ToString
            Txt_UpY.Text = maxy.ToString
        End If
        Txt_SP.Visible = False

        Exit Function
err5:
        MsgBox("An error occurred when converting the strings to numbers.  Check file.", vbExclamation, "PulseView Error")
    End Function

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' SkipLastSettings has no declared type, so it starts as Nothing, which compares equal to
        ' False; settings are saved unless something sets it True.
        If SkipLastSettings = False Then 'false is default
            DeLastSetMain = GetLastSettings(DeLastSetMain) 'save the last settings before closing
            SaveSettings()
        End If
    End Sub

    Private Function GetLastSettings(ByRef sarr As String()) As String()
        ' Fills the passed array in place and returns the same reference, index by index in the
        ' layout that LoadSettings reads (that of DeSet0). It needs at least 37 slots; slot 13 is
        ' never written, matching the Nothing default in DeSet0. SA2S joins the slots with commas,
        ' so no slot may hold one: colours are stored by name, and the font as the
        ' "[Font: Name=" prefix that LoadSettings drops, then the family name.
        With Chart2
            sarr(0) = .ChartAreas(0).AxisX.Title
            sarr(1) = .ChartAreas(0).AxisY.Title
            sarr(2) = .Series(0).Color.Name
            sarr(3) = .ChartAreas(0).AxisX.TitleFont.Style.ToString.ToLower 'fonts
            sarr(4) = .ChartAreas(0).AxisX.TitleFont.Size.ToString
            sarr(5) = .ChartAreas(0).AxisX.TitleForeColor.Name 'colors
            sarr(6) = .ChartAreas(0).AxisY.TextOrientation.ToString
            sarr(7) = "[Font: Name=" & .ChartAreas(0).AxisX.TitleFont.Name
            sarr(8) = .ChartAreas(0).AxisX.LabelStyle.Format
            sarr(9) = .ChartAreas(0).AxisY.LabelStyle.Format
            sarr(10) = .ChartAreas(0).AxisX.LineColor.Name
            sarr(11) = .ChartAreas(0).AxisX.LineDashStyle.ToString 'lines
            sarr(12) = .ChartAreas(0).AxisX.ArrowStyle.ToString
            sarr(14) = .ChartAreas(0).AxisX.LineWidth.ToString
            sarr(15) = .ChartAreas(0).AxisX.MajorGrid.Enabled.ToString 'grids
            sarr(16) = .ChartAreas(0).AxisY.MajorGrid.Enabled.ToString
            sarr(17) = .ChartAreas(0).AxisX.MajorGrid.LineDashStyle.ToString
            sarr(18) = .ChartAreas(0).AxisY.MajorGrid.LineDashStyle.ToString
            sarr(19) = .ChartAreas(0).AxisX.MajorGrid.LineColor.Name
            sarr(20) = .ChartAreas(0).AxisY.MajorGrid.LineColor.Name
            sarr(21) = .ChartAreas(0).AxisX.MajorGrid.LineWidth.ToString
            sarr(22) = .ChartAreas(0).AxisY.MajorGrid.LineWidth.ToString
            sarr(23) = .ChartAreas(0).AxisX.MajorGrid.Interval.ToString
            sarr(24) = .ChartAreas(0).AxisY.MajorGrid.Interval.ToString
            sarr(25) = .ChartAreas(0).BackColor.Name
            sarr(26) = .BackColor.Name
            ' Box1's colour keeps its ToString text, such as "Color [Transparent]", the form that
            ' LoadSettings and slot 27 of DeSet0 use; it only ever takes named colours.
            sarr(27) = Box1.BackColor.ToString
            sarr(28) = .ChartAreas(0).AxisX.MajorTickMark.Interval.ToString
            sarr(29) = .ChartAreas(0).AxisY.MajorTickMark.Interval.ToString
            sarr(30) = .ChartAreas(0).AxisX.MinorTickMark.Interval.ToString
            sarr(31) = .ChartAreas(0).AxisY.MinorTickMark.Interval.ToString
            sarr(32) = .ChartAreas(0).AxisX.IsStartedFromZero.ToString
            sarr(33) = .ChartAreas(0).AxisY.IsStartedFromZero.ToString
            sarr(34) = .ChartAreas(0).AxisX.IsReversed.ToString
            sarr(35) = .ChartAreas(0).AxisY.IsReversed.ToString
            sarr(36) = .ChartAreas(0).AxisX.LabelStyle.Font.Size.ToString
        End With
        Return sarr
    End Function

    Private Sub LoadDefaultSettings()
        ' Holds 41 entries, indices 0 to 40. This must run before GetDefaults, which passes DeSet0
        ' to SA2S as the fallback for every stored set, and String.Join throws on a null array.
        ReDim DeSet0(40)
        'array for the last save settings or to load default settings
        DeSet0 = New String(40) {"Index", "Amplitude", "IndianRed", "Normal", "8", "Black", "Center", _
                        "Microsoft Sans Serif", "Number 3", "General", "Black", "Solid", "None", _
                        Nothing, "1", "True", "True", "Dash", "Dash", "LightSkyBlue", "LightSkyBlue", "1", "1", _
                         "200", "20", "White", "LightBlueSteel", "Color [Transparent]", "200", "20", "0", _
                         "0", "False", "False", "False", "False", "10", Nothing, Nothing, Nothing, Nothing}
    End Sub

    'where the Save happens
    Private Sub SaveSettings()
        DeDelm = Txt_Delm.Text
        DeSkip = Txt_Lines2Data.Text
        DeXcol = Txt_Xcolumn.Text
        DeYcol = Txt_YColumn.Text
        DeXLab = Txt_XLab.Text
        DeYLab = Txt_YLab.Text

        DeShowHead = Chk_SHowHeader.Checked
        SetRecentFileList() 'writes recent files to the registry
        'set the settings
        SaveSetting("PulseView", "Last", "delm", DeDelm)
        SaveSetting("PulseView", "Last", "xlab", DeXLab)
        SaveSetting("PulseView", "Last", "ylab", DeYLab)
        SaveSetting("PulseView", "Last", "skip", DeSkip)
        SaveSetting("PulseView", "Last", "xcol", DeXcol)
        SaveSetting("PulseView", "Last", "ycol", DeYcol)
        SaveSetting("PulseView", "Last", "eqn", Txt_Equation.Text)
        SaveSetting("PulseView", "mem", "M1", DeM1)
        SaveSetting("PulseView", "mem", "M2", DeM2)
        SaveSetting("PulseView", "mem", "M3", DeM3)
        SaveSetting("PulseView", "mem", "M4", DeM4)

        SaveSetting("PulseView", "Last", "head", DeShowHead.ToString)

        SaveSetting("PulseView", "set", "1", SA2S(DeSet1))
        SaveSetting("PulseView", "set", "2", SA2S(DeSet2))
        SaveSetting("PulseView", "set", "3", SA2S(DeSet3))
        SaveSetting("PulseView", "set", "4", SA2S(DeSet4))
        SaveSetting("PulseView", "set", "main", SA2S(DeLastSetMain))
        SaveSetting("PulseView", "set", "c2", SA2S(DeLastSet2))
        SaveSetting("PulseView", "set", "fft", SA2S(DeLastFFT))
        SaveSetting("PulseView", "set", "hist", SA2S(DeLastHist))
        SaveSetting("PulseView", "set", "result", SA2S(DeLastResult))
    End Sub

    Private Function GetCommandLine() As String
        Dim allArgs(My.Application.CommandLineArgs.Count - 1) As String
        Dim ndex As Integer = 0
        ' With no arguments the array gets two slots so "N" can be returned, meaning no file to
        ' open. With arguments the first one replaces "N".
        If My.Application.CommandLineArgs.Count = 0 Then ReDim allArgs(1)
        allArgs(0) = "N"
        For Each arg As String In My.Application.CommandLineArgs
            Try
                allArgs(ndex) = arg
            Catch ex As Exception
                allArgs(ndex) = "Could not write argument."
            End Try
            ndex += 1
        Next
        'If no file is present nothing will auto load.
        Return allArgs(0) 'this argment should be the file/path to open.
    End Function

    Private Sub LoadInitWaves()
        'load the default wave to the box
        Dim tsize As Integer = 1024
        Dim Amp As Single = 1.0
        Dim twv(1, 1) As Single
        ' Every error in this method is skipped, so later steps run on whatever state an earlier
        ' failure left.
        On Error Resume Next
        'send all the other charts to back, and bring up chart 2
        Chart1.SendToBack()
        Chart3.SendToBack()
        Chart4.SendToBack()
        Chart5.SendToBack()
        'bring in the primary wave
        twv = WaveMath.SimpleArithmetic.CreateWave(tsize, Amp)
        Dim x, z As Integer
        Dim j As Int16
        z = twv.GetUpperBound(0)
        ' Rows 0 to 1023 are filled below; row 1024 stays Nothing, and column z is not copied
        ' since x stops at z - 1.
        ReDim starr(z, tsize)
        'output the wave to show
        For j = 0 To tsize - 1
            For x = 0 To z - 1
                starr(x, j) = twv(x, j).ToString
            Next
        Next

        Call ReadData(True) 'store vars and make the array for the file
        Call PlotData(arr, "PulseView", "time", "volts")

        Me.Text = "PulseView"
        'set the origonal stats
        Getstats(Single.MinValue, Single.MaxValue)
    End Sub

    Private Sub GetDefaults()
        'these defaults store the last settings that wave saved with or that the user clicked on
        DeDelm = GetSetting("PulseView", "Last", "delm", ",")
        DeSkip = GetSetting("PulseView", "Last", "skip", "2")
        DeXcol = GetSetting("PulseView", "Last", "xcol", "1")
        DeYcol = GetSetting("PulseView", "Last", "ycol", "3")
        DeXLab = GetSetting("PulseView", "Last", "xlab", "Index")
        DeYLab = GetSetting("PulseView", "Last", "ylab", "Amplitude")
        Txt_Equation.Text = GetSetting("PulseView", "Last", "eqn", "10*w1+100")

        DeM1 = GetSetting("PulseView", "mem", "M1", "w1^0.5")
        DeM2 = GetSetting("PulseView", "mem", "M2", "w2-w1^0.5")
        DeM3 = GetSetting("PulseView", "mem", "M3", "w2+w1^0.5")
        DeM4 = GetSetting("PulseView", "mem", "M4", "w1^2-w2^2")

        'these get saved every time the windows closes
        DeSet1 = S2SA(GetSetting("PulseView", "set", "1", SA2S(DeSet0)))
        DeSet2 = S2SA(GetSetting("PulseView", "set", "2", SA2S(DeSet0)))
        DeSet3 = S2SA(GetSetting("PulseView", "set", "3", SA2S(DeSet0)))
        DeSet4 = S2SA(GetSetting("PulseView", "set", "4", SA2S(DeSet0)))
        DeLastSetMain = S2SA(GetSetting("PulseView", "set", "main", SA2S(DeSet0)))
        DeLastSet2 = S2SA(GetSetting("PulseView", "set", "c2", SA2S(DeSet0)))
        DeLastFFT = S2SA(GetSetting("PulseView", "set", "fft", SA2S(DeSet0)))
        DeLastHist = S2SA(GetSetting("PulseView", "set", "hist", SA2S(DeSet0)))
        DeLastResult = S2SA(GetSetting("PulseView", "set", "result", SA2S(DeSet0)))

        ' CBool accepts only convertible text such as "True" or "False"; any other stored value
        ' throws here, as no handler is set.
        DeShowHead = CBool(GetSetting("PulseView", "Last", "head", "True"))


        'load the info from the program tabs(or user)
        Txt_Delm.Text = DeDelm
        Txt_Lines2Data.Text = DeSkip
        Txt_Xcolumn.Text = DeXcol
        Txt_YColumn.Text = DeYcol

        Txt_XLab.Text = DeXLab
        Txt_YLab.Text = DeYLab
        Txt_XLab.Enabled = True
        Txt_YLab.Enabled = True
        Chk_SHowHeader.Checked = DeShowHead
    End Sub

    Private Function SA2S(ByRef sa As String()) As String
        'String array to string function
        'reference that correctly joins the words with a comma
        Return String.Join(",", sa)
    End Function

    Private Function S2SA(ByRef s As String) As String()
        'String to string array function
        ' Split sets the length: n commas give n + 1 entries. GetLastSettings writes up to index
        ' 36, so a stored set with fewer than 36 commas fails when the form closes.
        'references that correctly split with a comma
        Return s.Split(","c)
    End Function

    Private Sub SetRecentFileList()
        Dim fnum As Integer
        fnum = Mnu_Recent.DropDownItems.Count
        ' From here on errors are skipped, so one failing write does not stop the rest.
        On Error Resume Next
        'log and save the recent files list
        Dim i As Integer
        Dim txt As String
        For i = 0 To fnum - 1
            txt = Mnu_Recent.DropDownItems(i).Text
            ' Keys are the item positions "0", "1" and so on, the same keys GetRecentFileList
            ' reads back.
            SaveSetting("PulseView", "RecentFile", CStr(i), txt)
        Next
        'save and recall the last settings and directories.
        SaveSetting("PulseView", "Save", "Format", LastSaveFormat)
        SaveSetting("PulseView", "Fold", "Save", LastSaveFold)
        SaveSetting("PulseView", "Fold", "Open", LastOpenFold)
    End Sub

    Private Sub GetRecentFileList()
        Dim i As Integer
        Dim txt As String
        For i = 0 To 9
            txt = GetSetting("PulseView", "RecentFile", CStr(i), "")
            ' Entries of one character or less are ignored, leaving the menu item's existing text.
            ' The loop needs at least 10 items in Mnu_Recent, and no handler is active here.
            If txt.Length > 1 Then Mnu_Recent.DropDownItems(i).Text = txt
        Next
        'get the last used system values
        LastSaveFormat = GetSetting("PulseView", "Save", "Format", "16tif")
        LastSaveFold = GetSetting("PulseView", "Fold", "Save", "C:/Program Files/PulseView/")
        LastOpenFold = GetSetting("PulseView", "Fold", "Open", "C:/Program Files/PulseView/")
    End Sub

    Public Function Add2Recent(ByRef file As String, ByRef pos As Int16) As Boolean
        'pass the file and current position(<=9) of the file
        On Error GoTo rf
        Dim i As Integer
        Dim found As Boolean
        found = False
        ' Only a pos of 10 or more gets past here; smaller values return without touching the
        ' list.
        If pos < 10 Then Exit Function
        'this just checks that the file is not already in the list
        For i = 0 To 9
            If file = Mnu_Recent.DropDownItems(i).Text Then
                ' The found index is written back to the caller through ByRef.
                pos = CShort(i)
                found = True
                Exit For
            End If
        Next
        'write to the top of the list
        If found = False Then
            ' A new file pushes every entry down one slot, and the text in slot 9 is lost.
            For i = 9 To 1 Step -1
                'read from the previous position
                Mnu_Recent.DropDownItems(i).Text = Mnu_Recent.DropDownItems(i - 1).Text
            Next
            Mnu_Recent.DropDownItems(0).Text = file
        End If
        'write to the top of the list if
        If found = True Then
            ' Moves the entries above pos down one and puts file on top, e.g. A,B,C with C at pos
            ' 2 becomes C,A,B; entries after pos stay where they are.
            For i = pos - 1 To 0 Step -1
                'write these down to the prevoius position
                Mnu_Recent.DropDownItems(i + 1).Text = Mnu_Recent.DropDownItems(i).Text
            Next
            Mnu_Recent.DropDownItems(0).Text = file
        End If
        Exit Function
rf:
        MsgBox("Error in Add2RecentFileList", vbExclamation, "PulseView Error")
    End Function

    Private Sub Mnu_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu_Exit.Click
        Me.Close() 'this handles the forms closing event
    End Sub

    Private Sub ResetXAxis()
        'arr 1 and 2 dim are first then second
        Dim xmn, xmx As Single
        Dim x As Integer
        x = UBound(arr, 2)
        Me.Cursor = Cursors.WaitCursor
        xmn = arr(0, 0)
        xmx = arr(0, x - 1)
        ' Only Chart2 is rescaled; for any other current value this method only changes the
        ' cursor.
        If current = 2 Then
            With Chart2
                ' Because xmn - xmn is 0 this is always 1, and the next line gives 1 + x, e.g. x =
                ' 1023 makes the axis run 1 to 1024. If xmx equals xmn the division is 0/0, which
                ' is NaN for Single, and CInt throws.
                .ChartAreas(0).AxisX.Minimum = CInt(1 + ((xmn - xmn) * x / (xmx - xmn)))
                .ChartAreas(0).AxisX.Maximum = CInt(1 + ((xmx - xmn) * x / (xmx - xmn)))
                .ChartAreas(0).AxisY.Minimum = CDbl(Txt_LowY.Text)
                .ChartAreas(0).AxisY.Maximum = CDbl(Txt_UpY.Text)
                .ChartAreas(0).RecalculateAxesScale()
            End With
        End If
    End Sub
End Class
