Imports Microsoft.DirectX.DirectSound
Imports System.Windows
Imports System.Windows.Forms
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Details"

#End Region

End Class
