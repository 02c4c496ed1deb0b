''' <summary>
''' Path helpers. Both / and \ count as folder separators.
''' </summary>
Module FileNames
    Private ReadOnly Separators() As Char = {"/"c, "\"c}

    Public Class GiveMe
        ''' <summary>
        ''' The folder part of a path, without the last separator; "" when there is none.
        ''' </summary>
        Public Shared Function PathName(ByVal path As String) As String
            Dim cut As Integer = path.LastIndexOfAny(Separators)
            If cut < 0 Then Return ""
            Return path.Substring(0, cut)
        End Function
        ''' <summary>
        ''' The extension without its dot, as typed; "" when the name has none.
        ''' </summary>
        Public Shared Function FileExten(ByVal name As String) As String
            Dim file As String = TakeOff.PathName(name)
            Dim dot As Integer = file.LastIndexOf("."c)
            If dot < 0 Then Return ""
            Return file.Substring(dot + 1)
        End Function
        Public Shared Function IsAny(ByVal text As String, ByVal part As String) As Boolean
            Return text.Contains(part)
        End Function
        ''' <summary>
        ''' Whether path matches the wildcard pattern (* and ?), separators counted alike.
        ''' </summary>
        Public Shared Function Islike(ByVal pattern As String, ByVal path As String) As Boolean
            Return path.Replace("\", "/") Like pattern.Replace("\", "/")
        End Function
    End Class

    Public Class TakeOff
        ''' <summary>
        ''' The name without its folder.
        ''' </summary>
        Public Shared Function PathName(ByVal path As String) As String
            Return path.Substring(path.LastIndexOfAny(Separators) + 1)
        End Function
        ''' <summary>
        ''' The name without its extension.
        ''' </summary>
        Public Shared Function FileExten(ByVal name As String) As String
            Dim dot As Integer = name.LastIndexOf("."c)
            If dot <= name.LastIndexOfAny(Separators) Then Return name
            Return name.Substring(0, dot)
        End Function
    End Class
End Module
