Imports System.IO
Imports Microsoft.DirectX.DirectSound
Module AudioIO

    ''' <summary>
    ''' PrepareBuff sets newwave and buffdesc, Sonify fills barr, and PlayBuffer and PlayWavFile
    ''' set secbuff, stopping the one before. Sonify must run before PlayBuffer, and StopBuffer
    ''' acts on the last buffer played.
    ''' </summary>
    Dim newwave As WaveFormat
    Dim buffdesc As BufferDescription
    Dim barr() As Int16
    Dim iarr(,) As Single
    Dim secbuff As SecondaryBuffer


    Function Array2ByteArray(ByRef arr(,) As Single, ByRef mx As Single, ByRef mn As Single) As SByte()

        ' converts to [0,512] so it is unsigned. SByte will cast it to [0,256] signed or almost
        ' maybe better to use - mins+max and multiply by 255/(max-min) to map back to [0,255]
        ' multiply by (200/(mx-mn))
        Dim nr As Integer = UBound(arr, 2)
        Dim arr2(nr) As SByte
        Dim i As Integer
        Dim temp As Single
        For i = 0 To nr - 1
            temp = arr(1, i)
            ' Maps mn to -100 and mx to 100: with mn = 0 and mx = 10, a sample of 3 becomes -40.
            temp = (200 * (temp - mn) / (mx - mn)) - 100
            ' Values outside this range leave the element at 0.
            If Math.Floor(temp) > -126 And Math.Floor(temp) < 125 Then
                arr2(i) = Math.Floor(temp)
            End If
        Next

        Return arr2
    End Function
    Function Array2IntArray(ByRef arr(,) As Single, ByRef mx As Single, ByRef mn As Single) As Int16()

        ' direct sound buffers can handle only 65536 range of values not only 512

        Dim scale As Integer = 64000
        Dim nr As Integer = UBound(arr, 2)
        Dim arr2(nr) As Int16
        Dim i As Integer
        Dim temp As Single
        ' This function as well as PrepBuffer have integral problems, the wave form were forgetting is a sum of the values
        ' without the measurment offset that allows interpratation there should be a cycling of the integral with out the mean shift
        ' a lp3 filter instead 
        For i = 0 To nr - 1
            temp = arr(1, i) - mn
            ' A flat trace (mx = mn) sits at the midpoint, 0.
            If mx > mn Then temp = (temp) / (mx - mn) Else temp = 0.5
            ' Maps mn to -32000, mx to 32000 and the midpoint to 0, leaving some headroom inside
            ' the Int16 range.
            temp = (temp * scale) - (scale / 2)
            ' Only samples outside [mn, mx] get this far, and they are clamped.
            If temp > Short.MaxValue Then temp = 32766
            If temp < Short.MinValue Then temp = -32767
            arr2(i) = Math.Floor(temp)
        Next

        Return arr2
    End Function


    Public Function PlayWavFile(ByRef file As String) As Boolean
        Dim soundDevice As Device
        Dim soundBuffer As SecondaryBuffer
        Try
            soundDevice = New Device
            ' The cooperative level must be set before the device can play a buffer.
            soundDevice.SetCooperativeLevel(Form1.Handle, CooperativeLevel.Normal)

            If secbuff IsNot Nothing Then secbuff.Stop()
            soundBuffer = New SecondaryBuffer(file, soundDevice)
            ' Kept in secbuff so that StopBuffer can stop it.
            secbuff = soundBuffer
            soundBuffer.Play(0, BufferPlayFlags.Looping)
            Return True
        Catch ex As Exception
        End Try
    End Function
    Public Sub PrepareBuff(ByRef np As Integer)

        'play at uniform 
        newwave.SamplesPerSecond = 44100
        newwave.BitsPerSample = 16
        newwave.Channels = 1 '/ only really know how to deal with 1 channel data in array ... 
        newwave.BlockAlign = newwave.BitsPerSample / 8 * newwave.Channels
        newwave.FormatTag = WaveFormatTag.Pcm  ' will deprecate at some point
        newwave.AverageBytesPerSecond = newwave.BlockAlign * newwave.SamplesPerSecond

        buffdesc = New BufferDescription(newwave)

        Dim newbufferBytes As Integer = np
        ' BlockAlign is 2 here, so an odd byte count rounds up to the next even one (7 becomes 8)
        ' and even counts stay the same.
        newbufferBytes += newbufferBytes Mod newwave.BlockAlign

        buffdesc.BufferBytes = newbufferBytes
        buffdesc.ControlFrequency = True
        buffdesc.ControlPan = True
        buffdesc.ControlVolume = True
        buffdesc.GlobalFocus = True


    End Sub
    Public Sub MakeTestSound(ByRef numberofsamples)
        Dim newwave As New WaveFormat


        ' Overrides the argument, and because it is ByRef the caller's variable also becomes
        ' 100000.
        numberofsamples = 100000
        newwave.SamplesPerSecond = 44100
        newwave.BitsPerSample = 16
        newwave.Channels = 1 '/ only really know how to deal with 1 channel data in array ... 
        newwave.BlockAlign = newwave.BitsPerSample / 8 * newwave.Channels
        newwave.FormatTag = WaveFormatTag.Pcm  ' will deprecate at some point
        newwave.AverageBytesPerSecond = newwave.BlockAlign * newwave.SamplesPerSecond

        Dim buffdesc As New BufferDescription(newwave)

        Dim signal(numberofsamples - 1) As Double
        Dim rSignal() As Byte

        Dim fDC As Double = 32000.0
        Dim frq As Single = 220 ' Hertz for now
        Dim wRate As Double
        Dim lowestvalue, highestvalue As Double
        Dim stval As Integer = 0

        ReDim rSignal(numberofsamples - 1)
        ' 2π·220/44100 is about 0.0313 radians per sample, roughly 200 samples per cycle.
        wRate = 2 * Math.PI * frq / newwave.SamplesPerSecond
        Dim newbufferBytes As Integer

        For i = stval To stval + numberofsamples - 1

            signal(i - stval) = signal(i - stval) + Math.Sin((i * wRate)) * fDC
            ' Shifts to [0, 64000] and divides by 512, giving byte values from 0 to 125.
            rSignal(i - stval) = Math.Floor((fDC + signal(i - stval)) / (2 ^ 9))
        Next


        highestvalue = Short.MaxValue
        lowestvalue = Short.MinValue ' Value range for 16-bit samples

        For i = 0 To signal.Length - 1

            If signal(i) > highestvalue Then
                signal(i) = highestvalue
            End If

            If signal(i) < lowestvalue Then
                signal(i) = lowestvalue
            End If

        Next

        newbufferBytes = signal.Length

        newbufferBytes += newbufferBytes Mod newwave.BlockAlign


        buffdesc.BufferBytes = newbufferBytes
        buffdesc.ControlFrequency = True
        buffdesc.ControlPan = True
        buffdesc.ControlVolume = True
        buffdesc.GlobalFocus = True

        Dim aDevice As New Device
        aDevice.SetCooperativeLevel(Form1.Handle, CooperativeLevel.Priority)

        MsgBox("ready to play the sound")
        Try
            Dim sBuffer As New SecondaryBuffer(buffdesc, aDevice)
            sBuffer.Stop()
            sBuffer.SetCurrentPosition(0)
            If sBuffer.Status.BufferLost = True Then
                sBuffer.Restore()
            End If
            sBuffer.Write(0, rSignal, LockFlag.None)

            sBuffer.Play(0, BufferPlayFlags.Looping)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Public Sub PlayBuffer(ByRef opt As Int16)
        Dim aDevice As New Device
        aDevice.SetCooperativeLevel(Form1.Handle, CooperativeLevel.Priority)
        Try
            ' The buffer played before, looping perhaps, is stopped before it is replaced.
            If secbuff IsNot Nothing Then secbuff.Stop()
            secbuff = New SecondaryBuffer(buffdesc, aDevice)
            secbuff.Stop()
            secbuff.SetCurrentPosition(0)
            ' A lost buffer has to be restored before Write can succeed.
            If secbuff.Status.BufferLost = True Then
                secbuff.Restore()
            End If
            secbuff.Write(0, barr, LockFlag.None)
            ' 0 loops, 1 plays once, and any other value writes the buffer without playing it.
            If opt = 0 Then secbuff.Play(0, BufferPlayFlags.Looping)
            If opt = 1 Then secbuff.Play(0, BufferPlayFlags.Default)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub StopBuffer()

        Try
            secbuff.Stop()
            secbuff.SetCurrentPosition(0)

        Catch ex As Exception
            ' Calling this before any PlayBuffer lands here, because secbuff is still Nothing.
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub Sonify(ByRef arr(,) As Single, ByRef current As Integer, ByRef time As Single, ByRef mx As Single, ByRef mn As Single)
        Dim nr As Integer = UBound(arr, 2)
        Dim np As Long
        ' A time of zero or less falls through to the message. The Else branch exits first, so the
        ' message shows only on bad input.
        If time <= 0 Then

        Else
            ' One output sample per 1/44100 s, so 2.5 s gives 110250 samples.
            np = Math.Floor(44100 * time)
            iarr = WaveMath.Interp.LinearInterp(arr, np)
            ' Two bytes per 16-bit sample, plus one more sample's worth, so the buffer holds all
            ' of barr.
            PrepareBuff(2 * np + 2)
            barr = Array2IntArray(iarr, mx, mn)
            Exit Sub
        End If
        MsgBox("Time must be greater than zero", MsgBoxStyle.Exclamation, "User Error")
    End Sub




End Module
