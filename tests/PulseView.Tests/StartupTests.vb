Imports System.Linq
Imports Microsoft.Win32

''' <summary>
''' A file named on the command line, settings kept from one run to the next.
''' </summary>
Public Class StartupTests
    <Fact>
    Public Sub FileOnTheCommandLineIsPlottedAtStart()
        ' Ui.Main gives the one main form shared by every test, so each test here puts back what
        ' it changes.
        Dim f = Ui.Main()
        ' A random folder under the temp path keeps runs apart; only the name data.csv reaches the
        ' title.
        Dim file = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName, "data.csv")
        ' Data starts after two lines, a heading and the column names, which is why the answer
        ' below sets Txt_Lines2Data to 2.
        IO.File.WriteAllLines(file, {"PulseView example wave", "time,volts", "0.000,0.00", "0.001,0.59", "0.002,0.95", "0.003,-0.95"})
        ' start runs Form1_Load on the given command line, answering Frm_ShowFirstLine with comma,
        ' two header lines, x column 0 and y column 1.
        Dim start = Sub(args As String())
                        Ui.Answering(Function(d As Form)
                                         ' Returning False hands any other dialog on to Ui's own
                                         ' answers and message capture.
                                         If Not TypeOf d Is Frm_ShowFirstLine Then Return False
                                         Dim h = CType(d, Frm_ShowFirstLine)
                                         h.Txt_Delm.Text = "," : h.Txt_Lines2Data.Text = "2" : h.Txt_Xcolumn.Text = "0" : h.Txt_YColumn.Text = "1"
                                         h.OK_Button.PerformClick()
                                         Return True
                                     End Function, Sub()
                                                       Ui.SetCommandLine(args)
                                                       Ui.CallPrivate(f, "Form1_Load", Nothing, EventArgs.Empty)
                                                   End Sub)
                    End Sub
        Try
            start({file})
            Ui.Run(Sub()
                       Assert.Equal("PV: data.csv", f.Text)
                       ' Four data rows give four points; row 1 of arr holds the y values, so
                       ' column 2 is the third row's 0.95.
                       Assert.Equal("NP: 4", f.Txt_NP.Text)
                       Assert.Equal(0.95F, CType(Ui.GetField(f, "arr"), Single(,))(1, 2))
                   End Sub)
        Finally
            ' Loading again with no file returns the shared form to the demo wave for the tests
            ' after this one.
            start({})
        End Try
    End Sub

    <Fact>
    Public Sub ClosingSavesTheSettingsThatTheNextStartRestores()
        Dim f = Ui.Main()
        Ui.Run(Sub()
                   ' The test changes chart looks, the equation memory, the delimiter and a
                   ' recent-file entry, closes, sets the controls back to other values, then reads
                   ' the settings back.
                   Dim a = f.Chart2.ChartAreas(0)
                   Dim recent = f.Mnu_Recent.DropDownItems(0)
                   Dim oldRecent = recent.Text
                   Dim fonts = {a.AxisX.TitleFont, a.AxisY.TitleFont}
                   ' Calls a private click handler with no sender, as the tests call every
                   ' handler.
                   Dim click = Sub(handler As String) Ui.CallPrivate(f, handler, Nothing, EventArgs.Empty)
                   Try
                       a.AxisX.Title = "Time s" : a.AxisY.Title = "Volts"
                       a.AxisX.MajorGrid.Enabled = False : a.AxisX.MajorGrid.Interval = 50 : a.AxisY.IsReversed = True
                       f.Chart2.Series(0).Color = Color.Red
                       a.AxisX.TitleFont = New Font(fonts(0), FontStyle.Bold)
                       f.Txt_Equation.Text = "w1*7"
                       ' After the reload, Btn_M2 alone brings back w1*7, so this pair of clicks
                       ' is what puts that equation into the memory that closing saves.
                       click("Btn_Mp_Click") : click("Btn_M2_Click")
                       f.Txt_Equation.Text = "w2/2" : f.Txt_Delm.Text = "tab" : recent.Text = "/data/a.csv"
                       ' Called directly with a user-close reason, so the settings are written
                       ' while the shared form stays open.
                       Ui.CallPrivate(f, "Form1_FormClosing", f, New FormClosingEventArgs(CloseReason.UserClosing, False))
                       ' The next start: the form as designed, then what Form1_Load reads back.
                       a.AxisX.Title = "" : a.AxisY.Title = ""
                       ' AxisX.IsReversed and the white back colour differ from what was on screen
                       ' at close, so the asserts below pass only if the reload overwrites them.
                       a.AxisX.MajorGrid.Enabled = True : a.AxisX.MajorGrid.Interval = 1 : a.AxisY.IsReversed = False : a.AxisX.IsReversed = True
                       f.Chart2.Series(0).Color = Color.Blue : f.Chart2.BackColor = Color.White
                       a.AxisX.TitleFont = fonts(0)
                       f.Txt_Equation.Text = "" : f.Txt_Delm.Text = "," : recent.Text = "File0"
                       For Each m In {"GetRecentFileList", "GetDefaults", "LoadLastGraph"} : Ui.CallPrivate(f, m) : Next
                       Assert.Equal({"Time s", "Volts"}, {a.AxisX.Title, a.AxisY.Title})
                       Assert.Equal({False, True, False}, {a.AxisX.MajorGrid.Enabled, a.AxisY.IsReversed, a.AxisX.IsReversed})
                       Assert.Equal(50.0, a.AxisX.MajorGrid.Interval)
                       Assert.Equal(Color.Red, f.Chart2.Series(0).Color)
                       ' LightSteelBlue is never set by this test, so it comes from the reload,
                       ' not from White above.
                       Assert.Equal(Color.LightSteelBlue, f.Chart2.BackColor)
                       Assert.True(a.AxisX.TitleFont.Bold)
                       Assert.Equal({"w2/2", "tab", "/data/a.csv"}, {f.Txt_Equation.Text, f.Txt_Delm.Text, recent.Text})
                       click("Btn_M2_Click")
                       ' Shows the memory slot survived the close and reload, not just the text
                       ' box.
                       Assert.Equal("w1*7", f.Txt_Equation.Text)
                   Finally
                       ' Removing the Last, mem and set sections leaves no saved state;
                       ' GetDefaults and LoadLastGraph then read that empty state back, and the
                       ' fonts and recent entry are put back by hand.
                       For Each s In {"Last", "mem", "set"} : DeleteSetting("PulseView", s) : Next
                       recent.Text = oldRecent
                       Ui.CallPrivate(f, "GetDefaults") : Ui.CallPrivate(f, "LoadLastGraph")
                       a.AxisX.TitleFont = fonts(0) : a.AxisY.TitleFont = fonts(1)
                   End Try
               End Sub)
    End Sub
End Class

''' <summary>
''' File > About PulseView, File > Associate, Help, Controls > Test Splitter.
''' </summary>
Public Class MenuDialogTests
    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim f = Ui.Main()
        Dim shown As String = Nothing
        Ui.Answering(Function(d As Form)
                         If Not TypeOf d Is frmAbout Then Return False
                         Dim a = CType(d, frmAbout)
                         ' Read before OK is clicked, while the modal dialog is still open.
                         shown = a.Lbl_Product.Text & " " & a.Lbl_Version.Text
                         a.OK_Button.PerformClick()
                         Return True
                     End Function, Sub() Ui.CallPrivate(f, "Mnu_About_Click", Nothing, EventArgs.Empty))
        ' My.Application.Info describes the program that was started: here the test runner, by hand
        ' "PulseView" and "Version 1.0.0.0".
        Dim entry = Reflection.Assembly.GetEntryAssembly()
        ' The same text built from the entry assembly's product attribute and version.
        Assert.Equal(entry.GetCustomAttributes(GetType(Reflection.AssemblyProductAttribute), False)(0).Product & " Version " & entry.GetName().Version.ToString(), shown)
    End Sub

    <Fact>
    Public Sub TestSplitterListsTheFieldsAndHandsBackTheDelimiter()
        Dim f = Ui.Main()
        Dim fields As String() = Nothing
        Ui.Answering(Function(d As Form)
                         If Not TypeOf d Is Frm_TestSplit Then Return False
                         Dim t = CType(d, Frm_TestSplit)
                         ' tab names the tab delimiter; the line holds three tab-separated
                         ' numbers.
                         t.Txt_delm.Text = "tab" : t.Txt_Line.Text = "1.5" & vbTab & "2.5" & vbTab & "3.5"
                         t.Btn_Split.PerformClick()
                         fields = t.Lst_Fields.Items.Cast(Of String).ToArray()
                         t.Btn_Close.PerformClick()
                         Return True
                     End Function, Sub() Ui.CallPrivate(f, "Mnu_TestSplitter_Click", Nothing, EventArgs.Empty))
        ' Each field is listed as its index, a colon and its text.
        Assert.Equal({"0: 1.5", "1: 2.5", "2: 3.5"}, fields)
        Ui.Run(Sub()
                   ' Closing the splitter copies its delimiter into the main form, so it is set
                   ' back to a comma for the tests that share the form.
                   Assert.Equal("tab", f.Txt_Delm.Text)
                   f.Txt_Delm.Text = ","
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpWithoutTheHelpFileGivesTheCodesMessage()
        Ui.Main()
        ' With no help file next to the test runner, the handler's message box is caught by Ui and
        ' returned as text.
        Assert.Equal({"Help is not functioning.  Check the application folder to find the help file."}, Ui.Click("HelpToolStripMenuItem_Click").ToArray())
    End Sub

    <Fact>
    Public Sub AssociateRegistersCsvAndACustomExtension()
        Dim f = Ui.Main()
        Dim root = Registry.ClassesRoot
        Try
            Dim msgs = Ui.Answering(Function(d As Form)
                                        If Not TypeOf d Is Frm_Association Then Return False
                                        Dim a = CType(d, Frm_Association)
                                        a.Chk_csv.Checked = True : a.Chk_Custom.Checked = True : a.Txt_Custom.Text = "log"
                                        a.Btn_Apply.PerformClick()
                                        Return True
                                    End Function, Sub() Ui.CallPrivate(f, "Mnu_Associate_Click", Nothing, EventArgs.Empty))
            Assert.Empty(msgs)
            ' Each entry gives the extension key, the file-type key named by its default value,
            ' and that type's description.
            For Each t In {({".csv", "Comma Separated Values File", "PulseView CSV File"}), ({".log", "log File", "PulseView log File"})}
                Assert.Equal(t(1), CStr(root.OpenSubKey(t(0)).GetValue("")))
                Assert.Equal("application/PulseView", CStr(root.OpenSubKey(t(0)).GetValue("Content Type")))
                Assert.Equal(t(2), CStr(root.OpenSubKey(t(1)).GetValue("")))
                Assert.Equal("""" & Application.StartupPath & "\PulseView.exe"" ""%1""", CStr(root.OpenSubKey(t(1) & "\shell\open\command").GetValue(""))) ' quoted, for paths with spaces
            Next
        Finally
            ' With False, a key that is missing raises no error, so cleanup also runs when Apply
            ' created nothing.
            For Each k In {".csv", "Comma Separated Values File", ".log", "log File"} : root.DeleteSubKeyTree(k, False) : Next
        End Try
    End Sub
End Class
