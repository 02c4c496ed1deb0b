' skeleton
Namespace MSScriptControl
    Public Class ScriptControl
    End Class
End Namespace
