''' <summary>
''' Waveform arithmetic and analysis on two-dimensional Single arrays in which row 0 holds the time
''' or x value and row 1 the sample value, except in the WaveStats routines, which pick a row or
''' column layout from the array bounds. Interp resamples a waveform onto an evenly spaced time
''' grid, Histogram counts values into bins, Regression fits one waveform as a straight line in
''' another, Fourier returns a magnitude spectrum from a radix-2 FFT, and SimpleArithmetic combines
''' waveforms point by point. Histogram builds on WaveStats and SimpleArithmetic, and StDevOf builds
''' on MeanOf and ProdOf; no state is kept between calls. Most loops run from index 0 to UBound - 1,
''' so the last index of a dimension is not read. Several routines catch run-time errors, show a
''' message box and return their input.
''' </summary>
Module WaveMath
    ''' <summary>
    ''' Both resamplers lay a grid of points times evenly from arr(0, 0) to arr(0, m - 1), find each
    ''' grid time in the source with GetTimeIndex and interpolate row 1. Row 0 of arr must ascend.
    ''' </summary>
    Public Class Interp
        ''' <summary>
        ''' points is ByRef, so a 0 passed in is written back to the caller as 1. The result is
        ''' sized (UBound(arr, 1), points), but only rows 0 and 1 of columns 0 to points - 1 are
        ''' filled.
        ''' </summary>
        Public Shared Function LinearInterp(ByRef arr(,) As Single, ByRef points As Integer) As Single(,)
            On Error GoTo err_handler
            Dim newarr(1, 1) As Single
            Dim x1, x2, y1, y2 As Single
            If points = 0 Then points = 1
            Dim i, n, m As Integer
            Dim dx As Single, t As Integer
            n = UBound(arr, 1)
            m = UBound(arr, 2)
            ReDim newarr(n, points)
            ' Grid spacing: with arr(0, 0) = 0, arr(0, m - 1) = 9 and points = 4, dx = 3 and the
            ' grid times are 0, 3, 6, 9.
            dx = (arr(0, m - 1) - arr(0, 0)) / (points - 1)
            t = 0
            For i = 0 To points - 1
                newarr(0, i) = arr(0, 0) + dx * i
                ' The search resumes from the bracket found for the previous grid time, so the
                ' whole resample is a single forward pass over the source.
                t = GetTimeIndex(arr, newarr(0, i), t, n, m)
                x1 = arr(0, t)
                y1 = arr(1, t)
                ' When the grid time equals arr(0, m - 1), GetTimeIndex returns m - 1, and t + 1
                ' is then m, the last column of arr.
                x2 = arr(0, t + 1)
                y2 = arr(1, t + 1)
                ' Straight-line value between (x1, y1) and (x2, y2). With x1 = 2, y1 = 10, x2 = 4,
                ' y2 = 20 and a grid time of 3, the value is 10 + 1·10/2 = 15.
                newarr(1, i) = y1 + (newarr(0, i) - x1) * (y2 - y1) / (x2 - x1)
                ' The next search starts one past the bracket. If the next grid time still lies in
                ' the same bracket, GetTimeIndex finds arr(0, t) already above it and returns t -
                ' 1, which is the same bracket again.
                t = t + 1
            Next
            Return newarr
