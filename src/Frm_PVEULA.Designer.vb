<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm_PVEULA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PVEULA))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Btn_Yes = New System.Windows.Forms.Button
        Me.Btn_No = New System.Windows.Forms.Button
        Me.Txt_Box1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(43, 567)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(376, 18)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "I have read and understand the License Agreement"
        '
        'Btn_Yes
        '
        Me.Btn_Yes.BackColor = System.Drawing.Color.CadetBlue
        Me.Btn_Yes.Enabled = False
        Me.Btn_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Yes.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Btn_Yes.Location = New System.Drawing.Point(235, 591)
        Me.Btn_Yes.Name = "Btn_Yes"
        Me.Btn_Yes.Size = New System.Drawing.Size(200, 24)
        Me.Btn_Yes.TabIndex = 6
        Me.Btn_Yes.Text = "I ACCEPT the agreement."
        Me.Btn_Yes.UseVisualStyleBackColor = False
        '
        'Btn_No
        '
        Me.Btn_No.BackColor = System.Drawing.Color.CadetBlue
        Me.Btn_No.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_No.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Btn_No.Location = New System.Drawing.Point(27, 591)
        Me.Btn_No.Name = "Btn_No"
        Me.Btn_No.Size = New System.Drawing.Size(207, 24)
        Me.Btn_No.TabIndex = 5
        Me.Btn_No.Text = "I do NOT accept the agreement."
        Me.Btn_No.UseVisualStyleBackColor = False
        '
        'Txt_Box1
        '
        Me.Txt_Box1.Location = New System.Drawing.Point(27, 10)
        Me.Txt_Box1.Name = "Txt_Box1"
        Me.Txt_Box1.ReadOnly = True
        Me.Txt_Box1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.Txt_Box1.Size = New System.Drawing.Size(408, 551)
        Me.Txt_Box1.TabIndex = 4
        Me.Txt_Box1.Text = "This agreement covers one (1) installation and use of the "
        '
        'Frm_PVEULA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 634)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Btn_Yes)
        Me.Controls.Add(Me.Btn_No)
        Me.Controls.Add(Me.Txt_Box1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_PVEULA"
        Me.Text = "Pulse View EULA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Yes As System.Windows.Forms.Button
    Friend WithEvents Btn_No As System.Windows.Forms.Button
    Friend WithEvents Txt_Box1 As System.Windows.Forms.RichTextBox
End Class
