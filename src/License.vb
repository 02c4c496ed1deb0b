''' <summary>
''' EULA, registration and the timed demo, kept with SaveSetting under "PulseView", "License".
''' No registration can be verified here: Check4Registration always answers False.
''' </summary>
Module License
    Public Class GetMe
        Private Const TrialDays As Integer = 30

        ''' <summary>
        ''' True once the EULA has been accepted on this machine; otherwise shows Frm_PVEULA and
        ''' remembers an acceptance.
        ''' </summary>
        Public Shared Function Check4EULA() As Boolean
            If GetSetting("PulseView", "License", "EULA", "0") = "1" Then Return True
            Dim eula As New Frm_PVEULA
            eula.ShowDialog()
            Dim accepted As Boolean = (CInt(eula.Tag) = 1)
            eula.Dispose()
            If accepted Then SaveSetting("PulseView", "License", "EULA", "1")
            Return accepted
        End Function

        Public Shared Sub Makeitdemo()
            SaveSetting("PulseView", "License", "State", "demo")
        End Sub

        ''' <summary>
        ''' The registration scheme is the vendor's and can't be verified here, so no registration
        ''' is valid.
        ''' </summary>
        Public Shared Function Check4Registration() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Shows Frm_Registration with the Computer ID. True while the trial lasts, TrialDays from
        ''' the first run; after that, or with a stored date that can't be read or lies ahead, the
        ''' demo period is over and the answer is False.
        ''' </summary>
        Public Shared Function TimedDemo() As Boolean
            Dim stored As String = GetSetting("PulseView", "License", "FirstRun", "")
            If stored = "" Then
                stored = Date.Today.ToString("yyyy-MM-dd")
                SaveSetting("PulseView", "License", "FirstRun", stored)
            End If
            Dim reg As New Frm_Registration
            reg.Txt_CPID.Text = Environment.MachineName
            reg.ShowDialog()
            Dim register As Boolean = (CInt(reg.Tag) = 1)
            reg.Dispose()
            If register And Not Check4Registration() Then
                MsgBox("The registration code could not be verified. PulseView runs in demo mode.", MsgBoxStyle.Information, "PulseView")
            End If
            Dim first As Date
            Dim elapsed As Integer = -1
            If Date.TryParseExact(stored, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, first) Then
                elapsed = (Date.Today - first).Days
            End If
            If elapsed < 0 Or elapsed >= TrialDays Then
                MsgBox("The demo period of PulseView is over.", MsgBoxStyle.Exclamation, "PulseView")
                Return False
            End If
            Return True
        End Function

        Public Shared Sub MakeitGood()
            SaveSetting("PulseView", "License", "State", "registered")
        End Sub
    End Class
End Module
