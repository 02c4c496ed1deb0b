''' <summary>
''' Checks that the Display Options dialog can store the current chart settings in a slot and bring
''' them back after Default has reset them, for both the main chart and the result tab's Chart5.
''' Options sets MainPath first, then opens the dialog through the private menu handler and reads
''' the form from a private field of Form1. Each test ends by pressing Default and hiding the
''' dialog, so no custom look is left on the charts.
''' </summary>
Public Class DisplayOptionsTests
    ''' <summary>
    ''' Opens Properties > Display Options for the main chart. Default reads Mainform2.bmp from
    ''' MainPath, the program's folder, which here is the test runner's, so MainPath is pointed at
    ''' PulseView's.
    ''' </summary>
    Private Shared Function Options(ByVal f As Form1) As Frm_DisplayOptions
        Dim d As Frm_DisplayOptions = Nothing
        Ui.Run(Sub()
                   Form1.MainPath = IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location)
                   Ui.CallPrivate(f, "DisplayOptionsToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                   d = Ui.GetField(f, "Frm_DisplayOptions")
               End Sub)
        Return d
    End Function

    <Fact>
    Public Sub MainChartOptionsAreStoredRecalledAndDefaulted()
        Dim f = ChartTests.Plot()
        Dim d = Options(f)
        Ui.Run(Sub()
                   Dim a = f.Chart2.ChartAreas(0)
                   d.Btn_Default.PerformClick()
                   d.Txt_XAxis.Text = "Seconds"
                   ' Only the Enter key press applies the typed axis title to the chart.
                   Ui.CallPrivate(d, "Txt_XAxis_KeyPress", d.Txt_XAxis, New KeyPressEventArgs(ChrW(13)))
                   d.CBx_BackColor.SelectedItem = "Yellow"
                   d.CBx_YNumberFormat.SelectedItem = "Percentage"
                   d.Chk_ReverseY.Checked = True
                   d.CBx_XNumberFormat.SelectedItem = "Date dd/mm/yyyy"
                   ' With the invariant culture, 4 March 2020 formats as "4/3/2020", which shows
                   ' the day comes before the month.
                   Assert.Equal("4/3/2020", New Date(2020, 3, 4).ToString(a.AxisX.LabelStyle.Format, Globalization.CultureInfo.InvariantCulture))
                   ' More than 10000 yellow pixels show that the back colour was applied to the
                   ' chart; after Default the count drops to 0.
                   Assert.True(Ui.PixelsOf(f.Chart2, Color.Yellow) > 10000)
                   d.Btn_Store.PerformClick()
                   d.Btn1_Settings1.PerformClick()
                   d.Btn_Default.PerformClick()
                   Assert.Equal(0, Ui.PixelsOf(f.Chart2, Color.Yellow))
                   Assert.Equal("Index", a.AxisX.Title)
                   d.Btn1_Settings1.PerformClick()
                   ' Choosing Percentage produces the format "%00.##".
                   Assert.Equal({"Seconds", "Yellow", "%00.##", "True"}, {a.AxisX.Title, f.Chart2.BackColor.Name, a.AxisY.LabelStyle.Format, a.AxisY.IsReversed.ToString})
                   d.Btn_Default.PerformClick()
                   d.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ResultTabStoresAndRecallsSettings3And4()
        Dim f = Ui.Main()
        Dim d = Options(f)
        Ui.Run(Sub()
                   d.TabControl1.SelectTab(4)
                   For Each n In {"3", "4"}
                       ' The two buttons are found by name, Btn_Settings3_5 and Btn_Settings4_5.
                       Dim settings = CType(d.Controls.Find("Btn_Settings" & n & "_5", True)(0), Button)
                       d.Txt_XAxis5.Text = "Result " & n
                       d.Btn_Store5.PerformClick()
                       settings.PerformClick()
                       d.Btn_default5.PerformClick()
                       settings.PerformClick()
                       Assert.Equal("Result " & n, f.Chart5.ChartAreas(0).AxisX.Title)
                   Next
                   d.Btn_default5.PerformClick()
                   d.Hide()
               End Sub)
    End Sub
End Class
