' skeleton
Namespace Microsoft.DirectX.DirectSound
    Public Structure WaveFormat
    End Structure
    Public Class BufferDescription
    End Class
    Public Class SecondaryBuffer
    End Class
    Public Class Device
    End Class
End Namespace
