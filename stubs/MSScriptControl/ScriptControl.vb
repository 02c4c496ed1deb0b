' Small replacement for the Windows COM component MSScriptControl.ScriptControl, written for
' PulseView. Eval hands the expression to the Flee expression evaluator, with System.Math's
' functions imported and integer literals read as doubles, as a script would read them. An
' expression that does not parse or evaluate throws.
Imports Flee.PublicTypes

Namespace MSScriptControl

    Public Class ScriptControl
        Public Language As String

        Public Function Eval(ByVal expression As String) As Object
            Dim context As New ExpressionContext()
            context.Imports.AddType(GetType(Math))
            context.Options.IntegersAsDoubles = True
            Return context.CompileDynamic(expression).Evaluate()
        End Function
    End Class

End Namespace
