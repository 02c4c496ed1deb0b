Public Class StartTests
    <Fact>
    Public Sub StartPlotsTheDemoWaveAndItsQuickStats()
        Dim f = Ui.Main()
        Ui.Run(Sub()
                   Assert.Equal("PulseView", f.Text)
                   Dim arr As Single(,) = Ui.GetField(f, "arr")
                   Assert.Equal(1024, UBound(arr, 2))
                   Assert.Equal("NP: 1024", f.Txt_NP.Text)
                   Assert.StartsWith(" Max: (", f.Txt_Max.Text)
                   Assert.True(Ui.PixelsOf(f.Chart2, Color.IndianRed) > 500)
               End Sub)
    End Sub
End Class
