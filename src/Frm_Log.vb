' Runs a log window around the rich text box Txt_Log. Toolbar buttons and the Enter key lead to
' three actions: saving the log as RTF, hiding the window, or adding the comment text through
' Logger.Input.Add2Log. Closing the window only hides it, so the form and its log text stay in
' use.
Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class Frm_Log
    Public logname As String
    ''' <summary>
    ''' If this is not empty, SaveLog uses it as the default file name in the save dialog.
    ''' </summary>
    Public sfile As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Class LogFunc

        Public Shared Function ShowLog() As Boolean
            Beep()
        End Function

    End Class

    ''' <summary>
    ''' Works out which button was clicked from its Text, so changing a button's label stops that
    ''' action from working.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        If (e.Button.Text = "Save") Then
            SaveLog("")
        End If

        If (e.Button.Text = "Hide") Then
            Me.Visible = False
        End If

        If (e.Button.Text = "Comment") Then
            Logger.Input.Add2Log(Txt_Comment.Text)
            ' Puts back the "C: " prefix ready for the next comment.
            Txt_Comment.Text = "C: "
        End If

    End Sub

    ''' <summary>
    ''' An empty file opens a save dialog, and the chosen path is written back through the ByRef
    ''' parameter. Returns True only after the file has been written. Cancelling the dialog or any
    ''' error returns False, and an error also shows a message.
    ''' </summary>
    Public Function SaveLog(ByRef file As String) As Boolean
        Dim sf As New SaveFileDialog
        On Error GoTo Err

        If file = "" Then
            sf.Title = "Tria: Save Log File"
            sf.Filter = "Rich Text File|*.rtf"
            sf.FileName = "LogFile"
            If sfile <> "" Then
                sf.FileName = sfile
            End If
            If sf.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Function
            file = sf.FileName
        End If

        Txt_Log.SaveFile(file)
        SaveLog = True
        Exit Function

Err:
        MsgBox("Unknown error occurred when trying to save " & file, MsgBoxStyle.Exclamation, "Tria Error")
        Exit Function

    End Function

    Private Sub Frm_Log_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The close is cancelled and the form is hidden instead, so the form and its log stay
        ' available.
        e.Cancel = True
        Me.Hide()

    End Sub

    Private Sub Frm_Log_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Keeps the log box a fixed 24 pixels narrower and 64 pixels shorter than the form.
        Txt_Log.Width = Me.Width - 24
        Txt_Log.Height = Me.Height - 64

    End Sub

    Private Sub Txt_Comment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Comment.KeyPress

        ' Enter adds the comment in the same way as the Comment toolbar button.
        If e.KeyChar = ControlChars.Cr Then
            Logger.Input.Add2Log(Txt_Comment.Text)
            Txt_Comment.Text = "C: "
        End If

    End Sub

End Class
