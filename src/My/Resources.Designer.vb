Namespace My.Resources

    ''' <summary>
    ''' The project's own images, read from My\Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PulseView.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property W2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rred() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rred"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MainForm2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MainForm2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
