''' <summary>
''' The licence branches of start-up (License.GetMe, Form1's GetLicense), with the stored state
''' arranged as each start finds it.
''' </summary>
Public Class LicenceTests
    ''' <summary>
    ''' Reads a value under PulseView/License with VB's GetSetting, giving "" when the key is
    ''' missing.
    ''' </summary>
    Private Shared Function Licence(ByVal key As String) As String
        Return GetSetting("PulseView", "License", key, "")
    End Function

    <Fact>
    Public Sub EulaIsAskedUntilAcceptedAndDecliningRefuses()
        Dim shown As Integer = 0
        Dim accept As Boolean = False
        Dim result As Boolean
        ' Handles only the EULA form: it counts each showing, sets the checkbox to match accept
        ' and clicks Yes or No. For any other form it returns False.
        Dim answer = Function(f As Form)
                         If Not TypeOf f Is Frm_PVEULA Then Return False
                         shown += 1
                         Dim e = CType(f, Frm_PVEULA)
                         e.CheckBox1.Checked = accept
                         If accept Then e.Btn_Yes.PerformClick() Else e.Btn_No.PerformClick()
                         Return True
                     End Function
        Ui.Main()
        ' With EULA removed, the first check has to show the agreement.
        DeleteSetting("PulseView", "License", "EULA")
        Ui.Answering(answer, Sub() result = License.GetMe.Check4EULA())
        ' Declining returns False and stores no EULA value.
        Assert.False(result)
        Assert.Equal("", Licence("EULA"))
        accept = True
        Ui.Answering(answer, Sub() result = License.GetMe.Check4EULA())
        Assert.True(result)
        Assert.Equal("1", Licence("EULA"))
        ' Once EULA holds "1", this third check returns True without showing the form, so shown
        ' stays at 2.
        Ui.Answering(answer, Sub() result = License.GetMe.Check4EULA())
        Assert.True(result)
        Assert.Equal(2, shown)
    End Sub

    <Fact>
    Public Sub LaterStartAsksRegistrationAndRunsAsDemoInTheTrial()
        Dim f = Ui.Main()
        Dim seen As New List(Of String)
        Dim result As Boolean
        DeleteSetting("PulseView", "License", "FirstRun")
        License.GetMe.MakeitGood()
        ' The answerer only records the forms and returns False for every one, so none is answered
        ' here.
        Ui.Answering(Function(d As Form)
                         If TypeOf d Is Frm_Registration Then seen.Add(CType(d, Frm_Registration).Txt_CPID.Text)
                         If TypeOf d Is Frm_PVEULA Then seen.Add("EULA")
                         Return False
                     End Function, Sub() result = Ui.CallPrivate(f, "GetLicense"))
        Assert.True(result)
        ' Only the registration form appears, showing the machine name, and the EULA form does
        ' not.
        Assert.Equal({Environment.MachineName}, seen.ToArray())
        Assert.Equal("demo", Licence("State"))
        ' FirstRun is stored as today's date in yyyy-MM-dd.
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), Licence("FirstRun"))
        ' Register with a typed code: not verified, the demo goes on.
        Dim msgs = Ui.Answering(Function(d As Form)
                                    If Not TypeOf d Is Frm_Registration Then Return False
                                    CType(d, Frm_Registration).Txt_RegID.Text = "1234-5678-9ABC"
                                    CType(d, Frm_Registration).Btn_Yes.PerformClick()
                                    Return True
                                End Function, Sub() result = License.GetMe.TimedDemo())
        Assert.True(result)
        Assert.Equal({"The registration code could not be verified. PulseView runs in demo mode."}, msgs.ToArray())
        ' A code that was typed in but not verified leaves the program unregistered.
        Assert.False(License.GetMe.Check4Registration())
    End Sub

    <Fact>
    Public Sub TrialOverOrDateUnusableEndsTheProgram()
        Dim f = Ui.Main()
        Try
            ' A start date 31 days back, one in the future and an unreadable "x" each make
            ' GetLicense return False with the demo-over message.
            For Each firstRun In {Date.Today.AddDays(-31).ToString("yyyy-MM-dd"), Date.Today.AddDays(1).ToString("yyyy-MM-dd"), "x"}
                SaveSetting("PulseView", "License", "FirstRun", firstRun)
                Dim result As Boolean = True
                Dim msgs = Ui.MessagesOf(Sub() result = Ui.CallPrivate(f, "GetLicense"))
                Assert.False(result)
                Assert.Equal({"The demo period of PulseView is over."}, msgs.ToArray())
            Next
        Finally
            ' Finally puts FirstRun back to today, so the stored state is back inside the trial
            ' even when an assert fails.
            SaveSetting("PulseView", "License", "FirstRun", Date.Today.ToString("yyyy-MM-dd"))
        End Try
    End Sub
End Class
