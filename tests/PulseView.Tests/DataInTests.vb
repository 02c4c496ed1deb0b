Imports System.IO
Imports System.Reflection

''' <summary>
''' Data files in temp folders, and answers for the dialogs that reading and writing data show.
''' </summary>
Friend Module DataDialogs
    ''' <summary>
    ''' Four rows after two header lines. Volts peak at 0.95 at time 0.002 and fall to -0.95 at time
    ''' 0.003.
    ''' </summary>
    Public Const Csv As String = "PulseView example wave" & vbLf & "time,volts,current" & vbLf &
        "0.000,0.00,0.10" & vbLf & "0.001,0.59,0.12" & vbLf & "0.002,0.95,0.15" & vbLf & "0.003,-0.95,0.13" & vbLf

    ''' <summary>A new temp folder holding name with text; returns the file's path.</summary>
    Public Function NewFile(ByVal name As String, ByVal text As String) As String
        ' A random folder name keeps files of the same name in different tests apart.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, name), text)
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>
    ''' Answers Mono's open/save file dialog (a CommonDialog's DialogForm) as a user does: types
    ''' name in its file name box and presses Open/Save. Mono's file view makes thumbnails on a
    ''' thread that holds a lock while it waits for the UI thread, and Open waits for that lock:
    ''' the answer takes the lock first, or waits for the next tick. A name of Nothing presses Cancel.
    ''' </summary>
    Public Function FileDialog(ByVal name As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   ' Only the file dialog's form is handled here. False lets an answer joined by
                   ' OrElse take any other form.
                   If f.GetType().Name <> "DialogForm" Then Return False
                   Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
                   Dim field = Function(o As Object, t As Type, n As String) t.GetField(n, flags).GetValue(o)
                   ' owner is the FileDialog behind the form; its private fields give the file
                   ' view, the buttons and the name box.
                   Dim d = field(f, f.GetType(), "owner")
                   Dim view = field(d, GetType(FileDialog), "mwfFileView")
                   Dim thumbs = field(view, view.GetType(), "thumbCreator")
                   ' Without a thumbnail creator, a new object stands in as the lock, and TryEnter
                   ' always gets it.
                   Dim lock As Object = If(thumbs Is Nothing, New Object, field(thumbs, thumbs.GetType(), "lockobject"))
                   If Not Threading.Monitor.TryEnter(lock) Then Return True
                   Try
                       ' Cancel, then Return inside Try: Finally still releases the lock.
                       If name Is Nothing Then CType(field(d, GetType(FileDialog), "cancelButton"), Button).PerformClick() : Return True
                       CType(field(d, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = name
                       CType(field(d, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                   Finally
                       Threading.Monitor.Exit(lock)
                   End Try
                   Return True
               End Function
    End Function

    ''' <summary>Answers the header dialog with its OK button, after act (when given) on it.</summary>
    Public Function HeaderOk(Optional ByVal act As Action(Of Frm_ShowFirstLine) = Nothing) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   ' Only the header dialog is answered; any other form is left to another answer.
                   If TypeOf f IsNot Frm_ShowFirstLine Then Return False
                   If act IsNot Nothing Then act(f)
                   ' OK is pressed after act, so act's changes to the boxes are handed to the main
                   ' form.
                   CType(f, Frm_ShowFirstLine).OK_Button.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Sets the data boxes and Show Header for a single file (no scroll bar). The main form is
    ''' enabled again first, as the program's idle handler does after the start-up dialogs.
    ''' </summary>
    Public Sub SetData(ByVal f As Form1, ByVal delm As String, ByVal skip As String, ByVal x As String, ByVal y As String, Optional ByVal header As Boolean = False)
        Global.PulseView.My.MyApplication.EnableAfterModal(Nothing, EventArgs.Empty)
        f.Txt_Delm.Text = delm : f.Txt_Lines2Data.Text = skip : f.Txt_Xcolumn.Text = x : f.Txt_YColumn.Text = y
        f.Chk_SHowHeader.Checked = header
        f.VBar_Scroll.Enabled = False
        f.Chk_interp.Checked = False
    End Sub

    ''' <summary>
    ''' Reads a Single(,) field of the form by name, arr by default. In the tests, index 0 of the
    ''' first dimension is x, 1 is y, and the second dimension is the point.
    ''' </summary>
    Public Function Arr(ByVal f As Form1, Optional ByVal name As String = "arr") As Single(,)
        Return Ui.GetField(f, name)
    End Function

    Public Sub OpenFile(ByVal f As Form1, ByVal fn As String)
        ' Calls the form's private OpenFile directly, so no file dialog appears.
        Ui.CallPrivate(f, "OpenFile", fn, False)
    End Sub
