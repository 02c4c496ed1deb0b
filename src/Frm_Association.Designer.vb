<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Association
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Association))
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Apply = New System.Windows.Forms.Button()
        Me.Chk_txt = New System.Windows.Forms.CheckBox()
        Me.Chk_data = New System.Windows.Forms.CheckBox()
        Me.Chk_dat = New System.Windows.Forms.CheckBox()
        Me.Chk_csv = New System.Windows.Forms.CheckBox()
        Me.Chk_prn = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk_Custom = New System.Windows.Forms.CheckBox()
        Me.Txt_Custom = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(20, 228)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(105, 27)
        Me.Btn_Cancel.TabIndex = 0
        Me.Btn_Cancel.Text = "Cancel"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Apply
        '
        Me.Btn_Apply.Location = New System.Drawing.Point(150, 228)
        Me.Btn_Apply.Name = "Btn_Apply"
        Me.Btn_Apply.Size = New System.Drawing.Size(105, 27)
        Me.Btn_Apply.TabIndex = 1
        Me.Btn_Apply.Text = "Apply and Close"
        Me.Btn_Apply.UseVisualStyleBackColor = True
        '
        'Chk_txt
        '
        Me.Chk_txt.AutoSize = True
        Me.Chk_txt.BackColor = System.Drawing.Color.Transparent
        Me.Chk_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_txt.Location = New System.Drawing.Point(28, 60)
        Me.Chk_txt.Name = "Chk_txt"
        Me.Chk_txt.Size = New System.Drawing.Size(110, 20)
        Me.Chk_txt.TabIndex = 2
        Me.Chk_txt.Text = ".txt Text File"
        Me.Chk_txt.UseVisualStyleBackColor = False
        '
        'Chk_data
        '
        Me.Chk_data.AutoSize = True
        Me.Chk_data.BackColor = System.Drawing.Color.Transparent
        Me.Chk_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_data.Location = New System.Drawing.Point(28, 138)
        Me.Chk_data.Name = "Chk_data"
        Me.Chk_data.Size = New System.Drawing.Size(137, 20)
        Me.Chk_data.TabIndex = 3
        Me.Chk_data.Text = ".data Data Files"
        Me.Chk_data.UseVisualStyleBackColor = False
        '
        'Chk_dat
        '
        Me.Chk_dat.AutoSize = True
        Me.Chk_dat.BackColor = System.Drawing.Color.Transparent
        Me.Chk_dat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_dat.Location = New System.Drawing.Point(28, 112)
        Me.Chk_dat.Name = "Chk_dat"
        Me.Chk_dat.Size = New System.Drawing.Size(128, 20)
        Me.Chk_dat.TabIndex = 4
        Me.Chk_dat.Text = ".dat Data Files"
        Me.Chk_dat.UseVisualStyleBackColor = False
        '
        'Chk_csv
        '
        Me.Chk_csv.AutoSize = True
        Me.Chk_csv.BackColor = System.Drawing.Color.Transparent
        Me.Chk_csv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_csv.Location = New System.Drawing.Point(28, 86)
        Me.Chk_csv.Name = "Chk_csv"
        Me.Chk_csv.Size = New System.Drawing.Size(240, 20)
        Me.Chk_csv.TabIndex = 5
        Me.Chk_csv.Text = ".csv Comma Separated Values"
        Me.Chk_csv.UseVisualStyleBackColor = False
        '
        'Chk_prn
        '
        Me.Chk_prn.AutoSize = True
        Me.Chk_prn.BackColor = System.Drawing.Color.Transparent
        Me.Chk_prn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_prn.Location = New System.Drawing.Point(28, 164)
        Me.Chk_prn.Name = "Chk_prn"
        Me.Chk_prn.Size = New System.Drawing.Size(118, 20)
        Me.Chk_prn.TabIndex = 6
        Me.Chk_prn.Text = ".prn Print File"
        Me.Chk_prn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 45)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Check the boxes next to the extension to associate the file format with PulseView" & _
            ".  You may need to close the program and run it as an administer."
        '
        'Chk_Custom
        '
        Me.Chk_Custom.AutoSize = True
        Me.Chk_Custom.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Custom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Custom.Location = New System.Drawing.Point(28, 190)
        Me.Chk_Custom.Name = "Chk_Custom"
        Me.Chk_Custom.Size = New System.Drawing.Size(90, 20)
        Me.Chk_Custom.TabIndex = 8
        Me.Chk_Custom.Text = "Custom  ."
        Me.Chk_Custom.UseVisualStyleBackColor = False
        '
        'Txt_Custom
        '
        Me.Txt_Custom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Custom.Location = New System.Drawing.Point(114, 185)
        Me.Txt_Custom.Name = "Txt_Custom"
        Me.Txt_Custom.Size = New System.Drawing.Size(42, 22)
        Me.Txt_Custom.TabIndex = 9
        Me.Txt_Custom.Text = "ext"
        '
        'Frm_Association
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainForm2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.Txt_Custom)
        Me.Controls.Add(Me.Chk_Custom)
        Me.Controls.Add(Me.Chk_prn)
        Me.Controls.Add(Me.Chk_csv)
        Me.Controls.Add(Me.Chk_dat)
        Me.Controls.Add(Me.Chk_data)
        Me.Controls.Add(Me.Chk_txt)
        Me.Controls.Add(Me.Btn_Apply)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Association"
        Me.Text = "File Association"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Apply As System.Windows.Forms.Button
    Friend WithEvents Chk_txt As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_data As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dat As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_csv As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_prn As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_Custom As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Custom As System.Windows.Forms.TextBox
End Class
