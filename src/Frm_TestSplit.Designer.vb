<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TestSplit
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_delm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Line = New System.Windows.Forms.TextBox()
        Me.Lst_Fields = New System.Windows.Forms.ListBox()
        Me.Btn_Split = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Delimiter"
        '
        'Txt_delm
        '
        Me.Txt_delm.Location = New System.Drawing.Point(80, 12)
        Me.Txt_delm.Name = "Txt_delm"
        Me.Txt_delm.Size = New System.Drawing.Size(50, 20)
        Me.Txt_delm.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sample line"
        '
        'Txt_Line
        '
        Me.Txt_Line.Location = New System.Drawing.Point(80, 38)
        Me.Txt_Line.Name = "Txt_Line"
        Me.Txt_Line.Size = New System.Drawing.Size(300, 20)
        Me.Txt_Line.TabIndex = 3
        '
        'Lst_Fields
        '
        Me.Lst_Fields.Location = New System.Drawing.Point(80, 64)
        Me.Lst_Fields.Name = "Lst_Fields"
        Me.Lst_Fields.Size = New System.Drawing.Size(300, 134)
        Me.Lst_Fields.TabIndex = 4
        '
        'Btn_Split
        '
        Me.Btn_Split.Location = New System.Drawing.Point(224, 210)
        Me.Btn_Split.Name = "Btn_Split"
        Me.Btn_Split.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Split.TabIndex = 5
        Me.Btn_Split.Text = "Split"
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(305, 210)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.TabIndex = 6
        Me.Btn_Close.Text = "Close"
        '
        'Frm_TestSplit
        '
        Me.AcceptButton = Me.Btn_Split
        Me.ClientSize = New System.Drawing.Size(392, 245)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_delm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Line)
        Me.Controls.Add(Me.Lst_Fields)
        Me.Controls.Add(Me.Btn_Split)
        Me.Controls.Add(Me.Btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_TestSplit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Test Splitter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_delm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Line As System.Windows.Forms.TextBox
    Friend WithEvents Lst_Fields As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Split As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button

End Class
