Imports Microsoft.DirectX.DirectSound

Public Class SoundTests
    <Fact>
    Public Sub SonifyThenPlayWritesTheWaveAsTwoSecondsOf16BitMonoSound()
        Dim f = AnalysisTests.Ready()
        IO.File.Delete(SecondaryBuffer.OutputPath)
        Assert.Empty(Ui.MessagesOf(Sub()
                                       Ui.CallPrivate(f, "LoadInitWaves")
                                       f.Txt_SonifyTime.Text = "2"
                                       Ui.CallPrivate(f, "Btn_Sonify_Click", Nothing, EventArgs.Empty)
                                       Ui.CallPrivate(f, "Btn_Play_Click", Nothing, EventArgs.Empty)
                                   End Sub))
        Dim b = IO.File.ReadAllBytes(SecondaryBuffer.OutputPath)
        ' Canonical WAV header fields: sample rate at byte 24, bits per sample at 34, channel
        ' count at 22.
        Assert.Equal({44100, 16, 1}, {BitConverter.ToInt32(b, 24), BitConverter.ToInt16(b, 34), BitConverter.ToInt16(b, 22)})
        ' Byte 40 holds the data size in bytes; two bytes per sample at 44100 samples a second, so
        ' 176400 bytes gives 2.0 seconds.
        Assert.Equal(2.0, BitConverter.ToInt32(b, 40) / 2 / 44100, 3)
        ' Sample k lies at wave point k * 1023 / 88199; its value spans the wave's min to max as -32000 to 32000.
        Dim w As Single(,) = Ui.GetField(f, "arr"), mx = w(1, 0), mn = w(1, 0)
        For i = 0 To 1023 : mx = Math.Max(mx, w(1, i)) : mn = Math.Min(mn, w(1, i)) : Next
        ' Two seconds at 44100 give samples 0 to 88199; stepping by 997 checks about 89 of them.
        For k = 0 To 88199 Step 997
            ' Clamping j to 1022 keeps j + 1 inside the wave; at k = 88199, p = 1023, j = 1022 and
            ' the fraction 1 gives the last point.
            Dim p = k * 1023.0 / 88199, j = Math.Min(Int(p), 1022)
            Dim y = w(1, j) + (w(1, j + 1) - w(1, j)) * (p - j)
            ' Allows 100 either side of the scaled value.
            Assert.InRange(BitConverter.ToInt16(b, 44 + 2 * k), (y - mn) / (mx - mn) * 64000 - 32100, (y - mn) / (mx - mn) * 64000 - 31900)
        Next
        Ui.Run(Sub() f.Txt_SonifyTime.Text = "0")
        Assert.Equal({"Time must be greater than zero"}, Ui.Click("Btn_Sonify_Click"))
        ' Btn_Stop flips its text between Loop and Stop on each click.
        Ui.Run(Sub() f.Btn_Stop.Text = "Loop")
        Assert.Empty(Ui.Click("Btn_Stop_Click"))
        Ui.Run(Sub() Assert.Equal("Stop", f.Btn_Stop.Text))
        Ui.Click("Btn_Stop_Click")
        Ui.Run(Sub() Assert.Equal("Loop", f.Btn_Stop.Text))
    End Sub
End Class
