Imports System.IO

Public Class DataOutTests
    ''' <summary>Opens data.csv (2 header lines) on the main chart; returns its path.</summary>
    Private Function OpenData(ByVal f As Form1) As String
        ' NewFile writes the Csv content to data.csv, and OpenData returns that path so callers
        ' can put their output files in the same folder.
        Dim fn = NewFile("data.csv", Csv)
        Ui.Run(Sub()
                   ' The comma delimiter and the two header lines are set before OpenFile, because
                   ' OpenFile reads the file with these settings.
                   SetData(f, ",", "2", "0", "1")
                   OpenFile(f, fn)
               End Sub)
        Return fn
    End Function

    ''' <summary>
    ''' File > Save, from any tab, writes the passed header, the custom header, the stats row and
    ''' the points with the save delimiter; LoadArray reads the points back.
    ''' </summary>
    <Fact>
    Public Sub FileSaveWritesHeadersStatsAndPoints()
        Dim f = Ui.Main()
        ' The output goes next to data.csv, and FileDialog(saved) answers the save dialog with
        ' that path.
        Dim saved = Path.Combine(Path.GetDirectoryName(OpenData(f)), "out.csv")
        Dim msgs = Ui.Answering(FileDialog(saved), Sub()
                                                       ' Tab 0 is selected so the test shows that Mnu_Save
                                                       ' works away from the save tab.
                                                       f.TabControl1.SelectedIndex = 0
                                                       f.Chk_PassHeader.Checked = True
                                                       f.Txt_NewHeader.Text = "my header"
                                                       f.Chk_IncludeStats.Checked = True
                                                       ' Save Interp. is off, so the chart's own four
                                                       ' points are written instead of interpolated ones.
                                                       f.Chk_SaveInterp.Checked = False
                                                       f.Txt_SaveDelm.Text = ";"
                                                       f.Mnu_Save.PerformClick()
                                                   End Sub)
        ' An empty message list means the save raised no message box.
        Assert.Empty(msgs)
        ' The first five lines are the two header lines passed through, the custom header, the
        ' stats row and the first point (0, 0) joined by ";". NP: 4 in the stats row matches the
        ' four points.
        Assert.Equal({"PulseView example wave", "time,volts,current", "my header",
                      " Max: (0.002, 0.95); Min: (0.003, -0.95); Mean: 0.1475; FWHM: 0.001445;NP: 4", "0;0"}, File.ReadAllLines(saved).Take(5))
        Dim failed As Boolean
        Dim s = PlotIO.File.LoadArray(saved, ";", 0, 4, failed)
        Dim a = Arr(f)
        ' Only columns 0 to 3 are compared with the chart's array.
        Assert.Equal(4, UBound(s, 2))
        For i = 0 To 3
            ' The loaded values go through CSng so they are compared with the chart's values as
            ' the same type.
            Assert.Equal({a(0, i), a(1, i)}, {CSng(s(0, i)), CSng(s(1, i))})
        Next
    End Sub

    ''' <summary>Save Interp. writes the interpolated points, and refuses when none were made.</summary>
    <Fact>
    Public Sub SaveInterpWritesTheInterpolatedPoints()
        Dim f = Ui.Main()
        Dim fn = OpenData(f)
        Dim saved = Path.Combine(Path.GetDirectoryName(fn), "interp.txt")
        Dim msgs = Ui.Answering(FileDialog(saved), Sub()
                                                       ' Btn_Save sits on tab 2. interpmethod is a shared
                                                       ' field on Form1, so it is set on the class and not
                                                       ' on f.
                                                       f.TabControl1.SelectedIndex = 2
                                                       Form1.interpmethod = "linear"
                                                       f.Chk_PassHeader.Checked = False
                                                       f.Chk_IncludeStats.Checked = False
                                                       f.Chk_SaveInterp.Checked = True
                                                       f.Txt_SaveDelm.Text = "tab"
                                                       ' No interpolation has been made yet, so this first
                                                       ' click gives the single refusal message.
                                                       f.Btn_Save.PerformClick()
                                                       ' Thirteen points are asked for. The file is then
                                                       ' reopened so that interpolation runs on the loaded
                                                       ' data before the second save.
                                                       f.Txt_interp.Text = "13"
                                                       f.Chk_interp.Checked = True
                                                       OpenFile(f, fn)
                                                       f.Btn_Save.PerformClick()
                                                       f.Chk_interp.Checked = False
                                                       f.Chk_SaveInterp.Checked = False
                                                   End Sub)
        Assert.Equal({"Interpolation was not performed for this chart.  Uncheck the interpolation box."}, msgs)
        ' Only lines that hold a tab count as points, so any other lines in the file are ignored.
        Dim lines = File.ReadAllLines(saved).Where(Function(l) l.Contains(vbTab)).ToArray()
        Assert.Equal(13, lines.Length)
        ' Thirteen points spread over x 0 to 0.003 give a step of 0.003 / 12 = 0.00025. Between
        ' (0, 0) and (0.001, 0.59), the linear value at 0.00025 is 0.59 × 0.25 = 0.1475. The last
        ' point is the data's final point, (0.003, -0.95).
        Assert.Equal({"0" & vbTab & "0", "0.00025" & vbTab & "0.1475", "0.003" & vbTab & "-0.95"}, {lines(0), lines(1), lines(12)})
    End Sub

    ''' <summary>The menu bar's Save writes the points inside the X limits; limits that are not numbers get the code's message.</summary>
    <Fact>
    Public Sub MenuBarSaveWritesThePointsInsideTheXLimits()
        Dim f = Ui.Main()
        Dim saved = Path.Combine(Path.GetDirectoryName(OpenData(f)), "part.csv")
        Dim msgs = Ui.Answering(FileDialog(saved), Sub()
                                                       ' Of the data's x values 0, 0.001, 0.002 and 0.003,
                                                       ' only 0.001 and 0.002 lie between 0.0005 and
                                                       ' 0.0025.
                                                       f.Txt_LowX.Text = "0.0005" : f.Txt_UpX.Text = "0.0025"
                                                       f.TB_Save.PerformClick()
                                                       f.Txt_LowX.Text = "low"
                                                       f.TB_Save.PerformClick()
                                                   End Sub)
        Assert.Equal({"Test", "0.001,0.59", "0.002,0.95"}, File.ReadAllLines(saved))
        Assert.Equal({"There was an error in SaveFile, One of the numbers from the textbox could not be read."}, msgs)
    End Sub

    ''' <summary>
    ''' The Log File window holds the start-up header line, a line with the stats (then the
    ''' sub-range stats) of each opened file and the comments sent (Enter or Comment); its Save
    ''' writes them as RTF.
    ''' </summary>
    <Fact>
    Public Sub LogFileHoldsOpenedFilesAndCommentsAndSavesRtf()
        Dim f = Ui.Main()
        ' The first open logs the full-range stats. The scale is then set to 0.0005 to 0.0025
        ' through the private handler, so the second open's log line also carries sub-range stats.
        OpenData(f)
        Ui.Run(Sub()
                   f.Txt_LowX.Text = "0.0005" : f.Txt_UpX.Text = "0.0025"
                   Ui.CallPrivate(f, "Btn_SetScale_Click", Nothing, EventArgs.Empty)
               End Sub)
        Dim fn = OpenData(f)
        Dim saved = Path.Combine(Path.GetDirectoryName(fn), "log.rtf")
        Dim msgs = Ui.Answering(FileDialog(saved), Sub()
                                                       Dim log = Form1.Frm_Log
                                                       ' Buttons are pressed by index through the private
                                                       ' handler: 1 sends the comment, 0 saves, 2 hides the
                                                       ' window.
                                                       Dim press = Sub(i As Integer) Ui.CallPrivate(log, "ToolBar1_ButtonClick", log.ToolBar1, New ToolBarButtonClickEventArgs(log.ToolBar1.Buttons(i)))
                                                       Assert.Equal("PV: data.csv", f.Text)
                                                       f.TabControl1.SelectedIndex = 2
                                                       f.Btn_LogFile.PerformClick()
                                                       Assert.True(log.Visible)
                                                       log.Txt_Comment.Text = "C: first"
                                                       ' ChrW(13) is the Enter key, which sends the comment
                                                       ' just like the Comment button.
                                                       Ui.CallPrivate(log, "Txt_Comment_KeyPress", log.Txt_Comment, New KeyPressEventArgs(ChrW(13)))
                                                       log.Txt_Comment.Text = "C: second"
                                                       press(1)
                                                       Dim lines = log.Txt_Log.Lines.Where(Function(l) l <> "").ToArray()
                                                       Assert.StartsWith("S ; filename ; filedate  ; Graph ; No. of Points ; Max", lines(0))
                                                       ' The two comments are the last two non-empty lines,
                                                       ' so the second open's line is third from the end.
                                                       Dim opened = lines(lines.Length - 3)
                                                       Assert.StartsWith("O ;data.csv ; " & File.GetLastAccessTime(fn).ToShortDateString & " ", opened)
                                                       ' After Graph 2 and 4 points come the max 0.95 at
                                                       ' 0.002 and the min -0.95 at 0.003. The mean is (0 +
                                                       ' 0.59 + 0.95 - 0.95) / 4 = 0.1475.
                                                       Assert.Contains(" ; 2 ; 4 ; 0.95 ; 0.002 ; -0.95 ; 0.003 ; 0.1475 ; 0.8298745 ; 0.001444915 ; 2 ; ", opened) ' then the sub stats
                                                       Assert.Equal({"C: first", "C: second"}, lines.Skip(lines.Length - 2))
                                                       press(0)
                                                       press(2)
                                                       Assert.False(log.Visible)
                                                   End Sub)
        Assert.Empty(msgs)
        Dim rtf = File.ReadAllText(saved)
        ' The Save button (index 0) wrote the file in RTF, which the "{\rtf" prefix confirms.
        Assert.StartsWith("{\rtf", rtf)
        Assert.Contains("O ;data.csv ; ", rtf)
        Assert.Contains("C: second", rtf)
    End Sub
End Class
