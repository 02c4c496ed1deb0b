''' <summary>
''' Tries a delimiter on a sample line. The fields are numbered from 0, the numbers that the X and
''' Y Column boxes take. "tab", "space" and "spc" mean what they mean to Form1's loaders.
''' </summary>
Public Class Frm_TestSplit

    ''' <summary>
    ''' The sample line starts as the first data line of the file in Form1's file box, after its
    ''' Lines To Data, when that file exists.
    ''' </summary>
    Private Sub Frm_TestSplit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fname As String = Form1.Txt_OpenFile.Text
        If Not System.IO.File.Exists(fname) Or Not IsNumeric(Form1.Txt_Lines2Data.Text) Then Exit Sub
        Dim skip As Integer = CInt(Form1.Txt_Lines2Data.Text)
        Dim lines() As String = System.IO.File.ReadAllLines(fname)
        If skip >= 0 And skip < lines.Length Then Txt_Line.Text = lines(skip)
    End Sub

    Private Sub Btn_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Split.Click
        Dim delm As String = PlotIO.File.Delimiter(Txt_delm.Text)
        Lst_Fields.Items.Clear()
        If delm = "" Then Exit Sub
        Dim fields() As String = Txt_Line.Text.Split(New String() {delm}, StringSplitOptions.None)
        For i As Integer = 0 To fields.Length - 1
            Lst_Fields.Items.Add(i.ToString & ": " & fields(i))
        Next
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

End Class
