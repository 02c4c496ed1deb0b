''' <summary>
''' Starts a new main form with an empty command line and checks that it plots the built-in wave:
''' the title, the point count shown, the maximum in Txt_Max as the form's own NumbForm formats it,
''' and over 500 IndianRed pixels drawn in Chart2.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartPlotsTheDemoWaveAndItsQuickStats()
        Ui.Main()
        Ui.Run(Sub()
                   ' A new main form started with no file named, past the licence check as the harness
                   ' answers it.
                   Ui.SetCommandLine()
                   Dim f As New Form1
                   f.Show()
                   Try
                       Assert.Equal("PulseView", f.Text)
                       Dim arr As Single(,) = Ui.GetField(f, "arr")
                       ' UBound 1024 means 1025 columns, yet Txt_NP reports 1024 points and the
                       ' maximum is taken over columns 0 to 1023 only.
                       Assert.Equal(1024, UBound(arr, 2))
                       Dim mx As Single = Single.MinValue
                       For i = 0 To 1023
                           mx = Math.Max(mx, arr(1, i))
                       Next
                       Assert.Equal("NP: 1024", f.Txt_NP.Text)
                       Assert.EndsWith(", " & CStr(Ui.CallPrivate(f, "NumbForm", mx)) & ")", f.Txt_Max.Text)
                       Assert.True(Ui.PixelsOf(f.Chart2, Color.IndianRed) > 500)
                   Finally
                       f.Dispose()
                   End Try
               End Sub)
    End Sub
End Class
