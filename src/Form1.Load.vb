' Runs the main form's startup. A license check gates everything; then the cursor, recent files,
' waves, defaults and annotation table are set up. A file named on the command line is opened if
' present, and last settings are loaded at the end. Shared fields hold state used across the form,
' such as the annotation table and the X stop flag.
Imports System, System.Math, System.IO, System.Runtime.InteropServices
Imports System.Text, System.ComponentModel, System.Drawing
Imports System.Data.SqlClient, System.Windows.Forms
Imports Microsoft.Win32, System.Security
Imports System.Management
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Shared Frm_Log As New PulseView.Frm_Log
    Public Shared Frm_Annotate As New PulseView.Frm_Annotate
    Public Shared AutoLogSave As Boolean = False
    Public Shared LogName As String = ""
    Public Shared MainPath As String = ""
    Public Shared Demo As Boolean = True
    ''' <summary>
    ''' Bounds are 0 to 10 and 0 to 16; InitialAnnote fills rows 0 to 9 of columns 0 to 15, leaving
    ''' row 10 and column 16 as Nothing.
    ''' </summary>
    Public Shared annarr(10, 16) As String
    Public Shared interpmethod As String = "linear"
    Public Shared Xstop As Boolean = False
    Private Sub Form1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Only uppercase X matches, and nothing here clears the flag.
        If e.KeyChar.ToString = "X" Then Xstop = True
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GetLicense() = False Then
            SkipLastSettings = True
            System.Windows.Forms.Application.Exit()
            ' Application.Exit returns to this handler, so Exit Sub is what skips the remaining
            ' setup.
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        SetUpCursor()
        GetRecentFileList()
        LoadInitWaves()
        current = 2
        LoadDefaultSettings()
        GetDefaults()
        MainPath = AppPath()
        InitialAnnote()
        ' MainPath must be assigned first, since the help file path is built from it.
        HelpProvider1.HelpNamespace = MainPath & "\PulseView.chm"
        Dim sCommandLine As String = GetCommandLine()
        Me.Text = "PulseView"
        ' A command line of zero or one character counts as none, so LoadInitWaves then runs a
        ' second time.
        If sCommandLine.Length > 1 Then
            OpenFile(sCommandLine, False)
            Me.Text = "PV: " & FileNames.TakeOff.PathName(sCommandLine)
        Else
            LoadInitWaves()
        End If
        LoadLastGraph()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub InitialAnnote()
        For ix As Integer = 0 To 15
            '0: # 1:Time, 2:Text 3: Y 4: X 5:Code 6:Size
            annarr(0, ix) = ix.ToString
            annarr(1, ix) = " "
            annarr(2, ix) = " "
            annarr(3, ix) = "10"
            annarr(4, ix) = "10"
            annarr(5, ix) = " "
            annarr(6, ix) = "10"
            '7:Active 8:Freeze 9:Static Name  10:Not Used
            annarr(7, ix) = "False"
            annarr(8, ix) = "False"
            annarr(9, ix) = "Main"
        Next
    End Sub
    Private Function AppPath() As String
        Return Application.StartupPath
    End Function
    Private Sub LoadLastGraph()
        LoadSettings(DeLastSetMain)
    End Sub
End Class
