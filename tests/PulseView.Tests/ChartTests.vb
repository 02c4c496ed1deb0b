Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Every test draws the same ten-row wave through Plot and drives menu items by calling their click
''' handlers directly.
''' </summary>
Public Class ChartTests
    ''' <summary>
    ''' Opens the README's example wave (time, volts, current) on the main chart at full scale (from
    ''' the Axis tab, whose Full Scale and Set Scale the opening clicks), then shows the Ops tab.
    ''' </summary>
    Friend Shared Function Plot() As Form1
        Dim f = Ui.Main()
        ' A GUID in the name gives each call its own file.
        Dim p = IO.Path.Combine(IO.Path.GetTempPath(), "pv-charts-" & Guid.NewGuid().ToString("N") & ".csv")
        ' Column 0 is time, column 1 volts and column 2 current; the Y column box picks volts.
        IO.File.WriteAllText(p, "wave" & vbLf & "time,volts,current" & vbLf & "0.000,0.00,0.10" & vbLf & "0.001,0.59,0.12" & vbLf & _
            "0.002,0.95,0.15" & vbLf & "0.003,0.95,0.13" & vbLf & "0.004,0.59,0.11" & vbLf & "0.005,0.00,0.10" & vbLf & _
            "0.006,-0.59,0.08" & vbLf & "0.007,-0.95,0.05" & vbLf & "0.008,-0.95,0.07" & vbLf & "0.009,-0.59,0.09" & vbLf)
        Ui.Run(Sub()
                   f.TabControl1.SelectedIndex = 1
                   f.Chk_RetainAxis.Checked = False
                   f.Chk_SHowHeader.Checked = False
                   f.Txt_Delm.Text = ","
                   f.Txt_Lines2Data.Text = "2"
                   f.Txt_Xcolumn.Text = "0"
                   f.Txt_YColumn.Text = "1"
                   Ui.CallPrivate(f, "OpenFile", p, False)
                   f.TabControl1.SelectedIndex = 0
               End Sub)
        Return f
    End Function

    Private Shared Sub Menu(ByVal f As Form1, ByVal item As String)
        ' Handler names are the item name plus ToolStripMenuItem_Click, so "LT8" calls
        ' LT8ToolStripMenuItem_Click.
        Ui.CallPrivate(f, item & "ToolStripMenuItem_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Centre of the k-th dot from the left of series 0, drawn as points, in the chart's picture.
    ''' </summary>
    Private Shared Function DotAt(ByVal c As Chart, ByVal k As Integer) As Point
        ' The picture is scanned column by column. A column with any pixel of series 0's exact
        ' colour is part of a dot, and each run of such columns is one dot, counted from 0 because
        ' n starts at -1.
        Dim xs As New List(Of Integer), ys As New List(Of Integer), n As Integer = -1, inDot As Boolean = False
        Using b As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            For x = 0 To b.Width - 1
                ' The loop variable is copied so that the lambda reads this column's value.
                Dim column = x
                Dim hit = Enumerable.Range(0, b.Height).Where(Function(y) b.GetPixel(column, y).ToArgb = c.Series(0).Color.ToArgb).ToList()
                If hit.Count > 0 And Not inDot Then n += 1
                inDot = hit.Count > 0
                ' Only the k-th run adds to the lists. The centre is the mean of its columns and
                ' of every matching row within them.
                If inDot And n = k Then xs.Add(x) : ys.AddRange(hit)
            Next
        End Using
        ' If there is no k-th dot, the lists are empty and Average throws.
        Return New Point(CInt(xs.Average()), CInt(ys.Average()))
    End Function

    <Fact>
    Public Sub PlotTypeThicknessAnd3DMenusChangeTheMainChart()
        Dim f = Plot()
        Ui.Run(Sub()
                   ' drawn applies one menu item, then counts the main chart's pixels in series
                   ' 0's colour, so plot types and widths are compared by the ink they use.
                   Dim drawn = Function(item As String)
                                   Menu(f, item)
                                   Return Ui.PixelsOf(f.Chart2, f.Chart2.Series(0).Color)
                               End Function
                   ' Line first, so that LT1 and LT8 set the width of a line.
                   drawn("Line")
                   Dim thin = drawn("LT1"), thick = drawn("LT8")
                   ' Width 8 must use more than three times the pixels of width 1.
                   Assert.True(thick > 3 * thin)
                   Assert.True(drawn("Column") > 3 * thick)
                   Assert.True(drawn("Point") < thin)
                   Menu(f, "DOn")
                   Assert.True(f.Chart2.ChartAreas(0).Area3DStyle.Enable3D)
                   Menu(f, "DOff")
                   Assert.False(f.Chart2.ChartAreas(0).Area3DStyle.Enable3D)
                   ' The chart is put back to a thin line for later tests on this form.
                   Menu(f, "Line")
                   Menu(f, "LT1")
               End Sub)
    End Sub

    <Fact>
    Public Sub CursorsToggleAndAClickedPointShowsItsValuesOrItsRow()
        Dim f = Plot()
        Ui.Run(Sub()
                   ' Each click flips the cursor state, so after two clicks the form ends as it
                   ' started.
                   For Each i In {1, 2}
                       Dim was = f.TB_Cursors.Checked
                       Ui.CallPrivate(f, "TB_Cursors_Click", Nothing, EventArgs.Empty)
                       Assert.Equal(Not was, f.Lbl_CursorON.Visible)
                       Assert.Equal(Not was, f.Chart2.ChartAreas(0).CursorX.IsUserEnabled)
                   Next
                   Menu(f, "Point")
                   ' Dot 1 from the left is the point at time 0.001.
                   Dim p = DotAt(f.Chart2, 1)
                   Dim click = Sub(y As Integer) Ui.CallPrivate(f, "Chart2_MouseDown", f.Chart2, New MouseEventArgs(MouseButtons.Left, 1, p.X, y, 0))
                   click(p.Y)
                   Assert.True(f.Txt_SP.Visible)
                   ' The clicked point's time and volts, followed by a trailing space.
                   Assert.Equal("(0.001, 0.59) ", f.Txt_SP.Text)
                   f.Chk_ShowRow.Checked = True
                   click(p.Y)
                   f.Chk_ShowRow.Checked = False
                   ' With Show Row ticked, the whole file row is shown, current included.
                   Assert.Equal("(0.001, 0.59, 0.12)", f.Txt_SP.Text)
                   ' 40 pixels above the dot there is no point, and the value box hides.
                   click(p.Y - 40)
                   Assert.False(f.Txt_SP.Visible)
                   Menu(f, "Line")
               End Sub)
    End Sub

    ''' <summary>
    ''' A label on another chart first: the Main label is row 1 but the first on Chart2. Change
    ''' refuses a size that is not a number, and moves the label to the chart then chosen; Remove
    ''' again after the last row does nothing.
    ''' </summary>
    <Fact>
    Public Sub AnnotationsAreAddedChangedAndRemovedOnTheirChart()
        Dim f = Plot()
        Ui.Run(Sub() Menu(f, "Annotation"))
        Dim msgs = Ui.MessagesOf(Sub()
                   Dim a = Form1.Frm_Annotate
                   ' Counts are taken first, so the new labels are found at these indexes.
                   Dim n2 = f.Chart2.Annotations.Count, n3 = f.Chart3.Annotations.Count
                   Dim add = Sub(text As String, chart As String)
                                 a.Txt_AnnotateText.Text = text
                                 a.CBox_Chart.Text = chart
                                 a.Btn_Add.PerformClick()
                             End Sub
                   a.Txt_XPos.Text = "30"
                   a.Txt_YPos.Text = "20"
                   add("On FFT", "FFT")
                   Dim before = Ui.Picture(f.Chart2)
                   add("On Main", "Main")
                   Dim after = Ui.Picture(f.Chart2)
                   Assert.True(before.Where(Function(p, i) p <> after(i)).Count() > 20) ' the label's pixels, in any font
                   ' r is the row of the Main label, the last one added.
                   Dim r = a.Cbox_AnnoteName.Items.Count - 1
                   a.Txt_AnnotateText.Text = "Changed"
                   a.Txt_XPos.Text = "60"
                   ' "big" is not a number: Change leaves the stored text unchanged, and this
                   ' refusal is the only message allowed.
                   a.Txt_FontSize.Text = "big"
                   a.Btn_Change.PerformClick()
                   Assert.Equal("On Main", Form1.annarr(1, r))
                   a.Txt_FontSize.Text = "10"
                   a.Btn_Change.PerformClick()
                   Assert.Equal("Changed", f.Chart2.Annotations(n2).Text)
                   Assert.Equal(60.0, f.Chart2.Annotations(n2).X)
                   ' An annotation's name is its text followed by its row number.
                   Assert.Equal({"Changed" & r, "Changed"}, {f.Chart2.Annotations(n2).Name, a.Cbox_AnnoteName.Items(r)})
                   a.CBox_Chart.Text = "FFT"
                   ' Choosing FFT moves the label: Chart2 goes back to its first count, and Chart3
                   ' holds it after "On FFT".
                   a.Btn_Change.PerformClick()
                   Assert.Equal(n2, f.Chart2.Annotations.Count)
                   Assert.Equal("Changed", f.Chart3.Annotations(n3 + 1).Text)
                   a.Btn_Remove.PerformClick()
                   a.Btn_Remove.PerformClick()
                   Assert.Equal(n3 + 1, f.Chart3.Annotations.Count)
                   Assert.Equal("On FFT", f.Chart3.Annotations(n3).Text)
                   ' Choosing the last name and committing it loads that row, so Remove then takes
                   ' "On FFT".
                   a.Cbox_AnnoteName.SelectedIndex = a.Cbox_AnnoteName.Items.Count - 1
                   Ui.CallPrivate(a, "Cbox_AnnoteName_SelectionChangeCommitted", Nothing, EventArgs.Empty)
                   a.Btn_Remove.PerformClick()
                   Assert.Equal(n3, f.Chart3.Annotations.Count)
                   a.Hide()
               End Sub)
        Assert.Equal({"Font size and positions must be numbers."}, msgs)
    End Sub

    ''' <summary>
    ''' File > Save Image is used while the Ops tab, not the Save tab, is shown.
    ''' </summary>
    <Fact>
    Public Sub SaveImageCopyToClipboardAndRemoveBackground()
        Dim f = Plot()
        Dim name = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "pv-img-" & Guid.NewGuid().ToString("N"))).FullName, "chart.png")
        ' The save dialog is answered with name, and no message may appear.
        Assert.Empty(Ui.Answering(FileDialog(name), Sub() Ui.CallPrivate(f, "Mnu_SaveImage_Click", Nothing, EventArgs.Empty)))
        Using img = Image.FromFile(name)
            Assert.Equal(Imaging.ImageFormat.Png, img.RawFormat)
            ' The saved image has the main chart's own size.
            Assert.Equal(f.Chart2.Size, img.Size)
        End Using
        ' Cancel saves nothing, though the name offered (the opened file's, less .csv) is an image's.
        Dim shot = IO.Path.Combine(IO.Path.GetDirectoryName(name), "shot.png.csv")
        ' Two header lines and two rows, enough for OpenFile.
        IO.File.WriteAllText(shot, "h" & vbLf & "h" & vbLf & "0,1" & vbLf & "1,2" & vbLf)
        Assert.Empty(Ui.Answering(FileDialog(Nothing), Sub()
                                                          Ui.CallPrivate(f, "OpenFile", shot, False)
                                                          Ui.CallPrivate(f, "Mnu_SaveImage_Click", Nothing, EventArgs.Empty)
                                                      End Sub))
        ' Neither shot.png in the working folder nor the offered name next to the CSV may exist.
        Assert.False(IO.File.Exists("shot.png") Or IO.File.Exists(IO.Path.ChangeExtension(shot, Nothing)))
        Assert.Empty(Ui.MessagesOf(Sub()
                                       Ui.CallPrivate(f, "Btn_CopyToClip_Click", Nothing, EventArgs.Empty)
                                       Assert.Equal("Graph has been copied to the clipboard.", f.TS_BPanel.Text)
                                       f.Chk_RemoveBack.Checked = True
                                       ' With Remove Background ticked, no LightSteelBlue pixel is
                                       ' left; unticked, more than 10000 come back.
                                       Assert.Equal(0, Ui.PixelsOf(f.Chart2, Color.LightSteelBlue))
                                       f.Chk_RemoveBack.Checked = False
                                       Assert.True(Ui.PixelsOf(f.Chart2, Color.LightSteelBlue) > 10000)
                                   End Sub))
    End Sub
End Class
