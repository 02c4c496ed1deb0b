' Computes simple statistics over sampled curves held in two-dimensional Single arrays, where row
' 0 holds x values and row 1 holds y values, one sample per column. GetMe scans columns 0 through
' UBound(arr, 2) - 1, while PartialStats scans a caller-given column range from x1 up to but not
' including x2. The functions share no state and can be called in any order, and none of them
' writes to the array. The width functions find the tallest y sample, walk outward to the first
' samples below half of it, and interpolate the crossings linearly. Two field-only structures at
' the end describe a file type record and its command list.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports System.Management
Imports System.Security.Cryptography
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.Reflection.Assembly

Module WaveStats
    Public Class GetMe

        ''' <summary>
        ''' The strict greater-than test keeps the first column on ties. maxloc is written only when
        ''' a sample beats the running maximum, so if np is zero or less the loop is skipped,
        ''' Single.MinValue is returned and maxloc keeps the caller's value.
        ''' </summary>
        Public Shared Function MaxOf(ByRef arr(,) As Single, ByRef maxloc As Integer) As Single
            Dim tempmax As Single = Single.MinValue
            Dim i As Integer
            ' np is the upper bound of the second dimension, so with columns 0 to 4, np is 4 and
            ' only columns 0 to 3 are read.
            Dim np As Integer = UBound(arr, 2)
            For i = 0 To np - 1
                If arr(1, i) > tempmax Then
                    tempmax = arr(1, i)
                    maxloc = i
                End If
            Next i
            Return tempmax
        End Function
        ''' <summary>
        ''' Same search as MaxOf, but on row 0, so it gives the largest x value and the first column
        ''' that holds it.
        ''' </summary>
        Public Shared Function XMaxOf(ByRef arr(,) As Single, ByRef maxloc As Integer) As Single
            Dim tempmax As Single = Single.MinValue
            Dim i As Integer
            Dim np As Integer = UBound(arr, 2)
            For i = 0 To np - 1
                If arr(0, i) > tempmax Then
                    tempmax = arr(0, i)
                    maxloc = i
                End If
            Next i
            Return tempmax
        End Function
        ''' <summary>
        ''' Mirror of MaxOf: it starts from Single.MaxValue and keeps the first column holding the
        ''' smallest y; minloc is left untouched when no column is scanned.
        ''' </summary>
        Public Shared Function MinOf(ByRef arr(,) As Single, ByRef minloc As Integer) As Single

            Dim tempmin As Single = Single.MaxValue
            Dim i As Integer
            Dim np As Integer = UBound(arr, 2)
            For i = 0 To np - 1
                If arr(1, i) < tempmin Then
                    tempmin = arr(1, i)
                    minloc = i
                End If
            Next i
            Return tempmin
        End Function
        ''' <summary>
        ''' Smallest x value from row 0, with the same tie and empty-range behavior as MinOf.
        ''' </summary>
        Public Shared Function XMinOf(ByRef arr(,) As Single, ByRef minloc As Integer) As Single

            Dim tempmin As Single = Single.MaxValue
            Dim i As Integer
            Dim np As Integer = UBound(arr, 2)
            For i = 0 To np - 1
                If arr(0, i) < tempmin Then
                    tempmin = arr(0, i)
                    minloc = i
                End If
            Next i
            Return tempmin
        End Function
        ''' <summary>
        ''' Scans the even-numbered rows 0, 2, 4 and so on across the same columns and returns their
        ''' overall maximum; maxloc records only the column, not which row held the value.
        ''' </summary>
        Public Shared Function RangeMaxOf(ByRef arr(,) As Single, ByRef maxloc As Integer) As Single
            Dim tempmax As Single = Single.MinValue
            Dim i, j As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            ' n / 2 is floating-point division. With five rows, n is 4, the limit is 1, and rows 0
            ' and 2 are read.
            For i = 0 To n / 2 - 1
                For j = 0 To np - 1
                    If arr(2 * i, j) > tempmax Then
                        tempmax = arr(2 * i, j)
                        maxloc = j
                    End If
                Next j
            Next i
            Return tempmax
        End Function
        ''' <summary>
        ''' Same walk as RangeMaxOf with the comparison reversed; minloc gives the column of the
        ''' first smallest value.
        ''' </summary>
        Public Shared Function RangeMinOf(ByRef arr(,) As Single, ByRef minloc As Integer) As Single
            Dim tempmin As Single = Single.MaxValue
            Dim i, j As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            For i = 0 To n / 2 - 1
                For j = 0 To np - 1
                    If arr(2 * i, j) < tempmin Then
                        tempmin = arr(2 * i, j)
                        minloc = j
                    End If
                Next j
            Next i
            Return tempmin
        End Function
        ''' <summary>
        ''' np is ByRef and is overwritten with UBound(arr, 2), so the caller receives the number of
        ''' columns averaged. With np at zero, the Single division 0 / 0 yields NaN rather than
        ''' raising an error.
        ''' </summary>
        Public Shared Function MeanOf(ByRef arr(,) As Single, ByRef np As Integer) As Single
            Dim tempsum As Single
            Dim i As Integer
            np = UBound(arr, 2)
            tempsum = 0
            For i = 0 To np - 1
                tempsum += arr(1, i)
            Next i
            Return tempsum / np
        End Function
        ''' <summary>
        ''' Sample standard deviation of row 1: the mean comes first, then the sum of squared
        ''' deviations is divided by np - 1. For y values 1, 2, 3 (np = 3) the mean is 2, the
        ''' squares sum to 2, 2 / 2 is 1, and the result is 1.
        ''' </summary>
        Public Shared Function StDevOf(ByRef arr(,) As Single) As Single

            Dim i As Integer, np As Integer
            Dim sum As Single, tempsum As Single

            np = UBound(arr, 2)
            sum = 0
            tempsum = 0
            For i = 0 To np - 1
                sum += arr(1, i)
            Next i
            sum /= np
            For i = 0 To np - 1
                tempsum += (arr(1, i) - sum) ^ 2
            Next i
            ' With np equal to 1, both the numerator and the divisor are zero and the result is
            ' NaN.
            Return Sqrt(tempsum / (np - 1))
        End Function
        ''' <summary>
        ''' Only arrays with at most three rows (UBound(arr) &lt;= 2) are measured; with more rows
        ''' the If block is skipped and control falls through to err_fwhm, returning 0.
        ''' </summary>
        Public Shared Function FWHMOf(ByRef arr(,) As Single) As Single
            Dim i, n As Integer, np As Integer
            Dim max As Single = Single.MinValue
            Dim mloc As Integer, left As Single, right As Single
            mloc = 0
            left = 0
            right = 0
            n = UBound(arr)
            np = UBound(arr, 2)

            ' Any runtime error jumps to err_fwhm and returns 0. An example is the index -1
            ' reached when no sample before the peak is under half.
            On Error GoTo err_fwhm
            If n <= 2 Then
                For i = 0 To np - 1
                    If arr(1, i) > max Then
                        max = arr(1, i)
                        mloc = i
                    End If
                Next i
                For i = mloc To 0 Step -1
                    If arr(1, i) < max / 2 Then
                        left = arr(0, i)
                        Exit For
                    End If
                Next i
                ' Moves from the low sample's x toward its right neighbor in proportion to where
                ' half the peak lies between their y values. For x 10, 11 with y 4, 8 and a peak
                ' of 10, left becomes 10 + 1 * (5 - 4) / (8 - 4) = 10.25.
                left += (arr(0, i + 1) - left) * (max / 2 - arr(1, i)) / (arr(1, i + 1) - arr(1, i))
                For i = mloc To np - 1
                    If arr(1, i) < max / 2 Then
                        right = arr(0, i)
                        Exit For
                    End If
                Next i
                ' With no sample under half after the peak, i ends at np: there is no width.
                If i = np Then Return 0
                ' Interpolates between column i - 1 and the first column i found under half. For x
                ' 20, 21 with y 6, 2 and half 5, right is 20 + 1 * (5 - 6) / (2 - 6) = 20.25, so
                ' with the left example the width is 10.
                right = arr(0, i - 1) + (arr(0, i) - arr(0, i - 1)) *
                        (max / 2 - arr(1, i - 1)) / (arr(1, i) - arr(1, i - 1))
                Return right - left
            End If
