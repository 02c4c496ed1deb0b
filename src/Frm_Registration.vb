' Records a yes or no answer in Tag, 1 for Btn_Yes and 0 for Btn_No, and then hides the form.
Imports System.ComponentModel

Public Class Frm_Registration

    Private Sub Btn_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Yes.Click
        Me.Tag = 1
        Me.Hide()
    End Sub

    Private Sub Btn_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_No.Click
        Me.Tag = 0
        Me.Hide()
    End Sub

    Private Sub Frm_Registration_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Cancelling every Closing event stops the title-bar close from dismissing the form.
        e.Cancel = True
    End Sub

End Class