' Any run-time error, such as an index past the end of arr, comes here, and the input is returned
' without resampling.
err_handler:
            MsgBox("Error in LinearInterp module. Plotting full waveform", MsgBoxStyle.Exclamation, "PulseView Error")
            Return arr
        End Function
        ''' <summary>
        ''' Uses the same grid as LinearInterp, but each value comes from a cubic through the
        ''' bracket samples and one neighbour on each side. As in LinearInterp, points = 0 is
        ''' written back as 1 and errors return arr.
        ''' </summary>
        Public Shared Function CubicInterp(ByRef arr(,) As Single, ByRef points As Integer) As Single(,)
            On Error GoTo err_handler
            Dim newarr(1, 1) As Single
            Dim a, b, c, d As Single
            If points = 0 Then points = 1
            Dim i, n, m As Integer
            Dim dx As Single, t As Integer
            n = UBound(arr, 1)
            m = UBound(arr, 2)
            ReDim newarr(n, points)
            dx = (arr(0, m - 1) - arr(0, 0)) / (points - 1)
            t = 0
            For i = 0 To points - 1
                newarr(0, i) = arr(0, 0) + dx * i
                ' Clamping to m - 2 keeps t + 1 at or below m - 1, so the bracket never reaches
                ' column m.
                t = Math.Min(GetTimeIndex(arr, newarr(0, i), t, n, m), m - 2)
                Dim x0, x1, x2, x3, f0, f1, f2, f3, x, p As Single
                ' Samples t - 1 to t + 2 around the bracket t, t + 1; at the ends the outer sample
                ' is repeated.
                x0 = arr(0, Math.Max(t - 1, 0))
                x1 = arr(0, t)
                x2 = arr(0, t + 1)
                x3 = arr(0, Math.Min(t + 2, m - 1))
                f0 = arr(1, Math.Max(t - 1, 0))
                f1 = arr(1, t)
                f2 = arr(1, t + 1)
                f3 = arr(1, Math.Min(t + 2, m - 1))
                x = newarr(0, i)
                ' p is the fraction of the way from x1 to x2: 0 at x1 and 1 at x2.
                p = (x - x1) / (x2 - x1)
                ' At p = 0 the cubic gives d = f1, and at p = 1 the sum a + b + c + d reduces to
                ' f2, so the curve meets both bracket samples. For f0 to f3 = 0, 1, 2, 3 the
                ' coefficients are a = 2, b = -3, c = 2, d = 1, and p = 0.5 gives 0.25 - 0.75 + 1
                ' + 1 = 1.5.
                a = f3 - f2 - f0 + f1
                b = f0 - f1 - a
                c = f2 - f0
                d = f1
                newarr(1, i) = a * p * p * p + b * p * p + c * p + d
                t = t + 1
            Next
            Return newarr
err_handler:
            MsgBox("Error in CubicInterp module. Plotting full waveform", MsgBoxStyle.Exclamation, "PulseView Error")
            Return arr
        End Function
        ''' <summary>
        ''' Returns the index just before the first sample, scanning from t_o up to ys - 1, whose
        ''' time exceeds t. If no sample in that range exceeds t, the loop ends with x = ys and ys -
        ''' 1 is returned. If arr(0, t_o) already exceeds t, t_o - 1 is returned.
        ''' </summary>
        Private Shared Function GetTimeIndex(ByRef arr(,) As Single, ByVal t As Single, ByVal t_o As Integer, ByVal xs As Integer, ByVal ys As Integer) As Integer
            Dim x As Integer
            For x = t_o To ys - 1
                If arr(0, x) > t Then
                    Exit For
                End If
            Next
            GetTimeIndex = x - 1
        End Function
    End Class
    Public Class Histogram
        ''' <summary>
        ''' Counts row 1 values into bins equal-width bins that span the data's minimum to maximum.
        ''' The result holds each bin's lower edge in row 0 and its count in row 1. Values are
        ''' shifted by the minimum, scaled to 0..1 and multiplied by bins, so each value becomes a
        ''' position along the bin axis.
        ''' </summary>
        Public Shared Function HistogramMono(ByRef arr1(,) As Single, ByRef bins As Integer) As Single(,)
            Dim newarr(,), tarry(,) As Single
            Dim b, i, n, m As Integer
            Dim max, min, valueRange, binWidth, maxloc As Single
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ' maxloc only receives the indexes from MaxOf and MinOf, and the second call
            ' overwrites the first.
            max = WaveStats.MaxOf(arr1, maxloc)
            min = WaveStats.MinOf(arr1, maxloc)
            valueRange = max - min
            binWidth = valueRange / bins
            ReDim newarr(n, m)
            'remove minimum
            newarr = SimpleArithmetic.DiffCOf(arr1, min)
            ' scale all values to between 0 and 1
            max = max - min
            ' For a flat waveform max - min is 0, so the division is skipped. Every shifted value
            ' stays 0, and all samples fall into bin 0.
            If max > 0 Then
                newarr = SimpleArithmetic.DivCOf(newarr, max)
            End If
            ' ProdCOf takes its constant ByRef as Single, so the Integer count is passed through s
            ' and then copied back.
            Dim s As Single = bins
            tarry = SimpleArithmetic.ProdCOf(newarr, s)
            bins = s
            newarr = tarry
            ' Rows 0 and 1 of tarry are used, and columns 0 to bins - 1 hold one bin each.
            ReDim tarry(2, bins)
            'initialize bins
            For b = 0 To bins - 1
                ' Lower edges step by binWidth from the minimum. With min 2, max 7 and 10 bins,
                ' the edges are 2, 2.5, 3, and so on up to 6.5.
                tarry(0, b) = min + binWidth * b
                tarry(1, b) = 0
            Next
            ' count values into bins
            For i = 0 To m - 1
                ' The maximum scales to exactly bins and would otherwise index past the last bin.
                ' With bins = 10, min 2 and max 7, the value 7 becomes 10 and is moved to 9, while
                ' 4.5 becomes 5 and lands in bin 5.
                If Math.Round(newarr(1, i)) > bins - 1 Then newarr(1, i) = bins - 1
                If Math.Round(newarr(1, i)) < 0 Then newarr(1, i) = 0
                ' The whole part is the bin whose lower edge is at or below the value: 2.7 goes to bin 2.
                Dim x As Single = Math.Floor(newarr(1, i))
                tarry(1, x) = tarry(1, x) + 1
            Next

            Return tarry
        End Function
    End Class
    Public Class Regression
        ''' <summary>
        ''' Least-squares fit of cont's row 1 values as a straight line in targ's row 1 values, over
        ''' columns 0 to n - 1. The returned array keeps targ's row 0 and puts in row 1 the fitted
        ''' line evaluated at each targ value. status receives the two coefficients as text.
        ''' </summary>
        Public Shared Function RegressFit(ByRef targ(,) As Single, ByRef cont(,) As Single, ByRef status As String) As Single(,)
            On Error GoTo err_handler
            Dim newarr(1, 1) As Single
            Dim A, B As Single, m, n As Integer, Sy, Ei As Single, c, r As Integer
            m = UBound(targ, 1)
            n = UBound(targ, 2)
            Dim m_ As Integer = UBound(cont, 1), n_ As Integer = UBound(cont, 2)
            c = n
            ' If the arrays differ in shape, an all-zero 2 × 2 array is returned instead of a fit.
            If (m <> m_) Or (n <> n_) Then
                MsgBox("Error in Regression Fit.  Data sets are not the same size.", MsgBoxStyle.Exclamation, "ScopeComm Error")
                Return newarr
            End If
            ReDim newarr(m, n)
            ' Sy sums cont, A sums targ, Ei sums targ² and B sums targ·cont. Sy and A become
            ' means below.
            For r = 0 To n - 1
                Sy = Sy + cont(1, r)
                A = A + targ(1, r)
                Ei = Ei + targ(1, r) * targ(1, r)
                B = B + targ(1, r) * cont(1, r)
            Next
            Sy = Sy / c
            A = A / c
            Dim b0, b1 As Single
            ' b1 is the slope and b0 the intercept of the least-squares line, and b0 equals Sy -
            ' b1·A. For targ 1, 2, 3 and cont 3, 5, 7: Sy = 5, A = 2, Ei = 14, B = 34, the
            ' denominator is 2, b0 = 1 and b1 = 2.
            b0 = (Sy * Ei - A * B) / (Ei - c * A * A)
            b1 = (B - c * A * Sy) / (Ei - c * A * A)
            ' status is set before the check below, so it is filled even when targ is returned
            ' instead.
            status = "Regression fit using y = bx + a. a:= " & b0 & " b:= " & b1
            For r = 0 To n - 1
                newarr(0, r) = targ(0, r)
                newarr(1, r) = b1 * targ(1, r) + b0
            Next
            ' The denominator is zero when every targ value is the same. The fit is then refused
            ' and targ is returned.
            If Ei - c * A * A > 0 Then
                Return newarr
            End If
            ' Assigning to the function name sets the return value, so Exit Function returns targ
            ' unchanged after the message.
            RegressFit = targ
            MsgBox("Regression fit could not be performed.")
            Exit Function
err_handler:
            MsgBox("Error calculating the Regression Fit.", MsgBoxStyle.Exclamation, "ScopeComm Error")
            Return targ
        End Function
        ''' <summary>
        ''' Same fit as RegressFit, but the sums run only over a time window of targ and read cont
        ''' shifted by a whole number of samples. The fitted line is still applied to every column.
        ''' Unlike the rest of the class, it is an instance method.
        ''' </summary>
        Public Function RegressFitOrig(ByRef targ(,) As Single, ByRef cont(,) As Single, ByRef start As Single, ByRef endt As Single, ByRef shift As Single) As Single(,)
            On Error GoTo err_handler
            Dim newarr(1, 1) As Single
            Dim A, B As Single, m, n As Integer, Sy, Ei As Single, num, c, r, s, count As Integer
            m = UBound(targ, 1)
            n = UBound(targ, 2)
            Dim m_ As Integer = UBound(cont, 1), n_ As Integer = UBound(cont, 2)
            If (m <> m_) Or (n <> n_) Then
                MsgBox("Error in Regression Fit.  Data sets are not the same size.", MsgBoxStyle.Exclamation, "ScopeComm Error")
                Return newarr
            End If
            ReDim newarr(m, n)
            ' num is the first column whose time is at or after start. If no column qualifies, num
            ' keeps its default of 0.
            For r = 0 To n - 1
                If targ(0, r) = (0 + start) Or targ(0, r) > (0 + start) Then
                    num = r
                    Exit For
                End If
            Next
            ' endt is measured from start. c becomes the first column at or after start + endt, or
            ' n - 1 if no column reaches that time.
            c = n - 1
            For r = num To n - 1
                If targ(0, r) = (endt + start) Or targ(0, r) > (endt + start) Then
                    c = r
                    Exit For
                End If
            Next
            ' shift is turned into a sample count using the spacing between columns 10 and 11, so
            ' targ needs at least 12 columns with even spacing. A spacing of 0.5 and a shift of
            ' 1.2 give 2.4, which rounds to 2.
            s = Math.Round(shift / (targ(0, 11) - targ(0, 10)))

            ' The window includes both ends, so num = 3 and c = 7 give count = 5.
            count = c - num + 1

            For r = num To c
                ' cont is read s columns ahead of targ. If r + s falls outside cont, the run-time
                ' error goes to err_handler and targ is returned.
                Sy = Sy + cont(1, r + s)
                A = A + targ(1, r)
                Ei = Ei + targ(1, r) * targ(1, r)
                B = B + targ(1, r) * cont(1, r + s)
            Next
            Sy = Sy / count
            A = A / count
            Dim b0, b1 As Single
            b0 = (Sy * Ei - A * B) / (Ei - count * A * A)
            b1 = (B - count * A * Sy) / (Ei - count * A * A)
            For r = 0 To n - 1
                newarr(0, r) = targ(0, r)
                newarr(1, r) = b1 * targ(1, r) + b0
            Next
            ' As in RegressFit, a zero denominator, which happens when every windowed targ value
            ' is equal, leaves targ as the result.
            If Ei - count * A * A > 0 Then
                Return newarr
            End If
            RegressFitOrig = targ
            MsgBox("Regression fit could not be performed.", MsgBoxStyle.Exclamation, "PulseView Error")
            Exit Function