' Reached both by runtime errors and by arrays with more than three rows.
err_fwhm:
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Same statistics restricted to columns x1 through x2 - 1; x1 is passed ByRef but never
    ''' changed. The bounds are not checked against the array, and apart from FWHMOf these have no
    ''' error handler, so an out-of-range column raises an index exception. The maximum and minimum
    ''' functions here report no location.
    ''' </summary>
    Public Class PartialStats
        Public Shared Function MaxOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim tempmax As Single = Single.MinValue
            Dim i As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            For i = x1 To x2 - 1
                If arr(1, i) > tempmax Then
                    tempmax = arr(1, i)
                End If
            Next i
            Return tempmax
        End Function
        Public Shared Function XMaxOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim tempmax As Single = Single.MinValue
            Dim i As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            For i = x1 To x2 - 1
                If arr(0, i) > tempmax Then
                    tempmax = arr(0, i)
                End If
            Next i
            Return tempmax
        End Function
        Public Shared Function MinOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim tempmin As Single = Single.MaxValue
            Dim i As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            For i = x1 To x2 - 1
                If arr(1, i) < tempmin Then
                    tempmin = arr(1, i)
                End If
            Next i
            Return tempmin
        End Function
        Public Shared Function XMinOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim tempmin As Single = Single.MaxValue
            Dim i As Integer
            Dim n As Integer = UBound(arr)
            Dim np As Integer = UBound(arr, 2)
            For i = x1 To x2 - 1
                If arr(0, i) < tempmin Then
                    tempmin = arr(0, i)
                End If
            Next i
            Return tempmin
        End Function
        ''' <summary>
        ''' Divides by the column count x2 - x1. For x1 = 2 and x2 = 6, columns 2 to 5 are summed
        ''' and divided by 4; an empty range gives NaN.
        ''' </summary>
        Public Shared Function MeanOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim tempsum As Single
            Dim i, n As Integer, np As Integer, npr As Integer
            n = UBound(arr)
            np = UBound(arr, 2)
            npr = x2 - x1
            tempsum = 0
            For i = x1 To x2 - 1
                tempsum += arr(1, i)
            Next i
            Return tempsum / npr
        End Function
        ''' <summary>
        ''' Sample standard deviation over the range with x2 - x1 - 1 as the divisor, so a
        ''' one-column range gives NaN.
        ''' </summary>
        Public Shared Function StDevOf(ByRef arr(,) As Single, ByRef x1 As Integer, ByVal x2 As Integer) As Single
            Dim i, n As Integer, np As Integer
            Dim sum As Single, tempsum As Single

            n = UBound(arr)
            np = UBound(arr, 2)
            sum = 0
            tempsum = 0
            For i = x1 To x2 - 1
                sum += arr(1, i)
            Next i
            sum /= (x2 - x1)
            For i = x1 To x2 - 1
                tempsum += (arr(1, i) - sum) ^ 2
            Next i
            Return Sqrt(tempsum / (x2 - x1 - 1))
        End Function
        ''' <summary>
        ''' The peak search runs only from r1 to r2 - 1, and both half-height crossings must be
        ''' found inside that range, otherwise 0 is returned.
        ''' </summary>
        Public Shared Function FWHMOf(ByRef arr(,) As Single, ByRef r1 As Integer, ByVal r2 As Integer) As Single
            Dim i, n As Integer, np As Integer
            Dim max As Single = Single.MinValue
            Dim mloc As Integer, left As Single, right As Single
            mloc = 0
            left = 0
            right = 0
            n = UBound(arr)
            np = UBound(arr, 2)

            On Error GoTo err_fwhm
            If n <= 2 Then
                For i = r1 To r2 - 1
                    If arr(1, i) > max Then
                        max = arr(1, i)
                        mloc = i
                    End If
                Next i
                ' The backward search stops at r1. If no sample from r1 to the peak is under
                ' half of it, i ends at r1 - 1 and there is no width in the range.
                For i = mloc To r1 Step -1
                    If arr(1, i) < max / 2 Then
                        left = arr(0, i)
                        Exit For
                    End If
                Next i
                If i < r1 Then Return 0
                ' Same linear interpolation as in GetMe.FWHMOf, between column i and its right
                ' neighbor.
                left += (arr(0, i + 1) - left) * (max / 2 - arr(1, i)) / (arr(1, i + 1) - arr(1, i))
                For i = mloc To r2 - 1
                    If arr(1, i) < max / 2 Then
                        right = arr(0, i)
                        Exit For
                    End If
                Next i
                ' i equal to r2 means the forward loop ran to its end without finding a sample
                ' under half.
                If i = r2 Then Return 0
                right = arr(0, i - 1) + (arr(0, i) - arr(0, i - 1)) *
                        (max / 2 - arr(1, i - 1)) / (arr(1, i) - arr(1, i - 1))
                Return right - left
            End If
' Reached by runtime errors and by arrays with more than three rows.
err_fwhm:
            Return 0
        End Function
    End Class
End Module

Namespace Org.Mentalis.Utilities
    ''' <summary>
    ''' Value type for a file type record. Copying it copies the fields, but the ArrayLists inside
    ''' Commands are references, so copies share the same lists.
    ''' </summary>
    Friend Structure FileType
        Public Commands As CommandList
        Public Extension, ProperName As String
        Public FullName, ContentType, IconPath As String
        Public IconIndex As Short
    End Structure
    ''' <summary>
    ''' As structure fields, both ArrayLists are Nothing until assigned, so they must be created
    ''' before items are added.
    ''' </summary>
    Friend Structure CommandList
        Public Captions As ArrayList
        Public Commands As ArrayList
    End Structure
End Namespace
