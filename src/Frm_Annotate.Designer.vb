<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Annotate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Annotate))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btn_Change = New System.Windows.Forms.Button()
        Me.Btn_Remove = New System.Windows.Forms.Button()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.CBox_Chart = New System.Windows.Forms.ComboBox()
        Me.Chk_Italic = New System.Windows.Forms.CheckBox()
        Me.Chk_Bold = New System.Windows.Forms.CheckBox()
        Me.Txt_FontSize = New System.Windows.Forms.TextBox()
        Me.CBox_Font = New System.Windows.Forms.ComboBox()
        Me.Txt_YPos = New System.Windows.Forms.TextBox()
        Me.Txt_XPos = New System.Windows.Forms.TextBox()
        Me.Txt_AnnotateText = New System.Windows.Forms.TextBox()
        Me.Cbox_AnnoteName = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Btn_Change)
        Me.Panel1.Controls.Add(Me.Btn_Remove)
        Me.Panel1.Controls.Add(Me.Btn_Add)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Btn_Close)
        Me.Panel1.Controls.Add(Me.CBox_Chart)
        Me.Panel1.Controls.Add(Me.Chk_Italic)
        Me.Panel1.Controls.Add(Me.Chk_Bold)
        Me.Panel1.Controls.Add(Me.Txt_FontSize)
        Me.Panel1.Controls.Add(Me.CBox_Font)
        Me.Panel1.Controls.Add(Me.Txt_YPos)
        Me.Panel1.Controls.Add(Me.Txt_XPos)
        Me.Panel1.Controls.Add(Me.Txt_AnnotateText)
        Me.Panel1.Controls.Add(Me.Cbox_AnnoteName)
        Me.Panel1.Location = New System.Drawing.Point(8, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(270, 296)
        Me.Panel1.TabIndex = 0
        '
        'Btn_Change
        '
        Me.Btn_Change.Location = New System.Drawing.Point(126, 47)
        Me.Btn_Change.Name = "Btn_Change"
        Me.Btn_Change.Size = New System.Drawing.Size(60, 31)
        Me.Btn_Change.TabIndex = 22
        Me.Btn_Change.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.Btn_Change, "Change current annotation")
        Me.Btn_Change.UseVisualStyleBackColor = True
        '
        'Btn_Remove
        '
        Me.Btn_Remove.Location = New System.Drawing.Point(192, 47)
        Me.Btn_Remove.Name = "Btn_Remove"
        Me.Btn_Remove.Size = New System.Drawing.Size(59, 31)
        Me.Btn_Remove.TabIndex = 21
        Me.Btn_Remove.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.Btn_Remove, "Remove current annotation")
        Me.Btn_Remove.UseVisualStyleBackColor = True
        '
        'Btn_Add
        '
        Me.Btn_Add.Location = New System.Drawing.Point(60, 47)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(60, 31)
        Me.Btn_Add.TabIndex = 20
        Me.Btn_Add.Text = "Add New"
        Me.ToolTip1.SetToolTip(Me.Btn_Add, "Add new annotation")
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Chart"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(76, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Font Size"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(36, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Font"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(155, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 15)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Y Pos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(33, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "X Pos"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Text"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Select"
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(14, 259)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(233, 25)
        Me.Btn_Close.TabIndex = 10
        Me.Btn_Close.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.Btn_Close, "Close this dialog box")
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'CBox_Chart
        '
        Me.CBox_Chart.FormattingEnabled = True
        Me.CBox_Chart.Items.AddRange(New Object() {"Main", "FFT", "Histogram", "Wave 2", "Result"})
        Me.CBox_Chart.Location = New System.Drawing.Point(140, 224)
        Me.CBox_Chart.Name = "CBox_Chart"
        Me.CBox_Chart.Size = New System.Drawing.Size(111, 21)
        Me.CBox_Chart.TabIndex = 9
        Me.CBox_Chart.Text = "Main"
        Me.ToolTip1.SetToolTip(Me.CBox_Chart, "Choose chart")
        '
        'Chk_Italic
        '
        Me.Chk_Italic.AutoSize = True
        Me.Chk_Italic.Location = New System.Drawing.Point(170, 201)
        Me.Chk_Italic.Name = "Chk_Italic"
        Me.Chk_Italic.Size = New System.Drawing.Size(48, 17)
        Me.Chk_Italic.TabIndex = 8
        Me.Chk_Italic.Text = "Italic"
        Me.Chk_Italic.UseVisualStyleBackColor = True
        '
        'Chk_Bold
        '
        Me.Chk_Bold.AutoSize = True
        Me.Chk_Bold.Location = New System.Drawing.Point(76, 201)
        Me.Chk_Bold.Name = "Chk_Bold"
        Me.Chk_Bold.Size = New System.Drawing.Size(47, 17)
        Me.Chk_Bold.TabIndex = 7
        Me.Chk_Bold.Text = "Bold"
        Me.Chk_Bold.UseVisualStyleBackColor = True
        '
        'Txt_FontSize
        '
        Me.Txt_FontSize.Location = New System.Drawing.Point(140, 163)
        Me.Txt_FontSize.Name = "Txt_FontSize"
        Me.Txt_FontSize.Size = New System.Drawing.Size(54, 20)
        Me.Txt_FontSize.TabIndex = 6
        Me.Txt_FontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FontSize, "Choose Font size")
        '
        'CBox_Font
        '
        Me.CBox_Font.FormattingEnabled = True
        Me.CBox_Font.Location = New System.Drawing.Point(76, 136)
        Me.CBox_Font.Name = "CBox_Font"
        Me.CBox_Font.Size = New System.Drawing.Size(175, 21)
        Me.CBox_Font.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.CBox_Font, "Choose font style")
        '
        'Txt_YPos
        '
        Me.Txt_YPos.Location = New System.Drawing.Point(197, 110)
        Me.Txt_YPos.Name = "Txt_YPos"
        Me.Txt_YPos.Size = New System.Drawing.Size(54, 20)
        Me.Txt_YPos.TabIndex = 4
        Me.Txt_YPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_YPos, "Y position of annotation")
        '
        'Txt_XPos
        '
        Me.Txt_XPos.Location = New System.Drawing.Point(76, 110)
        Me.Txt_XPos.Name = "Txt_XPos"
        Me.Txt_XPos.Size = New System.Drawing.Size(54, 20)
        Me.Txt_XPos.TabIndex = 3
        Me.Txt_XPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_XPos, "X position of annotation")
        '
        'Txt_AnnotateText
        '
        Me.Txt_AnnotateText.Location = New System.Drawing.Point(60, 84)
        Me.Txt_AnnotateText.Name = "Txt_AnnotateText"
        Me.Txt_AnnotateText.Size = New System.Drawing.Size(191, 20)
        Me.Txt_AnnotateText.TabIndex = 2
        Me.Txt_AnnotateText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_AnnotateText, "Annotation Text")
        '
        'Cbox_AnnoteName
        '
        Me.Cbox_AnnoteName.Location = New System.Drawing.Point(60, 17)
        Me.Cbox_AnnoteName.MaxLength = 500
        Me.Cbox_AnnoteName.Name = "Cbox_AnnoteName"
        Me.Cbox_AnnoteName.Size = New System.Drawing.Size(191, 21)
        Me.Cbox_AnnoteName.TabIndex = 0
        Me.Cbox_AnnoteName.Text = "Select or Add a Label"
        Me.ToolTip1.SetToolTip(Me.Cbox_AnnoteName, "Select annotation to edit")
        '
        'Frm_Annotate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.PulseView.My.Resources.Resources.MainForm2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(290, 317)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_Annotate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Annotations"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txt_AnnotateText As System.Windows.Forms.TextBox
    Friend WithEvents Cbox_AnnoteName As System.Windows.Forms.ComboBox
    Friend WithEvents CBox_Chart As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Italic As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Bold As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_FontSize As System.Windows.Forms.TextBox
    Friend WithEvents CBox_Font As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_YPos As System.Windows.Forms.TextBox
    Friend WithEvents Txt_XPos As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_Remove As System.Windows.Forms.Button
    Friend WithEvents Btn_Change As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
