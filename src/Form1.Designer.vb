Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me.TS_OpenProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.TS_APanel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TS_BPanel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Btn_Stop = New System.Windows.Forms.Button
        Me.Btn_Play = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Txt_SonifyTime = New System.Windows.Forms.TextBox
        Me.Btn_Sonify = New System.Windows.Forms.Button
        Me.Btn_CurrentHeader = New System.Windows.Forms.Button
        Me.Btn_Mp = New System.Windows.Forms.Button
        Me.Btn_M2 = New System.Windows.Forms.Button
        Me.Btn_M3 = New System.Windows.Forms.Button
        Me.Btn_M4 = New System.Windows.Forms.Button
        Me.Btn_M1 = New System.Windows.Forms.Button
        Me.Chk_UpdateMFiles = New System.Windows.Forms.CheckBox
        Me.Btn_Test = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Txt_Wave2 = New System.Windows.Forms.TextBox
        Me.Btn_LoadWave2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_Equation = New System.Windows.Forms.TextBox
        Me.Btn_Equation = New System.Windows.Forms.Button
        Me.Txt_Bins = New System.Windows.Forms.TextBox
        Me.Btn_Histogram = New System.Windows.Forms.Button
        Me.Btn_FFT = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Chk_RetainAxis = New System.Windows.Forms.CheckBox
        Me.Chk_ShowRow = New System.Windows.Forms.CheckBox
        Me.Btn_LogY = New System.Windows.Forms.Button
        Me.Btn_LogX = New System.Windows.Forms.Button
        Me.Btn_FullScale = New System.Windows.Forms.Button
        Me.Txt_YLab = New System.Windows.Forms.TextBox
        Me.Txt_XLab = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Btn_SetScale = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Txt_LowY = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Txt_UpY = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Txt_LowX = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Txt_UpX = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Btn_LogFile = New System.Windows.Forms.Button
        Me.Chk_SaveInterp = New System.Windows.Forms.CheckBox
        Me.Chk_RemoveBack = New System.Windows.Forms.CheckBox
        Me.Btn_SaveImage = New System.Windows.Forms.Button
        Me.Btn_CopyToClip = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Chk_IncludeStats = New System.Windows.Forms.CheckBox
        Me.Txt_NewHeader = New System.Windows.Forms.RichTextBox
        Me.Chk_PassHeader = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_SaveDelm = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.Mnu_File = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_SaveImage = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Associate = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_About = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Recent = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I0 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I5 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I6 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I7 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I8 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_I9 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.TB_Props = New System.Windows.Forms.ToolStripSplitButton
        Me.PlotTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineThicknessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LT1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LT2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LT4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LT8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarkerSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MS4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MS12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MS16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InterpolationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CubicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisplayOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TB_Cursors = New System.Windows.Forms.ToolStripButton
        Me.TB_Hist1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.Hist256 = New System.Windows.Forms.ToolStripMenuItem
        Me.Hist512 = New System.Windows.Forms.ToolStripMenuItem
        Me.Hist1024 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Controls = New System.Windows.Forms.ToolStripMenuItem
        Me.AnnotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_StepUp = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_StepDown = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_TopOfList = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_BottomOfList = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_TestSplitter = New System.Windows.Forms.ToolStripMenuItem
        Me.TB_Save = New System.Windows.Forms.ToolStripButton
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Lbl_CursorON = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Txt_interp = New System.Windows.Forms.TextBox
        Me.Chk_interp = New System.Windows.Forms.CheckBox
        Me.Chk_ResetScale = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TB_Main = New System.Windows.Forms.ToolStripButton
        Me.TB_Hist = New System.Windows.Forms.ToolStripButton
        Me.TB_FFT = New System.Windows.Forms.ToolStripButton
        Me.TB_Chart4 = New System.Windows.Forms.ToolStripButton
        Me.TB_Chart5 = New System.Windows.Forms.ToolStripButton
        Me.Chk_SHowHeader = New System.Windows.Forms.CheckBox
        Me.VBar_Scroll = New System.Windows.Forms.VScrollBar
        Me.Btn_MultFile = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Txt_YColumn = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Txt_Xcolumn = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Txt_Delm = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Txt_Lines2Data = New System.Windows.Forms.TextBox
        Me.Btn_OpenFile = New System.Windows.Forms.Button
        Me.Txt_OpenFile = New System.Windows.Forms.TextBox
        Me.Btn_RePlot = New System.Windows.Forms.Button
        Me.Txt_SP = New System.Windows.Forms.Label
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.StatsStrip1 = New System.Windows.Forms.StatusStrip
        Me.QStatsLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Box1 = New System.Windows.Forms.GroupBox
        Me.Txt_StDev = New System.Windows.Forms.Label
        Me.Txt_Min = New System.Windows.Forms.Label
        Me.Txt_Mean = New System.Windows.Forms.Label
        Me.Txt_FWHM = New System.Windows.Forms.Label
        Me.Txt_NP = New System.Windows.Forms.Label
        Me.Txt_Max = New System.Windows.Forms.Label
        Me.Box_SubStats = New System.Windows.Forms.GroupBox
        Me.Txt_StDevSS = New System.Windows.Forms.Label
        Me.Txt_MinSS = New System.Windows.Forms.Label
        Me.Txt_MeanSS = New System.Windows.Forms.Label
        Me.Txt_FWHMSS = New System.Windows.Forms.Label
        Me.Txt_NPSS = New System.Windows.Forms.Label
        Me.Txt_MaxSS = New System.Windows.Forms.Label
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Mnu_MainChart = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Hist = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_FFT = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Wave2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu_Results = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusBar1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatsStrip1.SuspendLayout()
        Me.Box1.SuspendLayout()
        Me.Box_SubStats.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_OpenProgress, Me.TS_APanel, Me.TS_BPanel})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 557)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(939, 22)
        Me.StatusBar1.TabIndex = 0
        Me.StatusBar1.Text = "StatusStrip1"
        '
        'TS_OpenProgress
        '
        Me.TS_OpenProgress.Name = "TS_OpenProgress"
        Me.TS_OpenProgress.Size = New System.Drawing.Size(100, 16)
        Me.TS_OpenProgress.Visible = False
        '
        'TS_APanel
        '
        Me.TS_APanel.Name = "TS_APanel"
        Me.TS_APanel.Size = New System.Drawing.Size(0, 17)
        '
        'TS_BPanel
        '
        Me.TS_BPanel.Name = "TS_BPanel"
        Me.TS_BPanel.Size = New System.Drawing.Size(0, 17)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(134, 550)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.Btn_Stop)
        Me.TabPage2.Controls.Add(Me.Btn_Play)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Txt_SonifyTime)
        Me.TabPage2.Controls.Add(Me.Btn_Sonify)
        Me.TabPage2.Controls.Add(Me.Btn_CurrentHeader)
        Me.TabPage2.Controls.Add(Me.Btn_Mp)
        Me.TabPage2.Controls.Add(Me.Btn_M2)
        Me.TabPage2.Controls.Add(Me.Btn_M3)
        Me.TabPage2.Controls.Add(Me.Btn_M4)
        Me.TabPage2.Controls.Add(Me.Btn_M1)
        Me.TabPage2.Controls.Add(Me.Chk_UpdateMFiles)
        Me.TabPage2.Controls.Add(Me.Btn_Test)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Txt_Wave2)
        Me.TabPage2.Controls.Add(Me.Btn_LoadWave2)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Txt_Equation)
        Me.TabPage2.Controls.Add(Me.Btn_Equation)
        Me.TabPage2.Controls.Add(Me.Txt_Bins)
        Me.TabPage2.Controls.Add(Me.Btn_Histogram)
        Me.TabPage2.Controls.Add(Me.Btn_FFT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(126, 524)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ops"
        '
        'Btn_Stop
        '
        Me.Btn_Stop.Location = New System.Drawing.Point(66, 481)
        Me.Btn_Stop.Name = "Btn_Stop"
        Me.Btn_Stop.Size = New System.Drawing.Size(39, 20)
        Me.Btn_Stop.TabIndex = 38
        Me.Btn_Stop.Text = "Loop"
        Me.ToolTip2.SetToolTip(Me.Btn_Stop, "Stops Waveform")
        Me.Btn_Stop.UseVisualStyleBackColor = True
        '
        'Btn_Play
        '
        Me.Btn_Play.Location = New System.Drawing.Point(8, 481)
        Me.Btn_Play.Name = "Btn_Play"
        Me.Btn_Play.Size = New System.Drawing.Size(39, 20)
        Me.Btn_Play.TabIndex = 37
        Me.Btn_Play.Text = "Play"
        Me.ToolTip2.SetToolTip(Me.Btn_Play, "Plays Waveform")
        Me.Btn_Play.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 411)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "      Sonification     "
        '
        'Txt_SonifyTime
        '
        Me.Txt_SonifyTime.Location = New System.Drawing.Point(10, 427)
        Me.Txt_SonifyTime.Name = "Txt_SonifyTime"
        Me.Txt_SonifyTime.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_SonifyTime.Size = New System.Drawing.Size(99, 20)
        Me.Txt_SonifyTime.TabIndex = 35
        Me.Txt_SonifyTime.Text = "10.0"
        Me.Txt_SonifyTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_SonifyTime, "Length of Time (seconds) for wave to play")
        Me.Txt_SonifyTime.WordWrap = False
        '
        'Btn_Sonify
        '
        Me.Btn_Sonify.Location = New System.Drawing.Point(8, 453)
        Me.Btn_Sonify.Name = "Btn_Sonify"
        Me.Btn_Sonify.Size = New System.Drawing.Size(99, 22)
        Me.Btn_Sonify.TabIndex = 34
        Me.Btn_Sonify.Text = "Sonify Wave"
        Me.ToolTip2.SetToolTip(Me.Btn_Sonify, "Converts wave into playable sound")
        Me.Btn_Sonify.UseVisualStyleBackColor = True
        '
        'Btn_CurrentHeader
        '
        Me.Btn_CurrentHeader.Location = New System.Drawing.Point(13, 116)
        Me.Btn_CurrentHeader.Name = "Btn_CurrentHeader"
        Me.Btn_CurrentHeader.Size = New System.Drawing.Size(97, 23)
        Me.Btn_CurrentHeader.TabIndex = 33
        Me.Btn_CurrentHeader.Text = "Current Header"
        Me.ToolTip2.SetToolTip(Me.Btn_CurrentHeader, "Calculates and displays FFT of data")
        Me.Btn_CurrentHeader.UseVisualStyleBackColor = True
        '
        'Btn_Mp
        '
        Me.Btn_Mp.Location = New System.Drawing.Point(3, 343)
        Me.Btn_Mp.Name = "Btn_Mp"
        Me.Btn_Mp.Size = New System.Drawing.Size(47, 22)
        Me.Btn_Mp.TabIndex = 32
        Me.Btn_Mp.Text = "M+"
        Me.ToolTip2.SetToolTip(Me.Btn_Mp, "Add to Memory")
        Me.Btn_Mp.UseVisualStyleBackColor = True
        '
        'Btn_M2
        '
        Me.Btn_M2.Location = New System.Drawing.Point(33, 313)
        Me.Btn_M2.Name = "Btn_M2"
        Me.Btn_M2.Size = New System.Drawing.Size(31, 22)
        Me.Btn_M2.TabIndex = 31
        Me.Btn_M2.Text = "M2"
        Me.ToolTip2.SetToolTip(Me.Btn_M2, "Recall Equation M2")
        Me.Btn_M2.UseVisualStyleBackColor = True
        '
        'Btn_M3
        '
        Me.Btn_M3.Location = New System.Drawing.Point(63, 313)
        Me.Btn_M3.Name = "Btn_M3"
        Me.Btn_M3.Size = New System.Drawing.Size(31, 22)
        Me.Btn_M3.TabIndex = 30
        Me.Btn_M3.Text = "M3"
        Me.ToolTip2.SetToolTip(Me.Btn_M3, "Recall Equation M3")
        Me.Btn_M3.UseVisualStyleBackColor = True
        '
        'Btn_M4
        '
        Me.Btn_M4.Location = New System.Drawing.Point(93, 313)
        Me.Btn_M4.Name = "Btn_M4"
        Me.Btn_M4.Size = New System.Drawing.Size(31, 22)
        Me.Btn_M4.TabIndex = 29
        Me.Btn_M4.Text = "M4"
        Me.ToolTip2.SetToolTip(Me.Btn_M4, "Recall Equation M4")
        Me.Btn_M4.UseVisualStyleBackColor = True
        '
        'Btn_M1
        '
        Me.Btn_M1.Location = New System.Drawing.Point(3, 313)
        Me.Btn_M1.Name = "Btn_M1"
        Me.Btn_M1.Size = New System.Drawing.Size(31, 22)
        Me.Btn_M1.TabIndex = 28
        Me.Btn_M1.Text = "M1"
        Me.ToolTip2.SetToolTip(Me.Btn_M1, "Recall Equation M1")
        Me.Btn_M1.UseVisualStyleBackColor = True
        '
        'Chk_UpdateMFiles
        '
        Me.Chk_UpdateMFiles.AutoSize = True
        Me.Chk_UpdateMFiles.Location = New System.Drawing.Point(56, 347)
        Me.Chk_UpdateMFiles.Name = "Chk_UpdateMFiles"
        Me.Chk_UpdateMFiles.Size = New System.Drawing.Size(64, 17)
        Me.Chk_UpdateMFiles.TabIndex = 27
        Me.Chk_UpdateMFiles.Text = "Update "
        Me.ToolTip2.SetToolTip(Me.Chk_UpdateMFiles, "Update with Multiple Files")
        Me.Chk_UpdateMFiles.UseVisualStyleBackColor = True
        '
        'Btn_Test
        '
        Me.Btn_Test.Location = New System.Drawing.Point(16, 373)
        Me.Btn_Test.Name = "Btn_Test"
        Me.Btn_Test.Size = New System.Drawing.Size(97, 21)
        Me.Btn_Test.TabIndex = 26
        Me.Btn_Test.Text = "Test Equation"
        Me.ToolTip2.SetToolTip(Me.Btn_Test, "Test Equation with w1 = 10 and w2 =100")
        Me.Btn_Test.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "      Wave Math      "
        '
        'Txt_Wave2
        '
        Me.Txt_Wave2.Location = New System.Drawing.Point(4, 205)
        Me.Txt_Wave2.Name = "Txt_Wave2"
        Me.Txt_Wave2.ReadOnly = True
        Me.Txt_Wave2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txt_Wave2.Size = New System.Drawing.Size(115, 20)
        Me.Txt_Wave2.TabIndex = 24
        '
        'Btn_LoadWave2
        '
        Me.Btn_LoadWave2.Location = New System.Drawing.Point(12, 176)
        Me.Btn_LoadWave2.Name = "Btn_LoadWave2"
        Me.Btn_LoadWave2.Size = New System.Drawing.Size(93, 22)
        Me.Btn_LoadWave2.TabIndex = 23
        Me.Btn_LoadWave2.Text = "Load Wave"
        Me.ToolTip2.SetToolTip(Me.Btn_LoadWave2, "Load File for Wave 2")
        Me.Btn_LoadWave2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "      Wave2 Chart      "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "      Wave 1 Chart      "
        '
        'Txt_Equation
        '
        Me.Txt_Equation.Location = New System.Drawing.Point(10, 252)
        Me.Txt_Equation.Name = "Txt_Equation"
        Me.Txt_Equation.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Txt_Equation.Size = New System.Drawing.Size(99, 20)
        Me.Txt_Equation.TabIndex = 20
        Me.Txt_Equation.Text = "w1 + 10"
        Me.Txt_Equation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_Equation, "Input Wave Equation here")
        Me.Txt_Equation.WordWrap = False
        '
        'Btn_Equation
        '
        Me.Btn_Equation.Location = New System.Drawing.Point(8, 278)
        Me.Btn_Equation.Name = "Btn_Equation"
        Me.Btn_Equation.Size = New System.Drawing.Size(99, 29)
        Me.Btn_Equation.TabIndex = 19
        Me.Btn_Equation.Text = "Calculate"
        Me.ToolTip2.SetToolTip(Me.Btn_Equation, "Calculate Chart5 using Equation")
        Me.Btn_Equation.UseVisualStyleBackColor = True
        '
        'Txt_Bins
        '
        Me.Txt_Bins.Location = New System.Drawing.Point(16, 29)
        Me.Txt_Bins.Name = "Txt_Bins"
        Me.Txt_Bins.Size = New System.Drawing.Size(93, 20)
        Me.Txt_Bins.TabIndex = 16
        Me.Txt_Bins.Text = "256"
        Me.Txt_Bins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_Bins, "Number of bins for Histogram")
        '
        'Btn_Histogram
        '
        Me.Btn_Histogram.Location = New System.Drawing.Point(14, 58)
        Me.Btn_Histogram.Name = "Btn_Histogram"
        Me.Btn_Histogram.Size = New System.Drawing.Size(97, 23)
        Me.Btn_Histogram.TabIndex = 15
        Me.Btn_Histogram.Text = "Get Histogram"
        Me.ToolTip2.SetToolTip(Me.Btn_Histogram, "Calculates and displays histogram")
        Me.Btn_Histogram.UseVisualStyleBackColor = True
        '
        'Btn_FFT
        '
        Me.Btn_FFT.Location = New System.Drawing.Point(12, 87)
        Me.Btn_FFT.Name = "Btn_FFT"
        Me.Btn_FFT.Size = New System.Drawing.Size(97, 23)
        Me.Btn_FFT.TabIndex = 14
        Me.Btn_FFT.Text = "Get FFT"
        Me.ToolTip2.SetToolTip(Me.Btn_FFT, "Calculates and displays FFT of data")
        Me.Btn_FFT.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(126, 524)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Axis"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Chk_RetainAxis)
        Me.Panel1.Controls.Add(Me.Chk_ShowRow)
        Me.Panel1.Controls.Add(Me.Btn_LogY)
        Me.Panel1.Controls.Add(Me.Btn_LogX)
        Me.Panel1.Controls.Add(Me.Btn_FullScale)
        Me.Panel1.Controls.Add(Me.Txt_YLab)
        Me.Panel1.Controls.Add(Me.Txt_XLab)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Btn_SetScale)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Txt_LowY)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Txt_UpY)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Txt_LowX)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Txt_UpX)
        Me.Panel1.Location = New System.Drawing.Point(0, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(120, 501)
        Me.Panel1.TabIndex = 0
        '
        'Chk_RetainAxis
        '
        Me.Chk_RetainAxis.AutoSize = True
        Me.Chk_RetainAxis.Location = New System.Drawing.Point(17, 262)
        Me.Chk_RetainAxis.Name = "Chk_RetainAxis"
        Me.Chk_RetainAxis.Size = New System.Drawing.Size(82, 17)
        Me.Chk_RetainAxis.TabIndex = 24
        Me.Chk_RetainAxis.Text = "Retain  Axis"
        Me.ToolTip2.SetToolTip(Me.Chk_RetainAxis, "Retain  Axis settings for new opened files.")
        Me.Chk_RetainAxis.UseVisualStyleBackColor = True
        '
        'Chk_ShowRow
        '
        Me.Chk_ShowRow.AutoSize = True
        Me.Chk_ShowRow.Location = New System.Drawing.Point(10, 335)
        Me.Chk_ShowRow.Name = "Chk_ShowRow"
        Me.Chk_ShowRow.Size = New System.Drawing.Size(104, 17)
        Me.Chk_ShowRow.TabIndex = 23
        Me.Chk_ShowRow.Text = "C2P: Show Row"
        Me.ToolTip2.SetToolTip(Me.Chk_ShowRow, "Shows Data Row on Point-To-Click")
        Me.Chk_ShowRow.UseVisualStyleBackColor = True
        '
        'Btn_LogY
        '
        Me.Btn_LogY.Location = New System.Drawing.Point(10, 300)
        Me.Btn_LogY.Name = "Btn_LogY"
        Me.Btn_LogY.Size = New System.Drawing.Size(97, 23)
        Me.Btn_LogY.TabIndex = 22
        Me.Btn_LogY.Text = "Log Y"
        Me.ToolTip2.SetToolTip(Me.Btn_LogY, "Changes Y Axis to a Log scale")
        Me.Btn_LogY.UseVisualStyleBackColor = True
        '
        'Btn_LogX
        '
        Me.Btn_LogX.Location = New System.Drawing.Point(63, 358)
        Me.Btn_LogX.Name = "Btn_LogX"
        Me.Btn_LogX.Size = New System.Drawing.Size(46, 23)
        Me.Btn_LogX.TabIndex = 21
        Me.Btn_LogX.Text = "Log X"
        Me.Btn_LogX.UseVisualStyleBackColor = True
        Me.Btn_LogX.Visible = False
        '
        'Btn_FullScale
        '
        Me.Btn_FullScale.Location = New System.Drawing.Point(9, 233)
        Me.Btn_FullScale.Name = "Btn_FullScale"
        Me.Btn_FullScale.Size = New System.Drawing.Size(97, 23)
        Me.Btn_FullScale.TabIndex = 20
        Me.Btn_FullScale.Text = "Full Scale"
        Me.ToolTip2.SetToolTip(Me.Btn_FullScale, "Resets graph to full scale")
        Me.Btn_FullScale.UseVisualStyleBackColor = True
        '
        'Txt_YLab
        '
        Me.Txt_YLab.Enabled = False
        Me.Txt_YLab.Location = New System.Drawing.Point(10, 454)
        Me.Txt_YLab.Name = "Txt_YLab"
        Me.Txt_YLab.Size = New System.Drawing.Size(99, 20)
        Me.Txt_YLab.TabIndex = 19
        Me.Txt_YLab.Text = "Amplitude"
        Me.Txt_YLab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_YLab, "Y Axis Title")
        '
        'Txt_XLab
        '
        Me.Txt_XLab.Enabled = False
        Me.Txt_XLab.Location = New System.Drawing.Point(10, 415)
        Me.Txt_XLab.Name = "Txt_XLab"
        Me.Txt_XLab.Size = New System.Drawing.Size(99, 20)
        Me.Txt_XLab.TabIndex = 18
        Me.Txt_XLab.Text = "Index"
        Me.Txt_XLab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_XLab, "X Axis Titls")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 438)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Y Label"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(35, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "X Label"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_SetScale
        '
        Me.Btn_SetScale.Location = New System.Drawing.Point(10, 203)
        Me.Btn_SetScale.Name = "Btn_SetScale"
        Me.Btn_SetScale.Size = New System.Drawing.Size(97, 23)
        Me.Btn_SetScale.TabIndex = 13
        Me.Btn_SetScale.Text = "Set Scale"
        Me.ToolTip2.SetToolTip(Me.Btn_SetScale, "Sets Scale according to values above")
        Me.Btn_SetScale.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Lower Y"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_LowY
        '
        Me.Txt_LowY.Location = New System.Drawing.Point(8, 177)
        Me.Txt_LowY.Name = "Txt_LowY"
        Me.Txt_LowY.Size = New System.Drawing.Size(99, 20)
        Me.Txt_LowY.TabIndex = 11
        Me.Txt_LowY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_LowY, "Sets Lower Value for Y Axis")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Upper Y"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_UpY
        '
        Me.Txt_UpY.Location = New System.Drawing.Point(8, 123)
        Me.Txt_UpY.Name = "Txt_UpY"
        Me.Txt_UpY.Size = New System.Drawing.Size(99, 20)
        Me.Txt_UpY.TabIndex = 9
        Me.Txt_UpY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_UpY, "Sets Upper Value for Y Axis")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Lower X"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_LowX
        '
        Me.Txt_LowX.Location = New System.Drawing.Point(8, 72)
        Me.Txt_LowX.Name = "Txt_LowX"
        Me.Txt_LowX.Size = New System.Drawing.Size(99, 20)
        Me.Txt_LowX.TabIndex = 7
        Me.Txt_LowX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_LowX, "Sets lower value for X Axis")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Upper X"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_UpX
        '
        Me.Txt_UpX.Location = New System.Drawing.Point(8, 24)
        Me.Txt_UpX.Name = "Txt_UpX"
        Me.Txt_UpX.Size = New System.Drawing.Size(99, 20)
        Me.Txt_UpX.TabIndex = 5
        Me.Txt_UpX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_UpX, "Sets upper value for X Axis")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.Btn_LogFile)
        Me.TabPage3.Controls.Add(Me.Chk_SaveInterp)
        Me.TabPage3.Controls.Add(Me.Chk_RemoveBack)
        Me.TabPage3.Controls.Add(Me.Btn_SaveImage)
        Me.TabPage3.Controls.Add(Me.Btn_CopyToClip)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Btn_Save)
        Me.TabPage3.Controls.Add(Me.Chk_IncludeStats)
        Me.TabPage3.Controls.Add(Me.Txt_NewHeader)
        Me.TabPage3.Controls.Add(Me.Chk_PassHeader)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Txt_SaveDelm)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(126, 524)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Save"
        '
        'Btn_LogFile
        '
        Me.Btn_LogFile.Location = New System.Drawing.Point(11, 365)
        Me.Btn_LogFile.Name = "Btn_LogFile"
        Me.Btn_LogFile.Size = New System.Drawing.Size(98, 23)
        Me.Btn_LogFile.TabIndex = 19
        Me.Btn_LogFile.Text = "Log File"
        Me.ToolTip2.SetToolTip(Me.Btn_LogFile, "Opens dialog box for log files.")
        Me.Btn_LogFile.UseVisualStyleBackColor = True
        '
        'Chk_SaveInterp
        '
        Me.Chk_SaveInterp.AutoSize = True
        Me.Chk_SaveInterp.Location = New System.Drawing.Point(18, 60)
        Me.Chk_SaveInterp.Name = "Chk_SaveInterp"
        Me.Chk_SaveInterp.Size = New System.Drawing.Size(90, 17)
        Me.Chk_SaveInterp.TabIndex = 18
        Me.Chk_SaveInterp.Text = "Save Interp.  "
        Me.ToolTip2.SetToolTip(Me.Chk_SaveInterp, "When checked, interpolated data will be saved.")
        Me.Chk_SaveInterp.UseVisualStyleBackColor = True
        '
        'Chk_RemoveBack
        '
        Me.Chk_RemoveBack.AutoSize = True
        Me.Chk_RemoveBack.Location = New System.Drawing.Point(14, 462)
        Me.Chk_RemoveBack.Name = "Chk_RemoveBack"
        Me.Chk_RemoveBack.Size = New System.Drawing.Size(94, 17)
        Me.Chk_RemoveBack.TabIndex = 17
        Me.Chk_RemoveBack.Text = "Remove Back"
        Me.ToolTip2.SetToolTip(Me.Chk_RemoveBack, "Removes background from image of graph")
        Me.Chk_RemoveBack.UseVisualStyleBackColor = True
        '
        'Btn_SaveImage
        '
        Me.Btn_SaveImage.Location = New System.Drawing.Point(11, 432)
        Me.Btn_SaveImage.Name = "Btn_SaveImage"
        Me.Btn_SaveImage.Size = New System.Drawing.Size(98, 23)
        Me.Btn_SaveImage.TabIndex = 16
        Me.Btn_SaveImage.Text = "Save Image"
        Me.ToolTip2.SetToolTip(Me.Btn_SaveImage, "Savs an image of the graph to a file")
        Me.Btn_SaveImage.UseVisualStyleBackColor = True
        '
        'Btn_CopyToClip
        '
        Me.Btn_CopyToClip.Location = New System.Drawing.Point(11, 399)
        Me.Btn_CopyToClip.Name = "Btn_CopyToClip"
        Me.Btn_CopyToClip.Size = New System.Drawing.Size(98, 23)
        Me.Btn_CopyToClip.TabIndex = 15
        Me.Btn_CopyToClip.Text = "Copy to Clipboard"
        Me.ToolTip2.SetToolTip(Me.Btn_CopyToClip, "Copies an image of the graph to the computer clipboard")
        Me.Btn_CopyToClip.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Custom Header"
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(11, 307)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(98, 23)
        Me.Btn_Save.TabIndex = 12
        Me.Btn_Save.Text = "Save"
        Me.ToolTip2.SetToolTip(Me.Btn_Save, "Brings up save dialog box to save file")
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Chk_IncludeStats
        '
        Me.Chk_IncludeStats.AutoSize = True
        Me.Chk_IncludeStats.Location = New System.Drawing.Point(19, 36)
        Me.Chk_IncludeStats.Name = "Chk_IncludeStats"
        Me.Chk_IncludeStats.Size = New System.Drawing.Size(88, 17)
        Me.Chk_IncludeStats.TabIndex = 11
        Me.Chk_IncludeStats.Text = "Include Stats"
        Me.ToolTip2.SetToolTip(Me.Chk_IncludeStats, "Includes quick stats in data header")
        Me.Chk_IncludeStats.UseVisualStyleBackColor = True
        '
        'Txt_NewHeader
        '
        Me.Txt_NewHeader.Location = New System.Drawing.Point(6, 133)
        Me.Txt_NewHeader.Name = "Txt_NewHeader"
        Me.Txt_NewHeader.Size = New System.Drawing.Size(108, 164)
        Me.Txt_NewHeader.TabIndex = 10
        Me.Txt_NewHeader.Text = ""
        Me.ToolTip2.SetToolTip(Me.Txt_NewHeader, "Custom Header to be used in saved data file")
        '
        'Chk_PassHeader
        '
        Me.Chk_PassHeader.AutoSize = True
        Me.Chk_PassHeader.Location = New System.Drawing.Point(19, 13)
        Me.Chk_PassHeader.Name = "Chk_PassHeader"
        Me.Chk_PassHeader.Size = New System.Drawing.Size(87, 17)
        Me.Chk_PassHeader.TabIndex = 9
        Me.Chk_PassHeader.Text = "Pass Header"
        Me.ToolTip2.SetToolTip(Me.Chk_PassHeader, "When checked, header is passed onto saved file")
        Me.Chk_PassHeader.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Delimiter"
        '
        'Txt_SaveDelm
        '
        Me.Txt_SaveDelm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SaveDelm.Location = New System.Drawing.Point(7, 84)
        Me.Txt_SaveDelm.MaxLength = 3
        Me.Txt_SaveDelm.Name = "Txt_SaveDelm"
        Me.Txt_SaveDelm.Size = New System.Drawing.Size(26, 20)
        Me.Txt_SaveDelm.TabIndex = 7
        Me.Txt_SaveDelm.Text = ","
        Me.Txt_SaveDelm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_SaveDelm, "Delimiter used to separate columns in saved data file")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_File, Me.Mnu_Recent, Me.Mnu_Exit, Me.TB_Props, Me.TB_Cursors, Me.TB_Hist1, Me.Mnu_Controls, Me.TB_Save, Me.HelpToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(939, 26)
        Me.MainMenu.TabIndex = 2
        Me.MainMenu.Text = "MenuStrip1"
        '
        'Mnu_File
        '
        Me.Mnu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Open, Me.Mnu_Save, Me.Mnu_SaveImage, Me.Mnu_Associate, Me.Mnu_About})
        Me.Mnu_File.Name = "Mnu_File"
        Me.Mnu_File.Size = New System.Drawing.Size(37, 22)
        Me.Mnu_File.Text = "&File"
        '
        'Mnu_Open
        '
        Me.Mnu_Open.Name = "Mnu_Open"
        Me.Mnu_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Mnu_Open.Size = New System.Drawing.Size(171, 22)
        Me.Mnu_Open.Text = "&Open"
        '
        'Mnu_Save
        '
        Me.Mnu_Save.Name = "Mnu_Save"
        Me.Mnu_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Mnu_Save.Size = New System.Drawing.Size(171, 22)
        Me.Mnu_Save.Text = "&Save"
        '
        'Mnu_SaveImage
        '
        Me.Mnu_SaveImage.Name = "Mnu_SaveImage"
        Me.Mnu_SaveImage.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.Mnu_SaveImage.Size = New System.Drawing.Size(171, 22)
        Me.Mnu_SaveImage.Text = "Save &Image"
        '
        'Mnu_Associate
        '
        Me.Mnu_Associate.Name = "Mnu_Associate"
        Me.Mnu_Associate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.Mnu_Associate.Size = New System.Drawing.Size(171, 22)
        Me.Mnu_Associate.Text = "&Associate"
        '
        'Mnu_About
        '
        Me.Mnu_About.Name = "Mnu_About"
        Me.Mnu_About.Size = New System.Drawing.Size(171, 22)
        Me.Mnu_About.Text = "A&bout PulseView"
        '
        'Mnu_Recent
        '
        Me.Mnu_Recent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_I0, Me.Mnu_I1, Me.Mnu_I2, Me.Mnu_I3, Me.Mnu_I4, Me.Mnu_I5, Me.Mnu_I6, Me.Mnu_I7, Me.Mnu_I8, Me.Mnu_I9})
        Me.Mnu_Recent.Name = "Mnu_Recent"
        Me.Mnu_Recent.Size = New System.Drawing.Size(81, 22)
        Me.Mnu_Recent.Text = "&Recent Files"
        '
        'Mnu_I0
        '
        Me.Mnu_I0.Name = "Mnu_I0"
        Me.Mnu_I0.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I0.Text = "File0"
        '
        'Mnu_I1
        '
        Me.Mnu_I1.Name = "Mnu_I1"
        Me.Mnu_I1.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I1.Text = "File1"
        '
        'Mnu_I2
        '
        Me.Mnu_I2.Name = "Mnu_I2"
        Me.Mnu_I2.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I2.Text = "File2"
        '
        'Mnu_I3
        '
        Me.Mnu_I3.Name = "Mnu_I3"
        Me.Mnu_I3.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I3.Text = "File3"
        '
        'Mnu_I4
        '
        Me.Mnu_I4.Name = "Mnu_I4"
        Me.Mnu_I4.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I4.Text = "File4"
        '
        'Mnu_I5
        '
        Me.Mnu_I5.Name = "Mnu_I5"
        Me.Mnu_I5.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I5.Text = "File5"
        '
        'Mnu_I6
        '
        Me.Mnu_I6.Name = "Mnu_I6"
        Me.Mnu_I6.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I6.Text = "File6"
        '
        'Mnu_I7
        '
        Me.Mnu_I7.Name = "Mnu_I7"
        Me.Mnu_I7.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I7.Text = "File7"
        '
        'Mnu_I8
        '
        Me.Mnu_I8.Name = "Mnu_I8"
        Me.Mnu_I8.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I8.Text = "File8"
        '
        'Mnu_I9
        '
        Me.Mnu_I9.Name = "Mnu_I9"
        Me.Mnu_I9.Size = New System.Drawing.Size(152, 22)
        Me.Mnu_I9.Text = "File9"
        '
        'Mnu_Exit
        '
        Me.Mnu_Exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Mnu_Exit.Name = "Mnu_Exit"
        Me.Mnu_Exit.Size = New System.Drawing.Size(37, 22)
        Me.Mnu_Exit.Text = "Exit"
        Me.Mnu_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Props
        '
        Me.TB_Props.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_Props.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlotTypeToolStripMenuItem, Me.DToolStripMenuItem, Me.LineThicknessToolStripMenuItem, Me.MarkerSizeToolStripMenuItem, Me.InterpolationToolStripMenuItem, Me.DisplayOptionsToolStripMenuItem})
        Me.TB_Props.Image = CType(resources.GetObject("TB_Props.Image"), System.Drawing.Image)
        Me.TB_Props.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Props.Name = "TB_Props"
        Me.TB_Props.Size = New System.Drawing.Size(76, 19)
        Me.TB_Props.Text = "Properties"
        Me.TB_Props.ToolTipText = "Change Plot Properties"
        '
        'PlotTypeToolStripMenuItem
        '
        Me.PlotTypeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineToolStripMenuItem, Me.PointToolStripMenuItem, Me.SplineToolStripMenuItem, Me.ColumnToolStripMenuItem, Me.AreaToolStripMenuItem, Me.RangeToolStripMenuItem})
        Me.PlotTypeToolStripMenuItem.Name = "PlotTypeToolStripMenuItem"
        Me.PlotTypeToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PlotTypeToolStripMenuItem.Text = "&Plot Type"
        '
        'LineToolStripMenuItem
        '
        Me.LineToolStripMenuItem.Name = "LineToolStripMenuItem"
        Me.LineToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.LineToolStripMenuItem.Text = "&Line"
        '
        'PointToolStripMenuItem
        '
        Me.PointToolStripMenuItem.Name = "PointToolStripMenuItem"
        Me.PointToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.PointToolStripMenuItem.Text = "&Point"
        '
        'SplineToolStripMenuItem
        '
        Me.SplineToolStripMenuItem.Name = "SplineToolStripMenuItem"
        Me.SplineToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.SplineToolStripMenuItem.Text = "&Spline"
        '
        'ColumnToolStripMenuItem
        '
        Me.ColumnToolStripMenuItem.Name = "ColumnToolStripMenuItem"
        Me.ColumnToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ColumnToolStripMenuItem.Text = "&Column"
        '
        'AreaToolStripMenuItem
        '
        Me.AreaToolStripMenuItem.Name = "AreaToolStripMenuItem"
        Me.AreaToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.AreaToolStripMenuItem.Text = "&Area"
        '
        'RangeToolStripMenuItem
        '
        Me.RangeToolStripMenuItem.Name = "RangeToolStripMenuItem"
        Me.RangeToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.RangeToolStripMenuItem.Text = "&Range"
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOnToolStripMenuItem, Me.DOffToolStripMenuItem})
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DToolStripMenuItem.Text = "3&D"
        '
        'DOnToolStripMenuItem
        '
        Me.DOnToolStripMenuItem.Name = "DOnToolStripMenuItem"
        Me.DOnToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DOnToolStripMenuItem.Text = "3D O&n"
        '
        'DOffToolStripMenuItem
        '
        Me.DOffToolStripMenuItem.Name = "DOffToolStripMenuItem"
        Me.DOffToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DOffToolStripMenuItem.Text = "3D O&ff"
        '
        'LineThicknessToolStripMenuItem
        '
        Me.LineThicknessToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LT1ToolStripMenuItem, Me.LT2ToolStripMenuItem, Me.LT4ToolStripMenuItem, Me.LT8ToolStripMenuItem})
        Me.LineThicknessToolStripMenuItem.Name = "LineThicknessToolStripMenuItem"
        Me.LineThicknessToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.LineThicknessToolStripMenuItem.Text = "&Line Thickness"
        '
        'LT1ToolStripMenuItem
        '
        Me.LT1ToolStripMenuItem.Name = "LT1ToolStripMenuItem"
        Me.LT1ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.LT1ToolStripMenuItem.Text = "LT&1"
        '
        'LT2ToolStripMenuItem
        '
        Me.LT2ToolStripMenuItem.Name = "LT2ToolStripMenuItem"
        Me.LT2ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.LT2ToolStripMenuItem.Text = "LT&2"
        '
        'LT4ToolStripMenuItem
        '
        Me.LT4ToolStripMenuItem.Name = "LT4ToolStripMenuItem"
        Me.LT4ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.LT4ToolStripMenuItem.Text = "LT&4"
        '
        'LT8ToolStripMenuItem
        '
        Me.LT8ToolStripMenuItem.Name = "LT8ToolStripMenuItem"
        Me.LT8ToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.LT8ToolStripMenuItem.Text = "LT&8"
        '
        'MarkerSizeToolStripMenuItem
        '
        Me.MarkerSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MS4ToolStripMenuItem, Me.MSToolStripMenuItem, Me.MS12ToolStripMenuItem, Me.MS16ToolStripMenuItem})
        Me.MarkerSizeToolStripMenuItem.Name = "MarkerSizeToolStripMenuItem"
        Me.MarkerSizeToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MarkerSizeToolStripMenuItem.Text = "&Marker Size"
        '
        'MS4ToolStripMenuItem
        '
        Me.MS4ToolStripMenuItem.Name = "MS4ToolStripMenuItem"
        Me.MS4ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.MS4ToolStripMenuItem.Text = "MS 4"
        '
        'MSToolStripMenuItem
        '
        Me.MSToolStripMenuItem.Name = "MSToolStripMenuItem"
        Me.MSToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.MSToolStripMenuItem.Text = "MS 8"
        '
        'MS12ToolStripMenuItem
        '
        Me.MS12ToolStripMenuItem.Name = "MS12ToolStripMenuItem"
        Me.MS12ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.MS12ToolStripMenuItem.Text = "MS 12"
        '
        'MS16ToolStripMenuItem
        '
        Me.MS16ToolStripMenuItem.Name = "MS16ToolStripMenuItem"
        Me.MS16ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.MS16ToolStripMenuItem.Text = "MS 16"
        '
        'InterpolationToolStripMenuItem
        '
        Me.InterpolationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinearToolStripMenuItem, Me.CubicToolStripMenuItem})
        Me.InterpolationToolStripMenuItem.Name = "InterpolationToolStripMenuItem"
        Me.InterpolationToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.InterpolationToolStripMenuItem.Text = "Interpolation"
        '
        'LinearToolStripMenuItem
        '
        Me.LinearToolStripMenuItem.CheckOnClick = True
        Me.LinearToolStripMenuItem.Name = "LinearToolStripMenuItem"
        Me.LinearToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.LinearToolStripMenuItem.Text = "Linear"
        '
        'CubicToolStripMenuItem
        '
        Me.CubicToolStripMenuItem.Checked = True
        Me.CubicToolStripMenuItem.CheckOnClick = True
        Me.CubicToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CubicToolStripMenuItem.Name = "CubicToolStripMenuItem"
        Me.CubicToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.CubicToolStripMenuItem.Text = "Cubic"
        '
        'DisplayOptionsToolStripMenuItem
        '
        Me.DisplayOptionsToolStripMenuItem.Name = "DisplayOptionsToolStripMenuItem"
        Me.DisplayOptionsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.DisplayOptionsToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DisplayOptionsToolStripMenuItem.Text = "Display &Options"
        '
        'TB_Cursors
        '
        Me.TB_Cursors.CheckOnClick = True
        Me.TB_Cursors.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_Cursors.Image = CType(resources.GetObject("TB_Cursors.Image"), System.Drawing.Image)
        Me.TB_Cursors.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Cursors.Name = "TB_Cursors"
        Me.TB_Cursors.Size = New System.Drawing.Size(51, 19)
        Me.TB_Cursors.Text = "Cursors"
        Me.TB_Cursors.ToolTipText = "Show Cursors"
        '
        'TB_Hist1
        '
        Me.TB_Hist1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_Hist1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Hist256, Me.Hist512, Me.Hist1024})
        Me.TB_Hist1.Image = CType(resources.GetObject("TB_Hist1.Image"), System.Drawing.Image)
        Me.TB_Hist1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Hist1.Name = "TB_Hist1"
        Me.TB_Hist1.Size = New System.Drawing.Size(76, 19)
        Me.TB_Hist1.Text = "Histogram"
        Me.TB_Hist1.ToolTipText = "Plots Image Histogram"
        '
        'Hist256
        '
        Me.Hist256.Name = "Hist256"
        Me.Hist256.Size = New System.Drawing.Size(152, 22)
        Me.Hist256.Text = "&256 Bins"
        '
        'Hist512
        '
        Me.Hist512.Name = "Hist512"
        Me.Hist512.Size = New System.Drawing.Size(152, 22)
        Me.Hist512.Text = "&512 Bins"
        '
        'Hist1024
        '
        Me.Hist1024.Name = "Hist1024"
        Me.Hist1024.Size = New System.Drawing.Size(152, 22)
        Me.Hist1024.Text = "&1024 Bins"
        '
        'Mnu_Controls
        '
        Me.Mnu_Controls.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnotationToolStripMenuItem, Me.ToolStripSeparator1, Me.Mnu_StepUp, Me.Mnu_StepDown, Me.Mnu_TopOfList, Me.Mnu_BottomOfList, Me.ToolStripSeparator2, Me.Mnu_MainChart, Me.Mnu_Hist, Me.Mnu_FFT, Me.Mnu_Wave2, Me.Mnu_Results, Me.ToolStripSeparator3, Me.Mnu_TestSplitter})
        Me.Mnu_Controls.Name = "Mnu_Controls"
        Me.Mnu_Controls.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.Mnu_Controls.Size = New System.Drawing.Size(64, 22)
        Me.Mnu_Controls.Text = "Controls"
        Me.Mnu_Controls.ToolTipText = "Jump to top of Multiple Files List"
        '
        'AnnotationToolStripMenuItem
        '
        Me.AnnotationToolStripMenuItem.Name = "AnnotationToolStripMenuItem"
        Me.AnnotationToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.AnnotationToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.AnnotationToolStripMenuItem.Text = "Annotations"
        '
        'Mnu_StepUp
        '
        Me.Mnu_StepUp.Name = "Mnu_StepUp"
        Me.Mnu_StepUp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.Mnu_StepUp.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_StepUp.Text = "Step &Up"
        '
        'Mnu_StepDown
        '
        Me.Mnu_StepDown.Name = "Mnu_StepDown"
        Me.Mnu_StepDown.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.Mnu_StepDown.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_StepDown.Text = "Step &Down"
        '
        'Mnu_TopOfList
        '
        Me.Mnu_TopOfList.Name = "Mnu_TopOfList"
        Me.Mnu_TopOfList.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.Mnu_TopOfList.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_TopOfList.Text = "Top of List"
        '
        'Mnu_BottomOfList
        '
        Me.Mnu_BottomOfList.Name = "Mnu_BottomOfList"
        Me.Mnu_BottomOfList.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.Mnu_BottomOfList.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_BottomOfList.Text = "Bottom of List"
        Me.Mnu_BottomOfList.ToolTipText = "Jump to Bottom of List"
        '
        'Mnu_TestSplitter
        '
        Me.Mnu_TestSplitter.Name = "Mnu_TestSplitter"
        Me.Mnu_TestSplitter.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_TestSplitter.Text = "Test Splitter"
        '
        'TB_Save
        '
        Me.TB_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TB_Save.Image = CType(resources.GetObject("TB_Save.Image"), System.Drawing.Image)
        Me.TB_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Save.Name = "TB_Save"
        Me.TB_Save.Size = New System.Drawing.Size(35, 19)
        Me.TB_Save.Text = "&Save"
        Me.TB_Save.ToolTipText = "Save Data to a File"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.HelpToolStripMenuItem.ToolTipText = "Show PV Help File (F1)"
        '
        'Lbl_CursorON
        '
        Me.Lbl_CursorON.AutoSize = True
        Me.Lbl_CursorON.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl_CursorON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CursorON.Location = New System.Drawing.Point(793, 8)
        Me.Lbl_CursorON.Name = "Lbl_CursorON"
        Me.Lbl_CursorON.Size = New System.Drawing.Size(77, 16)
        Me.Lbl_CursorON.TabIndex = 5
        Me.Lbl_CursorON.Text = "Click Graph"
        Me.Lbl_CursorON.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_CursorON.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.Txt_interp)
        Me.Panel3.Controls.Add(Me.Chk_interp)
        Me.Panel3.Controls.Add(Me.Chk_ResetScale)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Controls.Add(Me.Chk_SHowHeader)
        Me.Panel3.Controls.Add(Me.VBar_Scroll)
        Me.Panel3.Controls.Add(Me.Btn_MultFile)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Txt_YColumn)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Txt_Xcolumn)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Txt_Delm)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Txt_Lines2Data)
        Me.Panel3.Controls.Add(Me.Btn_OpenFile)
        Me.Panel3.Controls.Add(Me.Txt_OpenFile)
        Me.Panel3.Controls.Add(Me.Btn_RePlot)
        Me.Panel3.Location = New System.Drawing.Point(132, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(808, 65)
        Me.Panel3.TabIndex = 6
        '
        'Txt_interp
        '
        Me.Txt_interp.Enabled = False
        Me.Txt_interp.Location = New System.Drawing.Point(734, 35)
        Me.Txt_interp.MaxLength = 6
        Me.Txt_interp.Name = "Txt_interp"
        Me.Txt_interp.Size = New System.Drawing.Size(64, 20)
        Me.Txt_interp.TabIndex = 20
        Me.Txt_interp.Text = "1000"
        Me.Txt_interp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_interp, "Number of Points to Interpolate")
        '
        'Chk_interp
        '
        Me.Chk_interp.AutoSize = True
        Me.Chk_interp.Location = New System.Drawing.Point(667, 36)
        Me.Chk_interp.Name = "Chk_interp"
        Me.Chk_interp.Size = New System.Drawing.Size(68, 17)
        Me.Chk_interp.TabIndex = 19
        Me.Chk_interp.Text = "Interp to:"
        Me.ToolTip2.SetToolTip(Me.Chk_interp, "Interpolate data to __ Points")
        Me.Chk_interp.UseVisualStyleBackColor = True
        '
        'Chk_ResetScale
        '
        Me.Chk_ResetScale.AutoSize = True
        Me.Chk_ResetScale.Enabled = False
        Me.Chk_ResetScale.Location = New System.Drawing.Point(578, 35)
        Me.Chk_ResetScale.Name = "Chk_ResetScale"
        Me.Chk_ResetScale.Size = New System.Drawing.Size(86, 17)
        Me.Chk_ResetScale.TabIndex = 18
        Me.Chk_ResetScale.Text = "ReSet Scale"
        Me.ToolTip2.SetToolTip(Me.Chk_ResetScale, "Resets the graph scale for each file when in multiple file mode")
        Me.Chk_ResetScale.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB_Main, Me.TB_Hist, Me.TB_FFT, Me.TB_Chart4, Me.TB_Chart5})
        Me.ToolStrip1.Location = New System.Drawing.Point(693, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(118, 25)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TB_Main
        '
        Me.TB_Main.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_Main.Image = CType(resources.GetObject("TB_Main.Image"), System.Drawing.Image)
        Me.TB_Main.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Main.Name = "TB_Main"
        Me.TB_Main.Size = New System.Drawing.Size(23, 22)
        Me.TB_Main.Text = "Main (w1)"
        '
        'TB_Hist
        '
        Me.TB_Hist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_Hist.Enabled = False
        Me.TB_Hist.Image = CType(resources.GetObject("TB_Hist.Image"), System.Drawing.Image)
        Me.TB_Hist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Hist.Name = "TB_Hist"
        Me.TB_Hist.Size = New System.Drawing.Size(23, 22)
        Me.TB_Hist.Text = "Hist"
        '
        'TB_FFT
        '
        Me.TB_FFT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_FFT.Enabled = False
        Me.TB_FFT.Image = CType(resources.GetObject("TB_FFT.Image"), System.Drawing.Image)
        Me.TB_FFT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_FFT.Name = "TB_FFT"
        Me.TB_FFT.Size = New System.Drawing.Size(23, 22)
        Me.TB_FFT.Text = "FFT"
        '
        'TB_Chart4
        '
        Me.TB_Chart4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_Chart4.Enabled = False
        Me.TB_Chart4.Image = My.Resources.Resources.W2
        Me.TB_Chart4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Chart4.Name = "TB_Chart4"
        Me.TB_Chart4.Size = New System.Drawing.Size(23, 22)
        Me.TB_Chart4.Text = "Wave 2 (w2)"
        '
        'TB_Chart5
        '
        Me.TB_Chart5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_Chart5.Enabled = False
        Me.TB_Chart5.Image = My.Resources.Resources.Rred
        Me.TB_Chart5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Chart5.Name = "TB_Chart5"
        Me.TB_Chart5.Size = New System.Drawing.Size(23, 22)
        Me.TB_Chart5.Text = "Wave Math"
        '
        'Chk_SHowHeader
        '
        Me.Chk_SHowHeader.AutoSize = True
        Me.Chk_SHowHeader.Checked = True
        Me.Chk_SHowHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_SHowHeader.Location = New System.Drawing.Point(578, 13)
        Me.Chk_SHowHeader.Name = "Chk_SHowHeader"
        Me.Chk_SHowHeader.Size = New System.Drawing.Size(91, 17)
        Me.Chk_SHowHeader.TabIndex = 17
        Me.Chk_SHowHeader.Text = "Show Header"
        Me.ToolTip2.SetToolTip(Me.Chk_SHowHeader, "Shows header in a dialog box")
        Me.Chk_SHowHeader.UseVisualStyleBackColor = True
        '
        'VBar_Scroll
        '
        Me.VBar_Scroll.Enabled = False
        Me.VBar_Scroll.LargeChange = 1
        Me.VBar_Scroll.Location = New System.Drawing.Point(530, 8)
        Me.VBar_Scroll.Maximum = 1000
        Me.VBar_Scroll.Name = "VBar_Scroll"
        Me.VBar_Scroll.Size = New System.Drawing.Size(34, 49)
        Me.VBar_Scroll.TabIndex = 16
        Me.VBar_Scroll.TabStop = True
        Me.ToolTip2.SetToolTip(Me.VBar_Scroll, "Scroll bar for Multiple Data View")
        '
        'Btn_MultFile
        '
        Me.Btn_MultFile.Location = New System.Drawing.Point(448, 7)
        Me.Btn_MultFile.Name = "Btn_MultFile"
        Me.Btn_MultFile.Size = New System.Drawing.Size(76, 22)
        Me.Btn_MultFile.TabIndex = 15
        Me.Btn_MultFile.Text = "Multiple Files"
        Me.ToolTip2.SetToolTip(Me.Btn_MultFile, "Creates a list of multiple data files to be viewed")
        Me.Btn_MultFile.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(375, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Y Column"
        '
        'Txt_YColumn
        '
        Me.Txt_YColumn.Location = New System.Drawing.Point(338, 37)
        Me.Txt_YColumn.MaxLength = 2
        Me.Txt_YColumn.Name = "Txt_YColumn"
        Me.Txt_YColumn.Size = New System.Drawing.Size(32, 20)
        Me.Txt_YColumn.TabIndex = 9
        Me.Txt_YColumn.Text = "1"
        Me.Txt_YColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_YColumn, "Column to be used for the Y-Axis")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(277, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "X Column"
        '
        'Txt_Xcolumn
        '
        Me.Txt_Xcolumn.Location = New System.Drawing.Point(234, 36)
        Me.Txt_Xcolumn.MaxLength = 3
        Me.Txt_Xcolumn.Name = "Txt_Xcolumn"
        Me.Txt_Xcolumn.Size = New System.Drawing.Size(38, 20)
        Me.Txt_Xcolumn.TabIndex = 7
        Me.Txt_Xcolumn.Text = "0"
        Me.Txt_Xcolumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_Xcolumn, "Column to be used for the X-Axis")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(177, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Delimiter"
        '
        'Txt_Delm
        '
        Me.Txt_Delm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Delm.Location = New System.Drawing.Point(148, 35)
        Me.Txt_Delm.MaxLength = 3
        Me.Txt_Delm.Name = "Txt_Delm"
        Me.Txt_Delm.Size = New System.Drawing.Size(26, 20)
        Me.Txt_Delm.TabIndex = 5
        Me.Txt_Delm.Text = ","
        Me.Txt_Delm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_Delm, "Delimiter used to separate columns in the data")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(63, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Lines To Data"
        '
        'Txt_Lines2Data
        '
        Me.Txt_Lines2Data.Location = New System.Drawing.Point(10, 37)
        Me.Txt_Lines2Data.MaxLength = 6
        Me.Txt_Lines2Data.Name = "Txt_Lines2Data"
        Me.Txt_Lines2Data.Size = New System.Drawing.Size(50, 20)
        Me.Txt_Lines2Data.TabIndex = 3
        Me.Txt_Lines2Data.Text = "1"
        Me.Txt_Lines2Data.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip2.SetToolTip(Me.Txt_Lines2Data, "Number of lines in the header")
        '
        'Btn_OpenFile
        '
        Me.Btn_OpenFile.Location = New System.Drawing.Point(378, 6)
        Me.Btn_OpenFile.Name = "Btn_OpenFile"
        Me.Btn_OpenFile.Size = New System.Drawing.Size(59, 22)
        Me.Btn_OpenFile.TabIndex = 2
        Me.Btn_OpenFile.Text = "File"
        Me.ToolTip2.SetToolTip(Me.Btn_OpenFile, "Bring up Open File Dialog Box")
        Me.Btn_OpenFile.UseVisualStyleBackColor = True
        '
        'Txt_OpenFile
        '
        Me.Txt_OpenFile.Location = New System.Drawing.Point(10, 8)
        Me.Txt_OpenFile.Name = "Txt_OpenFile"
        Me.Txt_OpenFile.Size = New System.Drawing.Size(360, 20)
        Me.Txt_OpenFile.TabIndex = 1
        Me.Txt_OpenFile.Text = "File"
        Me.ToolTip2.SetToolTip(Me.Txt_OpenFile, "Data File to be Opened")
        '
        'Btn_RePlot
        '
        Me.Btn_RePlot.Location = New System.Drawing.Point(448, 35)
        Me.Btn_RePlot.Name = "Btn_RePlot"
        Me.Btn_RePlot.Size = New System.Drawing.Size(76, 23)
        Me.Btn_RePlot.TabIndex = 0
        Me.Btn_RePlot.Text = "Re-Plot"
        Me.ToolTip2.SetToolTip(Me.Btn_RePlot, "Recreates the plot when different columns are chosen")
        Me.Btn_RePlot.UseVisualStyleBackColor = True
        '
        'Txt_SP
        '
        Me.Txt_SP.AutoSize = True
        Me.Txt_SP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Txt_SP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SP.Location = New System.Drawing.Point(661, 8)
        Me.Txt_SP.Name = "Txt_SP"
        Me.Txt_SP.Size = New System.Drawing.Size(79, 16)
        Me.Txt_SP.TabIndex = 7
        Me.Txt_SP.Text = "SP: (x,y) Val"
        Me.Txt_SP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Txt_SP.Visible = False
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Chart2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.VerticalCenter
        Me.Chart2.BorderlineWidth = 10
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea1.AxisX.LabelStyle.Format = "0.000"
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisX.ScrollBar.Size = 10
        ChartArea1.AxisX.Title = "Index"
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.ScrollBar.Size = 10
        ChartArea1.AxisY.Title = "Amplitude"
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Legend1.ShadowOffset = 3
        Me.Chart2.Legends.Add(Legend1)
        Me.Chart2.Location = New System.Drawing.Point(132, 97)
        Me.Chart2.Name = "Chart2"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.IndianRed
        Series1.IsXValueIndexed = True
        Series1.Legend = "Legend1"
        Series1.Name = "Red"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.SeaGreen
        Series2.IsXValueIndexed = True
        Series2.Legend = "Legend1"
        Series2.Name = "Green"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.DodgerBlue
        Series3.IsXValueIndexed = True
        Series3.Legend = "Legend1"
        Series3.Name = "Blue"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(807, 447)
        Me.Chart2.TabIndex = 8
        Me.Chart2.Text = "Chart2"
        '
        'Chart3
        '
        Me.Chart3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Chart3.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.VerticalCenter
        Me.Chart3.BorderlineWidth = 10
        ChartArea2.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX.LabelStyle.Format = "0.000"
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea2.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.AxisX.ScrollBar.Size = 10
        ChartArea2.AxisX.Title = "Index"
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.AxisY.ScrollBar.Size = 10
        ChartArea2.AxisY.Title = "Amplitude"
        ChartArea2.Name = "ChartArea1"
        ChartArea2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart3.ChartAreas.Add(ChartArea2)
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Legend2.ShadowOffset = 3
        Me.Chart3.Legends.Add(Legend2)
        Me.Chart3.Location = New System.Drawing.Point(130, 97)
        Me.Chart3.Name = "Chart3"
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.IndianRed
        Series4.IsXValueIndexed = True
        Series4.Legend = "Legend1"
        Series4.Name = "Red"
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.SeaGreen
        Series5.IsXValueIndexed = True
        Series5.Legend = "Legend1"
        Series5.Name = "Green"
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Color = System.Drawing.Color.DodgerBlue
        Series6.IsXValueIndexed = True
        Series6.Legend = "Legend1"
        Series6.Name = "Blue"
        Me.Chart3.Series.Add(Series4)
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Series.Add(Series6)
        Me.Chart3.Size = New System.Drawing.Size(809, 460)
        Me.Chart3.TabIndex = 11
        Me.Chart3.Text = "Chart3"
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.VerticalCenter
        Me.Chart1.BorderlineWidth = 10
        ChartArea3.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.IsStartedFromZero = False
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisX.LabelStyle.Format = "0.000"
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea3.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisX.ScrollBar.Size = 10
        ChartArea3.AxisX.Title = "Index"
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.IsStartedFromZero = False
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea3.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisY.ScrollBar.Size = 10
        ChartArea3.AxisY.Title = "Amplitude"
        ChartArea3.Name = "ChartArea1"
        ChartArea3.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend3.Enabled = False
        Legend3.Name = "Legend1"
        Legend3.ShadowOffset = 3
        Me.Chart1.Legends.Add(Legend3)
        Me.Chart1.Location = New System.Drawing.Point(130, 94)
        Me.Chart1.Name = "Chart1"
        Series7.BorderWidth = 2
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.IndianRed
        Series7.IsXValueIndexed = True
        Series7.Legend = "Legend1"
        Series7.Name = "Red"
        Series8.BorderWidth = 2
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Color = System.Drawing.Color.SeaGreen
        Series8.IsXValueIndexed = True
        Series8.Legend = "Legend1"
        Series8.Name = "Green"
        Series9.BorderWidth = 2
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Color = System.Drawing.Color.DodgerBlue
        Series9.IsXValueIndexed = True
        Series9.Legend = "Legend1"
        Series9.Name = "Blue"
        Me.Chart1.Series.Add(Series7)
        Me.Chart1.Series.Add(Series8)
        Me.Chart1.Series.Add(Series9)
        Me.Chart1.Size = New System.Drawing.Size(809, 460)
        Me.Chart1.TabIndex = 10
        Me.Chart1.Text = "Chart1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\VBNet07\PulseView_v1p3\Help\PulseView.chm"
        '
        'Chart4
        '
        Me.Chart4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Chart4.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.VerticalCenter
        Me.Chart4.BorderlineWidth = 10
        ChartArea4.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.IsStartedFromZero = False
        ChartArea4.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea4.AxisX.LabelStyle.Format = "0.000"
        ChartArea4.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea4.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea4.AxisX.ScrollBar.Size = 10
        ChartArea4.AxisX.Title = "Index"
        ChartArea4.AxisY.IsLabelAutoFit = False
        ChartArea4.AxisY.IsStartedFromZero = False
        ChartArea4.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea4.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea4.AxisY.ScrollBar.Size = 10
        ChartArea4.AxisY.Title = "Amplitude"
        ChartArea4.Name = "ChartArea1"
        ChartArea4.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend4.Enabled = False
        Legend4.Name = "Legend1"
        Legend4.ShadowOffset = 3
        Me.Chart4.Legends.Add(Legend4)
        Me.Chart4.Location = New System.Drawing.Point(130, 97)
        Me.Chart4.Name = "Chart4"
        Series10.BorderWidth = 2
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.MidnightBlue
        Series10.IsXValueIndexed = True
        Series10.Legend = "Legend1"
        Series10.Name = "Red"
        Series11.BorderWidth = 2
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.SeaGreen
        Series11.IsXValueIndexed = True
        Series11.Legend = "Legend1"
        Series11.Name = "Green"
        Series12.BorderWidth = 2
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Color = System.Drawing.Color.DodgerBlue
        Series12.IsXValueIndexed = True
        Series12.Legend = "Legend1"
        Series12.Name = "Blue"
        Me.Chart4.Series.Add(Series10)
        Me.Chart4.Series.Add(Series11)
        Me.Chart4.Series.Add(Series12)
        Me.Chart4.Size = New System.Drawing.Size(809, 460)
        Me.Chart4.TabIndex = 13
        Me.Chart4.Text = "Chart4"
        '
        'Chart5
        '
        Me.Chart5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Chart5.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.VerticalCenter
        Me.Chart5.BorderlineWidth = 10
        ChartArea5.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.IsStartedFromZero = False
        ChartArea5.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea5.AxisX.LabelStyle.Format = "0.000"
        ChartArea5.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea5.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea5.AxisX.ScrollBar.Size = 10
        ChartArea5.AxisX.Title = "Index"
        ChartArea5.AxisY.IsLabelAutoFit = False
        ChartArea5.AxisY.IsStartedFromZero = False
        ChartArea5.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        ChartArea5.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSkyBlue
        ChartArea5.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea5.AxisY.ScrollBar.Size = 10
        ChartArea5.AxisY.Title = "Amplitude"
        ChartArea5.Name = "ChartArea1"
        ChartArea5.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart5.ChartAreas.Add(ChartArea5)
        Legend5.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend5.Enabled = False
        Legend5.Name = "Legend1"
        Legend5.ShadowOffset = 3
        Me.Chart5.Legends.Add(Legend5)
        Me.Chart5.Location = New System.Drawing.Point(130, 97)
        Me.Chart5.Name = "Chart5"
        Series13.BorderWidth = 2
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Color = System.Drawing.Color.MediumSeaGreen
        Series13.IsXValueIndexed = True
        Series13.Legend = "Legend1"
        Series13.Name = "Red"
        Series14.BorderWidth = 2
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Color = System.Drawing.Color.SeaGreen
        Series14.IsXValueIndexed = True
        Series14.Legend = "Legend1"
        Series14.Name = "Green"
        Series15.BorderWidth = 2
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Color = System.Drawing.Color.DodgerBlue
        Series15.IsXValueIndexed = True
        Series15.Legend = "Legend1"
        Series15.Name = "Blue"
        Me.Chart5.Series.Add(Series13)
        Me.Chart5.Series.Add(Series14)
        Me.Chart5.Series.Add(Series15)
        Me.Chart5.Size = New System.Drawing.Size(809, 460)
        Me.Chart5.TabIndex = 14
        Me.Chart5.Text = "Chart5"
        '
        'StatsStrip1
        '
        Me.StatsStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.StatsStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QStatsLabel})
        Me.StatsStrip1.Location = New System.Drawing.Point(0, 533)
        Me.StatsStrip1.Name = "StatsStrip1"
        Me.StatsStrip1.Size = New System.Drawing.Size(939, 24)
        Me.StatsStrip1.SizingGrip = False
        Me.StatsStrip1.TabIndex = 15
        Me.StatsStrip1.Text = "StatsStrip"
        '
        'QStatsLabel
        '
        Me.QStatsLabel.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.QStatsLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.QStatsLabel.Name = "QStatsLabel"
        Me.QStatsLabel.Size = New System.Drawing.Size(924, 19)
        Me.QStatsLabel.Spring = True
        Me.QStatsLabel.Text = "This is where the Q stats will go"
        Me.QStatsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.QStatsLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BackgroundImage = CType(resources.GetObject("Box1.BackgroundImage"), System.Drawing.Image)
        Me.Box1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Box1.Controls.Add(Me.Txt_StDev)
        Me.Box1.Controls.Add(Me.Txt_Min)
        Me.Box1.Controls.Add(Me.Txt_Mean)
        Me.Box1.Controls.Add(Me.Txt_FWHM)
        Me.Box1.Controls.Add(Me.Txt_NP)
        Me.Box1.Controls.Add(Me.Txt_Max)
        Me.Box1.Location = New System.Drawing.Point(140, 109)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(145, 131)
        Me.Box1.TabIndex = 9
        Me.Box1.TabStop = False
        Me.Box1.Text = "Quick Stats"
        Me.Box1.Visible = False
        '
        'Txt_StDev
        '
        Me.Txt_StDev.AutoSize = True
        Me.Txt_StDev.BackColor = System.Drawing.Color.Transparent
        Me.Txt_StDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_StDev.Location = New System.Drawing.Point(6, 71)
        Me.Txt_StDev.Name = "Txt_StDev"
        Me.Txt_StDev.Size = New System.Drawing.Size(73, 13)
        Me.Txt_StDev.TabIndex = 6
        Me.Txt_StDev.Text = "St Dev. 0.000"
        '
        'Txt_Min
        '
        Me.Txt_Min.AutoSize = True
        Me.Txt_Min.BackColor = System.Drawing.Color.Transparent
        Me.Txt_Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Min.Location = New System.Drawing.Point(6, 34)
        Me.Txt_Min.Name = "Txt_Min"
        Me.Txt_Min.Size = New System.Drawing.Size(48, 13)
        Me.Txt_Min.TabIndex = 4
        Me.Txt_Min.Text = "Min (0,0)"
        '
        'Txt_Mean
        '
        Me.Txt_Mean.AutoSize = True
        Me.Txt_Mean.BackColor = System.Drawing.Color.Transparent
        Me.Txt_Mean.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mean.Location = New System.Drawing.Point(6, 53)
        Me.Txt_Mean.Name = "Txt_Mean"
        Me.Txt_Mean.Size = New System.Drawing.Size(64, 13)
        Me.Txt_Mean.TabIndex = 3
        Me.Txt_Mean.Text = "Mean 0.000"
        '
        'Txt_FWHM
        '
        Me.Txt_FWHM.AutoSize = True
        Me.Txt_FWHM.BackColor = System.Drawing.Color.Transparent
        Me.Txt_FWHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FWHM.Location = New System.Drawing.Point(6, 108)
        Me.Txt_FWHM.Name = "Txt_FWHM"
        Me.Txt_FWHM.Size = New System.Drawing.Size(71, 13)
        Me.Txt_FWHM.TabIndex = 2
        Me.Txt_FWHM.Text = "FWHM 0.000"
        '
        'Txt_NP
        '
        Me.Txt_NP.AutoSize = True
        Me.Txt_NP.BackColor = System.Drawing.Color.Transparent
        Me.Txt_NP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NP.Location = New System.Drawing.Point(6, 88)
        Me.Txt_NP.Name = "Txt_NP"
        Me.Txt_NP.Size = New System.Drawing.Size(34, 13)
        Me.Txt_NP.TabIndex = 1
        Me.Txt_NP.Text = "NP  0"
        '
        'Txt_Max
        '
        Me.Txt_Max.AutoSize = True
        Me.Txt_Max.BackColor = System.Drawing.Color.Transparent
        Me.Txt_Max.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Max.Location = New System.Drawing.Point(6, 16)
        Me.Txt_Max.Name = "Txt_Max"
        Me.Txt_Max.Size = New System.Drawing.Size(51, 13)
        Me.Txt_Max.TabIndex = 0
        Me.Txt_Max.Text = "Max (0,0)"
        '
        'Box_SubStats
        '
        Me.Box_SubStats.BackColor = System.Drawing.Color.Transparent
        Me.Box_SubStats.BackgroundImage = CType(resources.GetObject("Box_SubStats.BackgroundImage"), System.Drawing.Image)
        Me.Box_SubStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Box_SubStats.Controls.Add(Me.Txt_StDevSS)
        Me.Box_SubStats.Controls.Add(Me.Txt_MinSS)
        Me.Box_SubStats.Controls.Add(Me.Txt_MeanSS)
        Me.Box_SubStats.Controls.Add(Me.Txt_FWHMSS)
        Me.Box_SubStats.Controls.Add(Me.Txt_NPSS)
        Me.Box_SubStats.Controls.Add(Me.Txt_MaxSS)
        Me.Box_SubStats.Location = New System.Drawing.Point(140, 373)
        Me.Box_SubStats.Name = "Box_SubStats"
        Me.Box_SubStats.Size = New System.Drawing.Size(145, 131)
        Me.Box_SubStats.TabIndex = 12
        Me.Box_SubStats.TabStop = False
        Me.Box_SubStats.Text = "Sub Stats"
        Me.Box_SubStats.Visible = False
        '
        'Txt_StDevSS
        '
        Me.Txt_StDevSS.AutoSize = True
        Me.Txt_StDevSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_StDevSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_StDevSS.Location = New System.Drawing.Point(6, 71)
        Me.Txt_StDevSS.Name = "Txt_StDevSS"
        Me.Txt_StDevSS.Size = New System.Drawing.Size(73, 13)
        Me.Txt_StDevSS.TabIndex = 6
        Me.Txt_StDevSS.Text = "St Dev. 0.000"
        '
        'Txt_MinSS
        '
        Me.Txt_MinSS.AutoSize = True
        Me.Txt_MinSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_MinSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MinSS.Location = New System.Drawing.Point(6, 34)
        Me.Txt_MinSS.Name = "Txt_MinSS"
        Me.Txt_MinSS.Size = New System.Drawing.Size(48, 13)
        Me.Txt_MinSS.TabIndex = 4
        Me.Txt_MinSS.Text = "Min (0,0)"
        '
        'Txt_MeanSS
        '
        Me.Txt_MeanSS.AutoSize = True
        Me.Txt_MeanSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_MeanSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MeanSS.Location = New System.Drawing.Point(6, 53)
        Me.Txt_MeanSS.Name = "Txt_MeanSS"
        Me.Txt_MeanSS.Size = New System.Drawing.Size(64, 13)
        Me.Txt_MeanSS.TabIndex = 3
        Me.Txt_MeanSS.Text = "Mean 0.000"
        '
        'Txt_FWHMSS
        '
        Me.Txt_FWHMSS.AutoSize = True
        Me.Txt_FWHMSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_FWHMSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FWHMSS.Location = New System.Drawing.Point(6, 105)
        Me.Txt_FWHMSS.Name = "Txt_FWHMSS"
        Me.Txt_FWHMSS.Size = New System.Drawing.Size(71, 13)
        Me.Txt_FWHMSS.TabIndex = 2
        Me.Txt_FWHMSS.Text = "FWHM 0.000"
        '
        'Txt_NPSS
        '
        Me.Txt_NPSS.AutoSize = True
        Me.Txt_NPSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_NPSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NPSS.Location = New System.Drawing.Point(6, 88)
        Me.Txt_NPSS.Name = "Txt_NPSS"
        Me.Txt_NPSS.Size = New System.Drawing.Size(34, 13)
        Me.Txt_NPSS.TabIndex = 1
        Me.Txt_NPSS.Text = "NP  0"
        '
        'Txt_MaxSS
        '
        Me.Txt_MaxSS.AutoSize = True
        Me.Txt_MaxSS.BackColor = System.Drawing.Color.Transparent
        Me.Txt_MaxSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MaxSS.Location = New System.Drawing.Point(6, 16)
        Me.Txt_MaxSS.Name = "Txt_MaxSS"
        Me.Txt_MaxSS.Size = New System.Drawing.Size(51, 13)
        Me.Txt_MaxSS.TabIndex = 0
        Me.Txt_MaxSS.Text = "Max (0,0)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(243, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(243, 6)
        '
        'Mnu_MainChart
        '
        Me.Mnu_MainChart.Name = "Mnu_MainChart"
        Me.Mnu_MainChart.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.Mnu_MainChart.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_MainChart.Text = "Main Chart"
        '
        'Mnu_Hist
        '
        Me.Mnu_Hist.Name = "Mnu_Hist"
        Me.Mnu_Hist.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.Mnu_Hist.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_Hist.Text = "Histogram"
        '
        'Mnu_FFT
        '
        Me.Mnu_FFT.Name = "Mnu_FFT"
        Me.Mnu_FFT.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.Mnu_FFT.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_FFT.Text = "FFT"
        '
        'Mnu_Wave2
        '
        Me.Mnu_Wave2.Name = "Mnu_Wave2"
        Me.Mnu_Wave2.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.Mnu_Wave2.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_Wave2.Text = "Wave 2"
        '
        'Mnu_Results
        '
        Me.Mnu_Results.Name = "Mnu_Results"
        Me.Mnu_Results.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Mnu_Results.Size = New System.Drawing.Size(246, 22)
        Me.Mnu_Results.Text = "Results"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(243, 6)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 579)
        Me.Controls.Add(Me.StatsStrip1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Txt_SP)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Lbl_CursorON)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Chart5)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Box1)
        Me.Controls.Add(Me.Box_SubStats)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "Form1"
        Me.Text = "PulseView"
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatsStrip1.ResumeLayout(False)
        Me.StatsStrip1.PerformLayout()
        Me.Box1.ResumeLayout(False)
        Me.Box1.PerformLayout()
        Me.Box_SubStats.ResumeLayout(False)
        Me.Box_SubStats.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
