Namespace PlotIO
    ''' <summary>
    ''' Reading and writing of delimited data files. A Namespace rather than a Module, so that this
    ''' File does not hide System.IO.File in the rest of PulseView.
    ''' </summary>
    Public Class File

        ''' <summary>
        ''' Skips linesToSkip lines, splits each further line at delm and returns starr(column, row).
        ''' Each bound is one past the last index used, as the callers loop 0 To UBound - 1. Cells
        ''' that a short line lacks stay Nothing. failed is True when the file can't be read or holds
        ''' no data line; nothing is then read. mode is 0 for every caller.
        ''' </summary>
        Public Shared Function LoadArray(ByVal filename As String, ByVal delm As String, Optional ByVal mode As Integer = 0, _
                                         Optional ByVal linesToSkip As Integer = 0, Optional ByRef failed As Boolean = False) As String(,)
            Dim rows As New List(Of String())
            Dim ncols As Integer = 0
            failed = True
            Try
                Dim lines() As String = System.IO.File.ReadAllLines(filename)
                For r As Integer = linesToSkip To lines.Length - 1
                    If lines(r).Length = 0 Then Continue For
                    Dim cells() As String = lines(r).Split(New String() {delm}, StringSplitOptions.None)
                    rows.Add(cells)
                    If cells.Length > ncols Then ncols = cells.Length
                Next
            Catch ex As Exception
            End Try
            If rows.Count = 0 Then Return New String(0, 0) {}
            Dim starr(ncols, rows.Count) As String
            For r As Integer = 0 To rows.Count - 1
                For c As Integer = 0 To rows(r).Length - 1
                    starr(c, r) = rows(r)(c)
                Next
            Next
            failed = False
            Return starr
        End Function

        ''' <summary>
        ''' Writes the header, when there is one, then one line "x delm y" per point. An empty file
        ''' name asks with a save dialog, whose Cancel saves nothing. mode is 0 for every caller.
        ''' </summary>
        Public Shared Sub SaveWFM(ByRef arr(,) As Single, Optional ByVal filename As String = "", Optional ByVal delm As String = ",", _
                                  Optional ByVal mode As Integer = 0, Optional ByVal header As String = "")
            If filename = "" Then
                Dim sf As New SaveFileDialog
                sf.Title = "Save the Waveform"
                sf.Filter = "Comma Separated File (.csv)|*.csv|Text File (.txt)|*.txt|All Files (*.*)|*.*"
                If sf.ShowDialog() = DialogResult.Cancel Then Exit Sub
                filename = sf.FileName
            End If
            delm = Delimiter(delm)
            Using sw As New System.IO.StreamWriter(filename)
                If header <> "" Then sw.WriteLine(header)
                For i As Integer = 0 To UBound(arr, 2) - 1
                    sw.WriteLine(arr(0, i).ToString & delm & arr(1, i).ToString)
                Next
            End Using
        End Sub

        ''' <summary>
        ''' The delimiter that the words "tab", "space" and "spc" name, or delm itself.
        ''' </summary>
        Friend Shared Function Delimiter(ByVal delm As String) As String
            If delm.ToLower = "tab" Then Return ControlChars.Tab
            If delm.ToLower = "space" Or delm.ToLower = "spc" Then Return " "
            Return delm
        End Function

        ''' <summary>
        ''' The file's first lines lines, joined by new lines; "" when there is no such file.
        ''' </summary>
        Public Shared Function GetHeader(ByVal filename As String, ByVal lines As Integer) As String
            If Not System.IO.File.Exists(filename) Then Return ""
            Dim all() As String = System.IO.File.ReadAllLines(filename)
            Return String.Join(vbNewLine, all, 0, Math.Min(lines, all.Length))
        End Function

        ''' <summary>
        ''' Returns the header (the skipped lines), sets firstLine to the first data line and xName
        ''' and yName to its cells at xColumn and yColumn; xColumn -1 is the index, "INDEX". A
        ''' missing file gives an empty header and first line, as in GetHeader.
        ''' </summary>
        Public Shared Function GetAll(ByVal filename As String, ByVal linesToSkip As Integer, ByRef firstLine As String, _
                                      ByVal delm As String, ByRef xName As String, ByRef yName As String, _
                                      ByVal xColumn As Integer, ByVal yColumn As Integer) As String
            Dim all() As String = New String() {}
            If System.IO.File.Exists(filename) Then all = System.IO.File.ReadAllLines(filename)
            delm = Delimiter(delm)
            firstLine = ""
            If linesToSkip < all.Length Then firstLine = all(linesToSkip)
            Dim cells() As String = firstLine.Split(New String() {delm}, StringSplitOptions.None)
            xName = ""
            If xColumn = -1 Then xName = "INDEX"
            If xColumn >= 0 And xColumn < cells.Length Then xName = cells(xColumn)
            yName = ""
            If yColumn >= 0 And yColumn < cells.Length Then yName = cells(yColumn)
            Return GetHeader(filename, linesToSkip)
        End Function
    End Class
End Namespace
