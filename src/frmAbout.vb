''' <summary>
''' The About box: product name, version and copyright from the assembly.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lbl_Product.Text = My.Application.Info.ProductName
        Lbl_Version.Text = "Version " & My.Application.Info.Version.ToString
        Lbl_Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
