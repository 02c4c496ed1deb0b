Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs PulseView's forms on one UI thread with its own message loop, as the program does, and
''' answers the modal dialogs that the code shows: a test's own answers first, then the start-up
''' dialogs a user answers on a first start (EULA accepted, Run in Demo Mode); any other message box
''' is recorded in Messages and closed with OK.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New List(Of Func(Of Form, Boolean))
    Private uiThread As Thread
    Private marshal As Control
    Private mainForm As Form1

    ''' <summary>
    ''' Runs action on the UI thread and hands back what it threw.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        Start()
        Dim err As Exception = Nothing
        marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 err = ex
                                             End Try
                                         End Sub))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' PulseView's main form, the default instance that My.Application shows, shown once for the
    ''' whole run.
    ''' </summary>
    Public Function Main() As Form1
        Start()
        If mainForm Is Nothing Then
            Run(Sub()
                    SetCommandLine()
                    mainForm = Global.PulseView.My.MyProject.Forms.Form1
                    mainForm.Show()
                    Global.PulseView.My.MyApplication.EnableAfterModal(Nothing, EventArgs.Empty)
                End Sub)
        End If
        Return mainForm
    End Function

    ''' <summary>
    ''' Runs action with answer trying each modal dialog first; returns the message boxes shown.
    ''' </summary>
    Public Function Answering(ByVal answer As Func(Of Form, Boolean), ByVal action As Action) As List(Of String)
        Messages.Clear()
        answers.Insert(0, answer)
        Try
            Run(action)
        Finally
            answers.Remove(answer)
        End Try
        Return New List(Of String)(Messages)
    End Function

    ''' <summary>
    ''' Runs action and returns the message boxes it showed.
    ''' </summary>
    Public Function MessagesOf(ByVal action As Action) As List(Of String)
        Return Answering(Function(f) False, action)
    End Function

    ''' <summary>
    ''' The command line that My.Application hands PulseView, in place of the test runner's own;
    ''' My.Application is one for each thread, so call this on the UI thread.
    ''' </summary>
    Public Sub SetCommandLine(ByVal ParamArray args() As String)
        Dim app As Object = Global.PulseView.My.MyProject.Application
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
    End Sub

    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Public Function GetField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
    End Function

    Public Function Click(ByVal handler As String) As List(Of String)
        Return MessagesOf(Sub() CallPrivate(Main(), handler, Nothing, EventArgs.Empty))
    End Function

    ''' <summary>
    ''' Number of pixels of the colour c in the picture that the chart draws.
    ''' </summary>
    Public Function PixelsOf(ByVal chart As Control, ByVal c As Color) As Integer
        Return Picture(chart).Count(Function(p) p = c.ToArgb)
    End Function

    ''' <summary>The picture that the chart draws, its pixels' ARGB values column by column.</summary>
    Public Function Picture(ByVal chart As Control) As Integer()
        Dim pixels As New List(Of Integer)
        Using b As New Bitmap(chart.Width, chart.Height)
            chart.DrawToBitmap(b, New Rectangle(0, 0, chart.Width, chart.Height))
            For x As Integer = 0 To b.Width - 1
                For y As Integer = 0 To b.Height - 1
                    pixels.Add(b.GetPixel(x, y).ToArgb)
                Next
            Next
        End Using
        Return pixels.ToArray()
    End Function

    Private Sub Start()
        If uiThread IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        uiThread = New Thread(Sub()
                                  marshal = New Control()
                                  marshal.CreateControl()
                                  AddHandler Application.Idle, AddressOf Global.PulseView.My.MyApplication.EnableAfterModal
                                  Dim t As New Windows.Forms.Timer With {.Interval = 50}
                                  AddHandler t.Tick, AddressOf Answer
                                  t.Start()
                                  ready.Set()
                                  Application.Run()
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.WaitOne()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            Run(Sub() Application.ExitThread())
                                                            uiThread.Join()
                                                        End Sub
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim shown As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f.Modal And f.Visible Then shown.Add(f)
        Next
        For Each f As Form In shown
            Dim done As Boolean = False
            For Each a In answers.ToArray()
                If a(f) Then done = True : Exit For
            Next
            If done Then Continue For
            If TypeOf f Is Frm_PVEULA Then
                CType(f, Frm_PVEULA).CheckBox1.Checked = True
                CType(f, Frm_PVEULA).Btn_Yes.PerformClick()
            ElseIf TypeOf f Is Frm_Registration Then
                CType(f, Frm_Registration).Btn_No.PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub
End Module
