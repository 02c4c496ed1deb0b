Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle, AddressOf EnableAfterModal
        End Sub

        ''' <summary>
        ''' Mono's Windows Forms enables the forms that a modal dialog disabled again only when the
        ''' dialog closes, not when it is hidden, as the EULA, registration and association dialogs
        ''' are. So, while no modal dialog is shown, every open form is enabled again.
        ''' </summary>
        Friend Shared Sub EnableAfterModal(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Modal And f.Visible Then Exit Sub
            Next
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If Not f.Enabled Then f.Enabled = True
            Next
        End Sub

    End Class

End Namespace
