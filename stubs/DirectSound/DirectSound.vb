' Plain stand-in for Managed DirectX's Microsoft.DirectX.DirectSound, written for PulseView.
' No sound device is driven: Play writes the samples last written to the buffer as a PCM WAV
' file, in the buffer's WaveFormat, to SecondaryBuffer.OutputPath (PulseView-sound.wav in the
' temp folder), so that Sonify, Play and Loop can be checked. Stop ends nothing else.
Imports System.IO

Namespace Microsoft.DirectX.DirectSound

    Public Enum WaveFormatTag As Short
        Pcm = 1
    End Enum

    Public Enum CooperativeLevel
        Normal = 1
        Priority = 2
    End Enum

    Public Enum LockFlag
        None = 0
    End Enum

    Public Enum BufferPlayFlags
        [Default] = 0
        Looping = 1
    End Enum

    Public Structure WaveFormat
        Public FormatTag As WaveFormatTag
        Public Channels As Short
        Public SamplesPerSecond As Integer
        Public AverageBytesPerSecond As Integer
        Public BlockAlign As Short
        Public BitsPerSample As Short
    End Structure

    Public Class BufferDescription
        Public Format As WaveFormat
        Public BufferBytes As Integer
        Public ControlFrequency As Boolean
        Public ControlPan As Boolean
        Public ControlVolume As Boolean
        Public GlobalFocus As Boolean

        Public Sub New(ByVal format As WaveFormat)
            Me.Format = format
        End Sub
    End Class

    Public Class Device
        Public Sub SetCooperativeLevel(ByVal owner As IntPtr, ByVal level As CooperativeLevel)
        End Sub
    End Class

    Public Class BufferStatus
        Public BufferLost As Boolean
    End Class

    Public Class SecondaryBuffer
        Public Shared ReadOnly OutputPath As String = Path.Combine(Path.GetTempPath(), "PulseView-sound.wav")
        Private ReadOnly desc As BufferDescription
        Private ReadOnly waveFile As String
        Private data() As Byte
        Private position As Integer

        Public Sub New(ByVal description As BufferDescription, ByVal parent As Device)
            desc = description
            ReDim data(description.BufferBytes - 1)
        End Sub

        Public Sub New(ByVal fileName As String, ByVal parent As Device)
            waveFile = fileName
        End Sub

        ''' <summary>
        ''' A new BufferStatus is made on each read, so BufferLost is always False here. In
        ''' DirectSound a buffer can be lost and then needs Restore.
        ''' </summary>
        Public ReadOnly Property Status As BufferStatus
            Get
                Return New BufferStatus()
            End Get
        End Property

        Public Sub [Stop]()
        End Sub

        Public Sub Restore()
        End Sub

        Public Sub SetCurrentPosition(ByVal newPosition As Integer)
            position = newPosition
        End Sub

        Public Sub Write(ByVal bufferStartingLocation As Integer, ByVal samples As Array, ByVal flags As LockFlag)
            Dim size As Integer = Math.Min(Buffer.ByteLength(samples), data.Length - bufferStartingLocation)
            Buffer.BlockCopy(samples, 0, data, bufferStartingLocation, size)
        End Sub

        ''' <summary>
        ''' Priority, flags and the position set by SetCurrentPosition are ignored. Instead of
        ''' sounding, each call rewrites the whole buffer to OutputPath at once, and Looping does
        ''' not repeat anything.
        ''' </summary>
        Public Sub Play(ByVal priority As Integer, ByVal flags As BufferPlayFlags)
            If waveFile IsNot Nothing Then
                File.Copy(waveFile, OutputPath, True)
                Return
            End If
            Dim fmt As WaveFormat = desc.Format
            Using w As New BinaryWriter(File.Create(OutputPath))
                w.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
                w.Write(36 + data.Length)
                w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                w.Write(16)
                w.Write(CShort(fmt.FormatTag))
                w.Write(fmt.Channels)
                w.Write(fmt.SamplesPerSecond)
                w.Write(fmt.AverageBytesPerSecond)
                w.Write(fmt.BlockAlign)
                w.Write(fmt.BitsPerSample)
                w.Write(Text.Encoding.ASCII.GetBytes("data"))
                w.Write(data.Length)
                w.Write(data)
            End Using
        End Sub
    End Class

End Namespace
