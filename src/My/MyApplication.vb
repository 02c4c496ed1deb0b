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
            Dim forms As FormCollection = System.Windows.Forms.Application.OpenForms
            For i As Integer = forms.Count - 1 To 0 Step -1
                If forms(i).Modal And forms(i).Visible Then Exit Sub
            Next
            For i As Integer = forms.Count - 1 To 0 Step -1
                If Not forms(i).Enabled Then forms(i).Enabled = True
            Next
        End Sub

    End Class

End Namespace