End Module

''' <summary>
''' Each test starts from Ui.Main, writes its files with NewFile, and answers the dialogs it expects
''' through FileDialog, HeaderOk or its own function.
''' </summary>
Public Class DataInTests
    <Fact>
    Public Sub FileButtonWithHeaderDialogPlotsTheFile()
        Dim f = Ui.Main()
        Dim fn = NewFile("data.csv", Csv)
        Dim seen As Frm_ShowFirstLine = Nothing
        ' One answer covers both dialogs: the file dialog first, otherwise the header dialog,
        ' whose form is kept in seen.
        Dim msgs = Ui.Answering(Function(d) FileDialog(fn)(d) OrElse HeaderOk(Sub(h) seen = h)(d),
                                Sub()
                                    SetData(f, ",", "2", "0", "1", True)
                                    f.Btn_OpenFile.PerformClick()
                                End Sub)
        Ui.Run(Sub()
                   Assert.Empty(msgs)
                   ' Header shows the two skipped lines joined by vbNewLine, First Line the first
                   ' data row, and Select the chosen X and Y values of that row.
                   Assert.Equal("PulseView example wave" & vbNewLine & "time,volts,current", seen.Txt_Header.Text)
                   Assert.Equal("0.000,0.00,0.10", seen.Txt_FirstLine.Text)
                   Assert.Equal("0.000 | 0.00", seen.Txt_Select.Text)
                   Assert.Equal("PV: data.csv", f.Text)
                   Assert.Equal(fn, f.Txt_OpenFile.Text)
                   Assert.Equal("NP: 4", f.Txt_NP.Text)
                   Assert.Equal(" Max: (0.002, 0.95)", f.Txt_Max.Text)
                   Assert.Equal(" Min: (0.003, -0.95)", f.Txt_Min.Text)
                   ' The mean of the volts 0, 0.59, 0.95 and -0.95 is 0.59 / 4 = 0.1475.
                   Assert.Equal(" Mean: 0.1475", f.Txt_Mean.Text)
                   Assert.Equal(0.59F, Arr(f)(1, 1))
                   ' IndianRed pixels on Chart2 show that the wave is drawn.
                   Assert.True(Ui.PixelsOf(f.Chart2, Color.IndianRed) > 50)
                   Assert.Equal(fn, f.Mnu_Recent.DropDownItems(0).Text)
                   ' The last non-empty log line starts with O and the file name.
                   Assert.StartsWith("O ;data.csv ; ", Form1.Frm_Log.Txt_Log.Lines.Last(Function(l) l <> ""))
               End Sub)
    End Sub

    ''' <summary>
    ''' "space" and "tab" become the characters; in the header dialog Reset shows the first line
    ''' and columns for its boxes (X "ind" is the index) and OK hands the boxes to the main form.
    ''' </summary>
    <Fact>
    Public Sub DelimiterWordsAndIndexColumn()
        Dim f = Ui.Main()
        ' Space-delimited with one header line; the tab file below has two.
        Dim sp = NewFile("s.txt", "h" & vbLf & "1 10 100" & vbLf & "2 20 200" & vbLf)
        Dim tb = NewFile("t.txt", "h1" & vbLf & "h2" & vbLf & "1" & vbTab & "10" & vbTab & "100" & vbLf & "2" & vbTab & "20" & vbTab & "200" & vbLf)
        Dim shown As String = ""
        Dim msgs = Ui.Answering(HeaderOk(Sub(h)
                                             h.Txt_Delm.Text = "tab" : h.Txt_Lines2Data.Text = "2" : h.Txt_Xcolumn.Text = "ind" : h.Txt_YColumn.Text = "2"
                                             h.Btn_Reset.PerformClick()
                                             shown = h.Txt_FirstLine.Text & "|" & h.Txt_Select.Text
                                         End Sub),
                                Sub()
                                    ' The word "space" in the delimiter box must split on spaces:
                                    ' x 1 and 10 for the first row, 2 and 20 for the second.
                                    SetData(f, "space", "1", "0", "1")
                                    OpenFile(f, sp)
                                    Assert.Equal(New Single() {1, 10, 2, 20}, {Arr(f)(0, 0), Arr(f)(1, 0), Arr(f)(0, 1), Arr(f)(1, 1)})
                                    ' The comma and the single skipped line are wrong for the tab
                                    ' file; the header dialog's answer changes them before OK.
                                    SetData(f, ",", "1", "0", "1", True)
                                    OpenFile(f, tb)
                                End Sub)
        Ui.Run(Sub()
                   Assert.Empty(msgs)
                   ' X "ind" shows as INDEX, and Y column 2 of the first line is 100.
                   Assert.Equal("1" & vbTab & "10" & vbTab & "100|INDEX | 100", shown)
                   ' The main form takes the dialog's boxes as typed, the word "tab" included.
                   Assert.Equal("tab|2|ind|2", String.Join("|", f.Txt_Delm.Text, f.Txt_Lines2Data.Text, f.Txt_Xcolumn.Text, f.Txt_YColumn.Text))
                   ' X becomes the row index, 0 and 1, and Y is column 2, 100 and 200.
                   Assert.Equal(New Single() {0, 100, 1, 200}, {Arr(f)(0, 0), Arr(f)(1, 0), Arr(f)(0, 1), Arr(f)(1, 1)})
               End Sub)
    End Sub

    <Fact>
    Public Sub BadInputGetsTheCodesMessages()
        Dim f = Ui.Main()
        Dim fn = NewFile("data.csv", Csv)
        ' Cancel is pressed on every header dialog.
        Dim msgs = Ui.Answering(Function(d)
                                    If TypeOf d IsNot Frm_ShowFirstLine Then Return False
                                    CType(d, Frm_ShowFirstLine).Cancel_Button.PerformClick()
                                    Return True
                                End Function,
                                Sub()
                                    ' Column 5 does not exist in the three-column Csv, which gives
                                    ' the first message.
                                    SetData(f, ",", "2", "0", "5")
                                    OpenFile(f, fn)
                                    f.Txt_Lines2Data.Text = "two"
                                    ' A non-number in Lines To Data gives its message and is
                                    ' replaced by 1 at once.
                                    Assert.Equal("1", f.Txt_Lines2Data.Text)
                                    ' An empty box is let through here, and the open after it
                                    ' fails with the general OpenFile message.
                                    f.Txt_Lines2Data.Text = ""
                                    OpenFile(f, fn)
                                    SetData(f, ",", "2", "0", "1")
                                    ' A file with only its two header lines gives the second
                                    ' OpenFile message.
                                    OpenFile(f, NewFile("h.csv", "only" & vbLf & "header" & vbLf))
                                    f.Text = "before"
                                    SetData(f, ",", "2", "0", "1", True)
                                    ' Cancelling the header dialog opens nothing: the title stays
                                    ' as it was, and no message is added.
                                    OpenFile(f, fn)
                                    Assert.Equal("before", f.Text)
                                End Sub)
        Assert.Equal({"Requested Y Column exceeds the number of columns in data set.", "Lines To Data must be a number.",
                      "There was an error in OpenFile", "There was an error in OpenFile"}, msgs)
    End Sub

    <Fact>
    Public Sub LoadArrayKeepsBoundsOnePastAndSkipsLines()
        Dim failed As Boolean = True
        ' Two header lines are skipped, then rows of three and of two fields are read.
        Dim s = PlotIO.File.LoadArray(NewFile("a.csv", "h1" & vbLf & "h2" & vbLf & "1,2,3" & vbLf & "4,5" & vbLf), ",", 0, 2, failed)
        Assert.False(failed)
        ' Upper bounds are one past the last index used: three fields (0 to 2) give 3, two rows
        ' give 2.
        Assert.Equal(3, UBound(s, 1))
        Assert.Equal(2, UBound(s, 2))
        Assert.Equal({"1", "2", "3", "4", "5"}, {s(0, 0), s(1, 0), s(2, 0), s(0, 1), s(1, 1)})
        ' A field missing from a short row stays Nothing.
        Assert.Null(s(2, 1))
        ' A file with no rows after the skipped lines sets failed.
        PlotIO.File.LoadArray(NewFile("b.csv", "h1" & vbLf & "h2" & vbLf), ",", 0, 2, failed)
        Assert.True(failed)
        ' failed is reset first, so the True below can come only from the missing file.
        failed = False
        PlotIO.File.LoadArray("/no/such/file.csv", ",", 0, 0, failed)
        Assert.True(failed)
    End Sub

    <Fact>
    Public Sub RecentFilesItemReopensTheFile()
        Dim f = Ui.Main()
        Dim a = NewFile("a.csv", Csv)
        ' b has one header line, so Lines To Data must be 1 for it and 2 for a.
        Dim b = NewFile("b.csv", "x" & vbLf & "5,50" & vbLf & "6,60" & vbLf)
        Dim msgs = Ui.MessagesOf(Sub()
                                     SetData(f, ",", "2", "0", "1")
                                     OpenFile(f, a)
                                     SetData(f, ",", "1", "0", "1")
                                     OpenFile(f, b)
                                     ' Opening b moves a to the second recent item.
                                     Assert.Equal(a, f.Mnu_I1.Text)
                                     SetData(f, ",", "2", "0", "1")
                                     ' The recent item reopens a with the boxes set for a. a then
                                     ' goes back to the top and b to second.
                                     f.Mnu_I1.PerformClick()
                                     Assert.Equal("PV: a.csv", f.Text)
                                     Assert.Equal(0.59F, Arr(f)(1, 1))
                                     Assert.Equal(a, f.Mnu_I0.Text)
                                     Assert.Equal(b, f.Mnu_I1.Text)
                                 End Sub)
        Assert.Empty(msgs)
    End Sub

    ''' <summary>Re-Plot reads the loaded text again with the column boxes, with or without a Wave 2.</summary>
    <Fact>
    Public Sub RePlotRereadsWithTheColumnBoxes()
        Dim f = Ui.Main()
        Dim msgs = Ui.MessagesOf(Sub()
                                     SetData(f, ",", "2", "0", "1")
                                     OpenFile(f, NewFile("data.csv", Csv))
                                     ' starr4 holds Wave 2's text; Nothing means there is no Wave
                                     ' 2.
                                     Dim wave2 = GetType(Form1).GetField("starr4", BindingFlags.Instance Or BindingFlags.NonPublic)
                                     wave2.SetValue(f, Nothing)
                                     f.Txt_YColumn.Text = "2"
                                     f.Btn_RePlot.PerformClick()
                                     ' Y column 2 is current: 0.1, 0.12, 0.15 and 0.13.
                                     Assert.Equal(New Single() {0.1, 0.12, 0.15, 0.13}, {Arr(f)(1, 0), Arr(f)(1, 1), Arr(f)(1, 2), Arr(f)(1, 3)})
                                     Assert.Equal(" Max: (0.002, 0.15)", f.Txt_Max.Text)
                                     wave2.SetValue(f, Ui.GetField(f, "starr")) ' with a Wave 2, empty column boxes get the code's message for each wave
                                     ' Each of these two re-plots gives the message once per wave,
                                     ' which makes the four messages checked at the end.
                                     f.Txt_Xcolumn.Text = ""
                                     f.Btn_RePlot.PerformClick()
                                     f.Txt_Xcolumn.Text = "0" : f.Txt_YColumn.Text = ""
                                     f.Btn_RePlot.PerformClick()
                                     f.Txt_YColumn.Text = "1" ' a Wave 2 of dates is drawn on its own chart
                                     wave2.SetValue(f, PlotIO.File.LoadArray(NewFile("d.csv", "h" & vbLf & "2024-01-01 10:00,1" & vbLf & "2024-01-01 11:00,2" & vbLf), ",", 0, 1, False))
                                     f.Btn_RePlot.PerformClick()
                                     ' A Wave 2 of dates gets "Time (Days)" as Chart4's X title,
                                     ' with no message.
                                     Assert.Equal("Time (Days)", f.Chart4.ChartAreas(0).AxisX.Title)
                                     wave2.SetValue(f, Nothing)
                                 End Sub)
        Assert.Equal(Enumerable.Repeat("An error occurred when converting the strings to numbers.  Check file.", 4), msgs)
    End Sub

    ''' <summary>
    ''' Current Header shows the file in the file box, and OK hands its boxes to the main form; a
    ''' box without a file (as at start: "File") shows an empty header.
    ''' </summary>
    <Fact>
    Public Sub CurrentHeaderShowsTheFileInTheBox()
        Dim f = Ui.Main()
        Dim shown As New List(Of String)
        Dim msgs = Ui.Answering(HeaderOk(Sub(h)
                                             ' Each time the dialog is shown, its header and first
                                             ' line are recorded, joined by "|".
                                             shown.Add(h.Txt_Header.Text & "|" & h.Txt_FirstLine.Text)
                                             ' A Y column of 2 typed in the dialog must reach the
                                             ' main form through OK.
                                             h.Txt_YColumn.Text = "2"
                                         End Sub),
                                Sub()
                                    SetData(f, ",", "2", "0", "1")
                                    f.TabControl1.SelectedIndex = 0
                                    f.Txt_OpenFile.Text = NewFile("data.csv", Csv)
                                    f.Btn_CurrentHeader.PerformClick()
                                    Assert.Equal("2", f.Txt_YColumn.Text)
                                    ' "File" names no file, so the dialog shows an empty header
                                    ' and an empty first line.
                                    f.Txt_OpenFile.Text = "File"
                                    f.Btn_CurrentHeader.PerformClick()
                                End Sub)
        Assert.Empty(msgs)
        Assert.Equal({"PulseView example wave" & vbNewLine & "time,volts,current|0.000,0.00,0.10", "|"}, shown)
    End Sub

    ''' <summary>
    ''' Load Wave opens its file dialog with Show Header unticked too, and with it ticked asks the
    ''' header dialog as well; Controls > Wave 2 then shows the wave and its stats.
    ''' </summary>
    <Fact>
    Public Sub LoadWave2AndTheWave2View()
        Dim f = Ui.Main()
        ' One header line and three columns, for x 5 to 7.
        Dim fn = NewFile("w2.csv", "x" & vbLf & "5,50,500" & vbLf & "6,60,600" & vbLf & "7,70,700" & vbLf)
        Dim headers As Integer = 0
        Dim msgs = Ui.Answering(Function(d) FileDialog(fn)(d) OrElse HeaderOk(Sub(h) headers += 1)(d),
                                Sub()
                                    SetData(f, ",", "1", "0", "1")
                                    f.TabControl1.SelectedIndex = 0
                                    ' With Show Header unticked, only the file dialog is answered.
                                    f.Btn_LoadWave2.PerformClick()
                                    ' arr4 holds Wave 2; y from column 1 at the second row is 60.
                                    Assert.Equal(60.0F, Arr(f, "arr4")(1, 1))
                                    ' Show Header is ticked and Y is column 2, so this load also
                                    ' shows the header dialog, the one counted.
                                    SetData(f, ",", "1", "0", "2", True)
                                    f.Btn_LoadWave2.PerformClick()
                                    f.Mnu_Wave2.PerformClick()
                                End Sub)
        Ui.Run(Sub()
                   Assert.Empty(msgs)
                   Assert.Equal(1, headers)
                   Assert.Equal("w2.csv", f.Txt_Wave2.Text)
                   ' The Wave 2 view sets current to 4, read here as a Short.
                   Assert.Equal(4S, CShort(Ui.GetField(f, "current")))
                   ' Column 2 peaks at 700 at x 7.
                   Assert.Equal(" Max: (7, 700)", f.Txt_Max.Text)
                   ' Chart4 comes before Chart2 in child order, so it is drawn in front.
                   Assert.True(f.Controls.GetChildIndex(f.Chart4) < f.Controls.GetChildIndex(f.Chart2))
                   Assert.True(Ui.PixelsOf(f.Chart4, Color.MidnightBlue) > 50)
               End Sub)
        ' The File button, used from the Wave 2 view, shows and logs the new file's stats.
        Assert.Empty(Ui.Answering(FileDialog(NewFile("main.csv", "x" & vbLf & "1,2" & vbLf & "2,3" & vbLf & "3,4" & vbLf & "4,1" & vbLf)),
                                  Sub()
                                      SetData(f, ",", "1", "0", "1")
                                      f.Btn_OpenFile.PerformClick()
                                  End Sub))
        Ui.Run(Sub()
                   ' main.csv has y 2, 3, 4 and 1, so the maximum is 4 at x 3.
                   Assert.Equal({"PV: main.csv", "NP: 4", " Max: (3, 4)"}, {f.Text, f.Txt_NP.Text, f.Txt_Max.Text})
                   Assert.Contains("O ;main.csv ; ", Form1.Frm_Log.Txt_Log.Text)
                   ' The last log line holds the new file's numbers.
                   Assert.Contains(" ; 2 ; 4 ; 4 ; 3 ; 1 ; 4 ; ", Form1.Frm_Log.Txt_Log.Lines.Last(Function(l) l <> ""))
               End Sub)
        Ui.Run(Sub()
                   f.Mnu_Wave2.PerformClick() ' Set Scale on the Wave 2 chart counts its own points
                   f.Txt_LowX.Text = "5.5" : f.Txt_UpX.Text = "6.5"
                   Ui.CallPrivate(f, "Btn_SetScale_Click", Nothing, EventArgs.Empty)
                   ' Wave 2's x values 5, 6 and 7 are points 1, 2 and 3, so 5.5 to 6.5 becomes 1.5
                   ' to 2.5.
                   Assert.Equal({1.5, 2.5}, {f.Chart4.ChartAreas(0).AxisX.Minimum, f.Chart4.ChartAreas(0).AxisX.Maximum})
                   f.Mnu_MainChart.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' A file box pattern with * loads the files of its folder that match it; the scroll bar,
    ''' Step Up/Down and Top/Bottom of List open them, keeping the scale set.
    ''' </summary>
    <Fact>
    Public Sub MultipleFilesStepThroughTheMatches()
        Dim f = Ui.Main()
        ' other.csv shares the folder but does not match wave*.csv.
        Dim dir = Path.GetDirectoryName(NewFile("other.csv", "h" & vbLf & "0,99" & vbLf))
        For i = 1 To 3
            ' Each file has one header line and the rows "0,i" and "1,10i".
            File.WriteAllText(Path.Combine(dir, "wave" & i & ".csv"), "h" & vbLf & "0," & i & vbLf & "1," & (i * 10) & vbLf)
        Next
        ' shows(i) is true when the title names the i-th entry of mfile, whatever order the folder
        ' listing gave.
        Dim shows = Function(i As Integer) f.Text = "PV: " & Path.GetFileName(CType(Ui.GetField(f, "mfile"), String())(i))
        Dim msgs = Ui.Answering(Function(d) False,
                                Sub()
                                    SetData(f, ",", "1", "0", "1")
                                    f.Txt_OpenFile.Text = Path.Combine(dir, "wave*.csv")
                                    f.Btn_MultFile.PerformClick()
                                    ' Only the first three entries are taken, and they are sorted
                                    ' before comparing, since the listing's order is not fixed.
                                    Dim names = CType(Ui.GetField(f, "mfile"), String()).Take(3).Select(Function(n) Path.GetFileName(n))
                                    Assert.Equal({"wave1.csv", "wave2.csv", "wave3.csv"}, names.OrderBy(Function(n) n))
                                    ' Three matches give the scroll bar values 0 to 2.
                                    Assert.Equal(2, f.VBar_Scroll.Maximum)
                                    f.VBar_Scroll.Value = 1
                                    Assert.True(shows(1))
                                    f.Chk_ResetScale.Checked = False
                                    f.TabControl1.SelectedIndex = 1
                                    ' With Reset Scale unticked, these limits must stay as files
                                    ' are stepped through.
                                    f.Txt_LowX.Text = "0" : f.Txt_UpX.Text = "1" : f.Txt_LowY.Text = "-5" : f.Txt_UpY.Text = "123"
                                    f.Btn_SetScale.PerformClick()
                                    f.Mnu_StepUp.PerformClick()
                                    Assert.True(shows(2))
                                    ' Step Up at the last file stays on it.
                                    f.Mnu_StepUp.PerformClick()
                                    Assert.True(shows(2))
                                    f.Mnu_StepDown.PerformClick()
                                    Assert.True(shows(1))
                                    f.Mnu_TopOfList.PerformClick()
                                    Assert.True(shows(0))
                                    f.Mnu_BottomOfList.PerformClick()
                                    Assert.True(shows(2))
                                    ' The Upper Y of 123 is still set after all the steps.
                                    Assert.Equal(123.0, f.Chart2.ChartAreas(0).AxisY.Maximum)
                                    Assert.Equal(Path.Combine(dir, "wave*.csv"), f.Txt_OpenFile.Text)
                                    Dim shown = f.Text
                                    f.Txt_OpenFile.Text = Path.Combine(dir, "zz*.csv")
                                    f.Btn_MultFile.PerformClick()
                                    ' A pattern that matches nothing leaves the file shown and
                                    ' reports the fact in the status bar, not in a message.
                                    Assert.Equal({"No files were loaded into display array.", shown}, {f.TS_BPanel.Text, f.Text})
                                    f.Txt_OpenFile.Text = Path.Combine(dir, "wave1.csv")
                                    ' A name without an asterisk gives the only message this test
                                    ' allows.
                                    f.Btn_MultFile.PerformClick()
                                End Sub)
        Assert.Equal({"File Name must contain an asterisk *"}, msgs)
    End Sub
End Class
