Module Logger
    Public Class Input
        ''' <summary>
        ''' Appends text as a line to the log window's box, which Log File shows and saves.
        ''' </summary>
        Public Shared Sub Add2Log(ByVal text As String)
            Form1.Frm_Log.Txt_Log.AppendText(text & vbNewLine)
        End Sub
    End Class
End Module
