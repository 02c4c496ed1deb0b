''' <summary>
''' Previews a data file. GetInfo reads the parsing settings from the text boxes, passes them with
''' filename to PlotIO.File.GetAll, and shows the header, the first line and the chosen x and y
''' values. It runs on load and on reset. OK and Cancel only hide the form, so the caller reads
''' DialogResult or cancelled.
''' </summary>
Public Class Frm_ShowFirstLine
    Public filename As String  'File from which data is drawn.
    ''' <summary>
    ''' Only Cancel sets this, and nothing here resets it to False.
    ''' </summary>
    Public cancelled As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        cancelled = True
        Me.Hide()
    End Sub
    Private Sub GetInfo()
        Dim rvalue As String, delimit As String, firstLine As String = ""
        Dim numberToSkip As Integer = 0
        Dim xcolumn As Integer, ycolumn As Integer
        Dim x_var As String = "", y_var As String = ""
        Dim minWidth As Integer

        delimit = ""
        minWidth = 480

        'The meat of this procedure comes here.
        If IsNumeric(Txt_Xcolumn.Text) Then xcolumn = CInt(Txt_Xcolumn.Text)
        ' A blank or non-numeric box leaves its column at 0 and its skip count at 0.
        If IsNumeric(Txt_YColumn.Text) Then ycolumn = CInt(Txt_YColumn.Text)

        If IsNumeric(Txt_Lines2Data.Text) Then numberToSkip = CInt(Txt_Lines2Data.Text)

        ' "ind" is non-numeric, so xcolumn is still 0 here before it becomes -1.
        If Txt_Xcolumn.Text.ToLower = "ind" Then
            xcolumn = -1
        End If
        delimit = Txt_Delm.Text    'End of mess.

        ' The displayed results come from firstLine, x_var and y_var after this call.
        rvalue = PlotIO.File.GetAll(filename, numberToSkip, _
                                    firstLine, delimit, x_var, y_var, xcolumn, ycolumn)
        Me.Txt_Header.Text = rvalue
        Txt_FirstLine.Text = firstLine
        Txt_Select.Text = x_var & " | " & y_var

        ' This widens the form to give the first-line box equal margins, e.g. Left 12 and Width
        ' 500 give 524, which exceeds 480; SizeChanged then stretches the header box.
        If 2 * Txt_FirstLine.Left + Txt_FirstLine.Width > minWidth Then
            'then enlarge
            Me.Width = (2 * Txt_FirstLine.Left + Txt_FirstLine.Width)
        End If

    End Sub

    Private Sub Btn_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reset.Click
        GetInfo()
        ' The raw text is copied, not the parsed numbers.
        Form1.Txt_Lines2Data.Text = Me.Txt_Lines2Data.Text
        Form1.Txt_Delm.Text = Me.Txt_Delm.Text
        Form1.Txt_Xcolumn.Text = Me.Txt_Xcolumn.Text
        Form1.Txt_YColumn.Text = Me.Txt_YColumn.Text
    End Sub

   

    Private Sub Frm_ShowFirstLine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetInfo() 'At the beginning, put things in initial values.
    End Sub

    Private Sub Frm_ShowFirstLine_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'Resize things.
        Txt_Header.Width = Me.Width - 2 * Txt_Header.Left
    End Sub

    Private Sub Txt_Delm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Delm.KeyPress
    End Sub
End Class
