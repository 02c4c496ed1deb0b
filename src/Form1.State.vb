' Holds the form's shared state (flags, small Single and Date arrays, strings and one
' display-options form) used across the rest of the partial class. The constructor builds the
' designer controls, and Dispose releases them.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim cursoron As Boolean = False
    Dim addcomment As Boolean = True
    Dim IsNeg As Boolean = False
    Dim IsNegH As Boolean = False
    Dim IsNegF As Boolean = False
    Dim ItsADate As Boolean = False
    ''' <summary>
    ''' Upper bounds in VB are inclusive, so each (1, 1) array starts as 2 by 2, four cells.
    ''' </summary>
    Dim ch1arr(1, 1) As Single
    Dim x2i As Single = 1.0
    Dim current As Short = 2
    Dim vcount As Integer = 0
    Dim mfile(1) As String
    Dim arr(1, 1) As Single
    Dim arrH(1, 1) As Single
    Dim arrF(1, 1) As Single
    Dim arr4(1, 1) As Single
    Dim arr5(1, 1) As Single
    Dim iarr(1, 1) As Single
    Dim iarrF(1, 1) As Single
    Dim iarr4(1, 1) As Single
    Dim iarr5(1, 1) As Single
    Dim arrD(1) As Date
    Dim arrD4(1) As Date
    Dim DeM1 As String = ""
    Dim DeM2 As String = ""
    Dim DeM3 As String = ""
    Dim DeM4 As String = ""
    Dim DeMp As Boolean = False
    Dim DeShowHead As Boolean = True
    ''' <summary>
    ''' Without an As clause this field is typed Object and holds a boxed Boolean.
    ''' </summary>
    Dim SkipLastSettings = False
    Dim UseSubStats As Boolean = False
    Dim interp As Boolean = False
    ''' <summary>
    ''' The field shares its type's name, and one instance is created with each Form1.
    ''' </summary>
    Dim Frm_DisplayOptions As New Frm_DisplayOptions
    Dim logstats As String = ""
    Dim substats As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components are released only on an explicit dispose, and only when the designer
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, base cleanup still runs if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