err_handler:
            MsgBox("Error in Regression Fit.", MsgBoxStyle.Exclamation, "PulseView Error")
            Return targ
        End Function
    End Class
    Public Class Fourier
        'does real to complex Fourier transform and returns the magnitude spectrum
        Public Shared Function CalcMagnFFT(ByRef arr(,) As Single) As Single(,)
            Dim n, i, m As Integer
            Dim freqarr(,), tarr(,) As Single
            Dim vals() As Form1.COMPLEX
            Dim dt, df As Single
            n = UBound(arr, 1)
            ' GetProcSize gives the largest power of two below UBound(arr, 2), at most 4096.
            m = GetProcSize(UBound(arr, 2))
            ReDim freqarr(2, m), vals(m), tarr(2, Math.Round(m / 2))
            For i = 0 To m - 1
                ' The block is centred on the middle column. With a UBound of 1000 and m = 512,
                ' the first index is 500 - 256 = 244 and the block runs to 755. Only real parts
                ' are set; imaginary parts stay 0 from ReDim.
                vals(i).r = arr(1, (Math.Floor(UBound(arr, 2) / 2) - (m / 2) + i))
            Next
            vals = DoFFT(m, vals, False)
            dt = arr(0, 1) - arr(0, 0)
            ' Bin spacing is 1/(m·dt). For dt = 0.001 and m = 512, df is about 1.95.
            df = (1 / (m * dt))
            For i = 0 To m - 1
                freqarr(0, i) = (i * df)
            Next
            ' Bins 0 to m/2 - 1 are stored in the upper half of freqarr, and bins m/2 to m - 1 in
            ' the lower half.
            For i = 0 To (m / 2) - 1
                freqarr(1, Math.Round((i + (m / 2)))) = (Math.Sqrt((vals(i).r ^ 2) + (vals(i).i ^ 2)))
                freqarr(1, i) = (Math.Sqrt((vals(Math.Round(i + m / 2)).r ^ 2) + (vals(Math.Round(i + m / 2)).i ^ 2)))
            Next
            ' Reading back from the upper half undoes that swap. tarr(1, i) is therefore the
            ' magnitude of bin i, at frequency i·df, for i below m/2; magnitudes are not divided
            ' by m.
            For i = 0 To (m / 2) - 1
                tarr(0, i) = freqarr(0, i)
                tarr(1, i) = freqarr(1, (i + (m / 2)))
            Next
            Return tarr
        End Function
        ''' <summary>
        ''' Returns the largest listed power of two that is strictly less than ys, capped at 4096.
        ''' For example, 1000 gives 512 and 512 gives 256. For ys of 8 or less, it returns 0.
        ''' </summary>
        Public Shared Function GetProcSize(ByRef ys As Integer) As Integer
            Dim x0 As Integer
            If ys > 8 Then x0 = 8
            If ys > 16 Then x0 = 16
            If ys > 32 Then x0 = 32
            If ys > 64 Then x0 = 64
            If ys > 128 Then x0 = 128
            If ys > 256 Then x0 = 256
            If ys > 512 Then x0 = 512
            If ys > 1024 Then x0 = 1024
            If ys > 2048 Then x0 = 2048
            If ys > 4096 Then x0 = 4096
            Return x0
        End Function
        ''' <summary>
        ''' Iterative radix-2 transform. The input is first copied into bit-reversed order; then
        ''' passes with block sizes 2, 4, 8 and so on, up to NumSamples, combine pairs of entries
        ''' half a block apart. cIn must hold at least NumSamples entries, and the result has
        ''' NumSamples + 1. If NumSamples is not a power of two, a message is shown and a two-entry
        ''' zero array is returned.
        ''' </summary>
        Public Shared Function DoFFT(ByVal NumSamples As Integer, ByVal cIn() As Form1.COMPLEX, Optional ByVal bReverse As Boolean = False) As Form1.COMPLEX()
            Dim result(1) As Form1.COMPLEX
            DoFFT = result
            If IsPowerOfTwo(NumSamples) = False Then
                MsgBox("Error in procedure Fourier:" & vbCrLf & " NumSamples is " & NumSamples & ", which is not a positive integer power of two.", , "Error!")
            Else
                ReDim result(NumSamples)
                Dim NumBits As Byte = NumberOfBitsNeeded(NumSamples)
                Dim Angle As Double
                Dim i As Integer, j As Integer, k As Integer, n As Integer
                Dim BlockSize As Integer, BlockEnd As Integer
                Dim delta_angle As Double, delta_ar As Double
                Dim alpha As Double, beta As Double
                Dim tr As Double, ti As Double, ar As Double, ai As Double
                ' The forward transform uses a positive angle and the reverse one a negative
                ' angle. Only the reverse pass divides by NumSamples, at the end.
                If bReverse Then delta_angle = -2 * Math.PI Else delta_angle = 2 * Math.PI
                For i = 0 To NumSamples - 1
                    j = ReverseBits(i, NumBits)
                    result(j) = cIn(i)
                Next
                BlockEnd = 1
                BlockSize = 2
                Do While BlockSize <= NumSamples
                    Angle = delta_angle / BlockSize
                    ' alpha is 1 - cos(Angle), computed as 2·sin²(Angle/2), and beta is
                    ' sin(Angle); both drive the twiddle recurrence below.
                    alpha = Math.Sin(0.5 * Angle)
                    alpha = 2.0 * alpha * alpha
                    beta = Math.Sin(Angle)
                    i = 0
                    Do While i < NumSamples
                        ar = 1.0#
                        ai = 0.0#
                        j = i
                        ' Each butterfly works on j and k = j + BlockEnd. With BlockSize 4, the
                        ' pairs in each block of four are (0, 2) and (1, 3).
                        For n = 0 To BlockEnd - 1
                            k = j + BlockEnd
                            tr = ar * result(k).r - ai * result(k).i
                            ti = ai * result(k).r + ar * result(k).i
                            result(k).r = result(j).r - tr
                            result(k).i = result(j).i - ti
                            result(j).r = result(j).r + tr
                            result(j).i = result(j).i + ti
                            ' These three lines multiply (ar, ai) by cos(Angle) + i·sin(Angle), so
                            ' the twiddle for the next pair is produced without calling Sin or Cos
                            ' inside the loop.
                            delta_ar = alpha * ar + beta * ai
                            ai = ai - (alpha * ai - beta * ar)
                            ar = ar - delta_ar
                            j = j + 1
                        Next n
                        i = i + BlockSize
                    Loop
                    BlockEnd = BlockSize
                    BlockSize = BlockSize * 2
                Loop
                If bReverse Then
                    For i = 0 To NumSamples - 1
                        result(i).r = result(i).r / NumSamples
                        result(i).i = result(i).i / NumSamples
                    Next i
                End If
                DoFFT = result
            End If
        End Function

        Public Shared Sub FFT(ByVal NumSamples As Integer, ByVal cIn() As Form1.COMPLEX, ByRef cOut() As Form1.COMPLEX, _
                  Optional ByVal bReverse As Boolean = False)
            ' The caller's cOut is set to the array DoFFT returns.
            cOut = DoFFT(NumSamples, cIn, bReverse)
        End Sub

        ''' <summary>
        ''' cIn is ByRef, so the caller's variable ends up referring to the new array from DoFFT,
        ''' which has NumSamples + 1 entries. The array sized on the next line is replaced straight
        ''' away.
        ''' </summary>
        Public Shared Sub FFT_InPlace(ByVal NumSamples As Integer, ByRef cIn() As Form1.COMPLEX, _
                  Optional ByVal bReverse As Boolean = False)
            Dim cOut(UBound(cIn)) As Form1.COMPLEX
            cOut = DoFFT(NumSamples, cIn, bReverse)
            cIn = cOut
        End Sub

        ''' <summary>
        ''' X And (X - 1) clears the lowest set bit, which leaves 0 only when a single bit was set:
        ''' 8 And 7 = 0, while 12 And 11 = 8. Values below 2 are rejected, so 1 does not count.
        ''' </summary>
        Public Shared Function IsPowerOfTwo(ByVal X As Integer) As Boolean
            If X < 2 Then Return False
            Return (X And (X - 1)) = 0
        End Function
        ''' <summary>
        ''' Reverses the low NumBits bits of Index. With 3 bits, 1 (001) becomes 4 (100) and 6 (110)
        ''' becomes 3 (011).
        ''' </summary>
        Public Shared Function ReverseBits(ByVal Index As Integer, _
                ByVal NumBits As Byte) As Integer
            Dim i As Byte, rev As Integer
            For i = 0 To NumBits - 1
                rev = (rev * 2) Or (Index And 1)
                Index = Index \ 2
            Next i
            ReverseBits = rev
        End Function
        ''' <summary>
        ''' Returns the position of the lowest set bit, which for a power of two is its base-2
        ''' logarithm: 8 gives 3. An input of 0 has no set bit and returns 0.
        ''' </summary>
        Public Shared Function NumberOfBitsNeeded(ByVal PowerOfTwo As Integer) As Byte
            Dim i As Byte
            For i = 0 To 31
                If PowerOfTwo And Power2(i) Then
                    NumberOfBitsNeeded = i
                    Exit Function
                End If
            Next i
        End Function
        ''' <summary>
        ''' The table is a local array, so it starts zeroed on every call and is filled each time
        ''' before the lookup.
        ''' </summary>
        Public Shared Function Power2(ByVal i As Integer) As Integer
            Dim powers_of_two(32) As Integer
            If powers_of_two(0) = 0 Then
                powers_of_two(0) = 1       ' 2^0
                powers_of_two(1) = 2       ' 2^1
                powers_of_two(2) = 4       ' 2^2
                powers_of_two(3) = 8       ' 2^3
                powers_of_two(4) = 16      ' 2^4
                powers_of_two(5) = 32      ' 2^5
                powers_of_two(6) = 64      ' 2^6
                powers_of_two(7) = 128     ' 2^7
                powers_of_two(8) = 256     ' 2^8
                powers_of_two(9) = 512     ' 2^9
                powers_of_two(10) = 1024     ' 2^10
                powers_of_two(11) = 2048     ' 2^11
                powers_of_two(12) = 4096     ' 2^12
                powers_of_two(13) = 8192     ' 2^13
                powers_of_two(14) = 16384    ' 2^14
                powers_of_two(15) = 32768    ' 2^15
                powers_of_two(16) = 65536    ' 2^16
                powers_of_two(17) = 131072   ' 2^17
                powers_of_two(18) = 262144   ' 2^18
                powers_of_two(19) = 524288   ' 2^19
                powers_of_two(20) = 1048576  ' 2^20
                powers_of_two(21) = 2097152  ' 2^21
                powers_of_two(22) = 4194304  ' 2^22
                powers_of_two(23) = 8388608  ' 2^23
                powers_of_two(24) = 16777216 ' 2^24
                powers_of_two(25) = 33554432 ' 2^25
                powers_of_two(26) = 67108864 ' 2^26
                powers_of_two(27) = 134217728     ' 2^27
                powers_of_two(28) = 268435456     ' 2^28
                powers_of_two(29) = 536870912     ' 2^29
                powers_of_two(30) = 1073741824    ' 2^30
                ' Integer.MinValue has only the sign bit set, so as a mask it tests bit 31.
                powers_of_two(31) = Integer.MinValue   ' 2^31
            End If
            Power2 = powers_of_two(i)
        End Function
    End Class
    ''' <summary>
    ''' Each routine copies row 0 of arr1 and combines row 1 column by column over columns 0 to
    ''' UBound(arr1, 2) - 1. The second array must have at least that many columns. The result has
    ''' arr1's shape, with any other rows and the last column left at 0.
    ''' </summary>
    Public Class SimpleArithmetic
        Public Shared Function SumOf(ByRef arr1(,) As Single, ByRef arr2(,) As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) + arr2(1, p)
            Next
            Return newarr
        End Function
        Public Shared Function DiffOf(ByRef arr1(,) As Single, ByRef arr2(,) As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) - arr2(1, p)
            Next
            Return newarr
        End Function
        Public Shared Function ProdOf(ByRef arr1(,) As Single, ByRef arr2(,) As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) * arr2(1, p)
            Next
            Return newarr
        End Function
        ''' <summary>
        ''' arr2 is ByVal, but arrays are reference types, so the 0.0001 substituted for a zero
        ''' divisor is written into the caller's array. The message is shown only for the first zero
        ''' in each call.
        ''' </summary>
        Public Shared Function DivOf(ByRef arr1(,) As Single, ByVal arr2(,) As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            Dim errs As Boolean = False
            On Error GoTo err_handler
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                If arr2(1, p) = 0 Then
                    If errs = False Then
                        MsgBox("There was an attempt to divide by zero.  For this and future cases 0.0001 will be substituted for 0.", MsgBoxStyle.Information, "ScopeComm Message")
                        errs = True
                    End If
                    arr2(1, p) = 0.0001
                End If
                newarr(1, p) = arr1(1, p) / arr2(1, p)
            Next
            Return newarr
' After the message, the function reaches End Function and returns Nothing.
err_handler:
            MsgBox("Problem in Array Division, possibly a divide-by-zero", MsgBoxStyle.Exclamation, "PulseView Error")
        End Function
        Public Shared Function SumCOf(ByRef arr1(,) As Single, ByRef cons As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) + cons
            Next
            Return newarr
        End Function
        Public Shared Function DiffCOf(ByRef arr1(,) As Single, ByRef cons As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) - cons
            Next
            Return newarr
        End Function
        Public Shared Function ProdCOf(ByRef arr1(,) As Single, ByRef cons As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) * cons
            Next
            Return newarr
        End Function
        Public Shared Function DivCOf(ByRef arr1(,) As Single, ByRef cons As Single) As Single(,)
            Dim newarr(,) As Single, n, m, p As Integer
            On Error GoTo err_handler
            ' A zero constant returns Nothing without a message. HistogramMono only calls this
            ' when its divisor is positive.
            If cons = 0 Then Exit Function
            n = UBound(arr1, 1)
            m = UBound(arr1, 2)
            ReDim newarr(n, m)
            For p = 0 To m - 1
                newarr(0, p) = arr1(0, p)
                newarr(1, p) = arr1(1, p) / cons
            Next
            Return newarr
err_handler:
            MsgBox("Problem in Array Division, possibly a divide-by-zero", MsgBoxStyle.Exclamation, "PulseView Error")
        End Function
        ''' <summary>
        ''' Builds a test array of np samples. Row 0 holds times from 0 up to just under 0.1, and
        ''' row 1 holds scale·sin(4πu)/u with u = (n - (np - 1)/2)/np. Rows 2 and 3 hold that curve
        ''' combined with a random term.
        ''' </summary>
        Public Shared Function CreateWave(ByRef np As Integer, ByRef scale As Single) As Single(,)
            Dim newarr(1, 1) As Single
            Dim n, z As Integer
            Dim rGen As Random = New Random()
            ReDim newarr(4, np)
            On Error GoTo err_handler
            For n = 0 To np - 1
                ' Assigning NextDouble to an Integer rounds it, so z is 0 or 1, and z·z has the
                ' same value.
                z = rGen.NextDouble
                newarr(0, n) = (n * 0.1) / np
                newarr(1, n) = (scale * Math.Sin((4 * Math.PI * (n - ((np - 1) / 2))) / np)) / ((n - ((np - 1) / 2)) / np)
                ' For an odd np the centre sample has u = 0; sin(4πu)/u tends to 4π there.
                If 2 * n = np - 1 Then newarr(1, n) = scale * 4 * Math.PI
                newarr(2, n) = newarr(1, n) + (z * z)
                newarr(3, n) = newarr(1, n) * z * z
            Next
            Return newarr
err_handler:
            Exit Function
        End Function
    End Class
    Public Class WaveStats
        ''' <summary>
        ''' Returns the largest value and stores its index in maxloc. If the first bound is at least
        ''' the second, samples run down the first dimension and column 1 is scanned; otherwise row
        ''' 1 is scanned. Indexes 0 to that bound minus 1 are checked, and the strict comparison
        ''' keeps the first of equal maxima.
        ''' </summary>
        Public Shared Function MaxOf(ByRef arr(,) As Single, ByRef maxloc As Single) As Single
            Dim i, xs, ys As Integer
            Dim max As Single = Single.MinValue
            xs = UBound(arr, 1)
            ys = UBound(arr, 2)
            If xs >= ys Then
                For i = 0 To xs - 1
                    If arr(i, 1) > max Then
                        max = arr(i, 1)
                        maxloc = i
                    End If
                Next
            End If
            If xs < ys Then
                For i = 0 To ys - 1
                    If arr(1, i) > max Then
                        max = arr(1, i)
                        maxloc = i
                    End If
                Next
            End If

            Return max
        End Function
        ''' <summary>
        ''' Uses the same layout rule as MaxOf, returning the smallest value and its index.
        ''' </summary>
        Public Shared Function MinOf(ByRef arr(,) As Single, ByRef minloc As Single) As Single
            Dim n, xs, ys As Integer
            Dim min As Single = Single.MaxValue
            xs = UBound(arr, 1)
            ys = UBound(arr, 2)
            If xs >= ys Then
                For n = 0 To xs - 1
                    If arr(n, 1) < min Then
                        min = arr(n, 1)
                        minloc = n
                    End If
                Next
            End If
            If xs < ys Then
                For n = 0 To ys - 1
                    If arr(1, n) < min Then
                        min = arr(1, n)
                        minloc = n
                    End If
                Next
            End If

            Return min
        End Function
        ''' <summary>
        ''' Uses the same layout rule as MaxOf, but scans column 0 or row 0, where the time values
        ''' are.
        ''' </summary>
        Public Shared Function XMaxOf(ByRef arr(,) As Single, ByRef maxloc As Single) As Single
            Dim i, xs, ys As Integer
            Dim max As Single = Single.MinValue
            xs = UBound(arr, 1)
            ys = UBound(arr, 2)
            If xs >= ys Then
                For i = 0 To xs - 1
                    If arr(i, 0) > max Then
                        max = arr(i, 0)
                        maxloc = i
                    End If
                Next
            End If
            If xs < ys Then
                For i = 0 To ys - 1
                    If arr(0, i) > max Then
                        max = arr(0, i)
                        maxloc = i
                    End If
                Next
            End If

            Return max
        End Function
        ''' <summary>
        ''' Population standard deviation, computed as the square root of mean(x²) minus mean(x)².
        ''' The squares come from ProdOf, which works on row 1 only, so a row layout is assumed. For
        ''' values 1, 2, 3: the mean is 2, the mean of squares is 14/3, the difference is 2/3, and
        ''' the result is about 0.816.
        ''' </summary>
        Public Shared Function StDevOf(ByRef arr(,) As Single) As Single
            Dim newarr(,), stdev, meansq, sMean As Single, m, n As Integer
            Dim mean As Object
            m = UBound(arr, 1)
            n = UBound(arr, 2)
            ReDim newarr(m, n)
            mean = 0
            stdev = mean
            sMean = MeanOf(arr, n)
            meansq = sMean ^ 2
            newarr = SimpleArithmetic.ProdOf(arr, arr)
            mean = MeanOf(newarr, n)
            mean = mean - meansq
            mean = mean ^ (1 / 2)
            stdev = mean

            Return stdev
        End Function
        ''' <summary>
        ''' Mean of column 1 or row 1, using the same layout rule as MaxOf. np receives the count
        ''' summed, which equals the larger bound because the last index is left out.
        ''' </summary>
        Public Shared Function MeanOf(ByRef arr(,) As Single, ByRef np As Integer) As Single
            Dim sum, mean As Single, n, xs, ys As Integer

            xs = UBound(arr, 1)
            ys = UBound(arr, 2)
            If xs >= ys Then
                np = xs
                sum = 0
                For n = 0 To xs - 1
                    sum = sum + arr(n, 1)
                Next
                mean = sum / xs
            End If
            If xs < ys Then
                np = ys
                sum = 0
                For n = 0 To ys - 1
                    sum = sum + arr(1, n)
                Next
                mean = sum / ys
            End If

            Return mean
        End Function
        ''' <summary>
        ''' Full width at half maximum in sample-index units, for data laid out down the first
        ''' dimension. The half level is half the peak value itself, not measured from a baseline.
        ''' Each side walks out from the peak to the first sample below that level and interpolates
        ''' linearly toward the peak. The result is 0 if either side never drops below the level or
        ''' an error occurs.
        ''' </summary>
        Public Shared Function FWHMOf(ByRef arr(,) As Single) As Single
            Dim peakIndex, n, xs As Integer
            Dim max As Single = Single.MinValue
            Dim min As Single = Single.MaxValue
            Dim half, pos1, pos2 As Single
            pos1 = 0
            peakIndex = 0
            xs = UBound(arr, 1)
            On Error GoTo err_handler
            For n = 0 To xs - 1
                If arr(n, 1) > max Then
                    max = arr(n, 1)
                    peakIndex = n
                End If
            Next
            For n = 0 To xs - 1
                If arr(n, 1) < min Then
                    min = arr(n, 1)
                End If
            Next
            half = max / 2
            For n = peakIndex To 0 Step -1
                If arr(n, 1) < half Then
                    pos1 = n
                    Exit For
                End If
            Next
            ' After a For loop runs out, its variable is one step past the end, so -1 here means
            ' no sample left of the peak was below half.
            If n < 0 Then
                Exit Function
            End If
            ' Left crossing: with 0.4 at index 3, 0.8 at index 4 and a half level of 0.5, pos1 = 3
            ' + 0.1/0.4 = 3.25.
            pos1 = pos1 + ((half - arr(Math.Round(pos1), 1)) / (arr(Math.Round(pos1 + 1), 1) - arr(Math.Round(pos1), 1)))
            For n = peakIndex To (xs - 1)
                If arr(n, 1) < half Then
                    pos2 = n
                    Exit For
                End If
            Next
            ' Likewise, n equal to xs means no sample right of the peak dropped below half.
            If n = xs Then
                Exit Function
            End If
            ' Right crossing: with 0.9 at index 7 and 0.3 at index 8, pos2 = 7 + (-0.4)/(-0.6),
            ' about 7.67. Against the pos1 of 3.25 above, the width is about 4.42 samples.
            pos2 = (pos2 - 1) + ((half - arr(Math.Round(pos2 - 1), 1)) / (arr(Math.Round(pos2), 1) - arr(Math.Round(pos2 - 1), 1)))
            Return (pos2 - pos1)
err_handler:
            Return 0
        End Function
        ''' <summary>
        ''' Ratio of the larger of two peaks to the lowest point between them, for data laid out
        ''' down the first dimension. One peak is the maximum of the first half and the other is the
        ''' maximum of the second half. The dip is the minimum from the first peak's index to the
        ''' second's. With peaks 10 and 8 and a dip of 2, the result is 5.
        ''' </summary>
        Public Shared Function HillValley(ByRef arr(,) As Single) As Single
            Dim hv1, hv2, hv3 As Single
            Dim hill, valley As Single
            Dim n, xs As Integer
            On Error GoTo err_handler
            hill = Single.MinValue
            hv1 = Single.MinValue
            hv3 = Single.MaxValue
            Dim num As Integer
            xs = UBound(arr, 1)
            For n = 0 To xs / 2 - 1
                If arr(n, 1) > hill Then
                    hill = arr(n, 1)
                    num = n
                End If
            Next
            For n = xs / 2 To xs - 1
                If arr(n, 1) > hv1 Then
                    hv1 = arr(n, 1)
                    ' valley first holds the second peak's index, used as the end of the dip
                    ' search, and is then overwritten with the dip's index.
                    valley = n
                End If
            Next
            For n = num To valley
                If arr(n, 1) < hv3 Then
                    hv3 = arr(n, 1)
                    valley = n
                End If
            Next
            If hill >= hv1 Then
                hv2 = hill / hv3
            End If
            If hill < hv1 Then
                Return hv1 / hv3
            End If
            Return hv2
err_handler:
            Return 0
        End Function
    End Class
End Module
