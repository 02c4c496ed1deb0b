''' <summary>
''' Lets the user register file extensions so the shell opens them with PulseView.exe from the
''' application's startup folder, using its icon. The Apply handler reuses one FileAssociation
''' object: for each checked extension it overwrites the properties, then calls Create, and finally
''' hides the form. Cancel and the close box both only hide the form, so the same instance and its
''' checkbox states survive to be shown again.
''' </summary>
Public Class Frm_Association

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Hide()
    End Sub

    Private Sub Btn_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Apply.Click
        Dim fa As Org.Mentalis.Utilities.FileAssociation = New Org.Mentalis.Utilities.FileAssociation
        ' Any failure in a Create jumps to ERROK. Extensions registered before it stay registered,
        ' and Me.Hide is skipped, so the form stays open for another try.
        On Error GoTo ERROK
        If Chk_txt.Checked = True Then
            fa.Extension = "txt"
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView Text File"
            fa.ProperName = "Text File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            ' The shell replaces %1 with the opened file's path, passed as PulseView.exe's
            ' argument; both are quoted, so paths with spaces stay whole.
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If

        If Chk_csv.Checked = True Then
            fa.Extension = "csv"
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView CSV File"
            fa.ProperName = "Comma Separated Values File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If

        If Chk_dat.Checked = True Then
            fa.Extension = "dat"
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView Data File"
            fa.ProperName = "Data File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If

        If Chk_data.Checked = True Then
            fa.Extension = "data"
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView Data File"
            fa.ProperName = "Data File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If

        If Chk_prn.Checked = True Then
            fa.Extension = "prn"
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView Print File"
            fa.ProperName = "Print File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If

        If Chk_Custom.Checked = True Then
            ' Only the extension is lowercased; the names keep the typed case. For example, "LOG"
            ' gives extension "log" and full name "PulseView LOG File".
            fa.Extension = Txt_Custom.Text.ToLower
            fa.ContentType = "application/PulseView"
            fa.FullName = "PulseView " & Txt_Custom.Text & " File"
            fa.ProperName = Txt_Custom.Text & " File"
            fa.IconPath = Application.StartupPath & "\IconPV2.ico"
            fa.AddCommand("open", """" & Application.StartupPath & "\PulseView.exe"" ""%1""")
            fa.Create()
        End If
        Me.Hide()
        ' Without this exit, a successful run would fall through into the error message below.
        Exit Sub
ERROK:

        ' On Error catches every kind of error, but this message always names missing
        ' administrative rights as the cause.
        MsgBox("Error occurred when writing to registry.  Check that you have run this program with administrative priveliges.", MsgBoxStyle.Exclamation, "User Error")
    End Sub

    Private Sub Frm_Association_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close keeps the form object alive; it is hidden instead, just as Cancel
        ' does.
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
