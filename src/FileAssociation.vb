Imports Microsoft.Win32

Namespace Org.Mentalis.Utilities
    ''' <summary>
    ''' Registers a file type under HKEY_CLASSES_ROOT: the ".ext" key names the file type and its
    ''' content type; the file type's key holds FullName, DefaultIcon and shell\caption\command.
    ''' A failure throws.
    ''' </summary>
    Friend Class FileAssociation
        ''' <summary>
        ''' Every property below reads and writes fields of this one value, and Create reads them
        ''' all when it writes the keys.
        ''' </summary>
        Private type As FileType

        Public Sub New()
            ' Both lists are made here so that AddCommand can add to them and Create can count
            ' them before any command exists.
            type.Commands.Captions = New ArrayList
            type.Commands.Commands = New ArrayList
        End Sub

        Public Property Extension As String
            Get
                Return type.Extension
            End Get
            Set(ByVal value As String)
                type.Extension = value
            End Set
        End Property

        Public Property ContentType As String
            Get
                Return type.ContentType
            End Get
            Set(ByVal value As String)
                type.ContentType = value
            End Set
        End Property

        Public Property FullName As String
            Get
                Return type.FullName
            End Get
            Set(ByVal value As String)
                type.FullName = value
            End Set
        End Property

        Public Property ProperName As String
            Get
                Return type.ProperName
            End Get
            Set(ByVal value As String)
                type.ProperName = value
            End Set
        End Property

        Public Property IconPath As String
            Get
                Return type.IconPath
            End Get
            Set(ByVal value As String)
                type.IconPath = value
            End Set
        End Property

        ''' <summary>
        ''' Captions and commands are kept as parallel lists, so index i in one belongs with index i
        ''' in the other; a repeated caption reopens the same key, and its last command wins.
        ''' </summary>
        Public Sub AddCommand(ByVal caption As String, ByVal command As String)
            type.Commands.Captions.Add(caption)
            type.Commands.Commands.Add(command)
        End Sub

        Public Sub Create()
            ' Extension is expected without its dot, so "txt" opens ".txt".
            Using ext As RegistryKey = Registry.ClassesRoot.CreateSubKey("." & type.Extension)
                ' The default value here must equal the key name used below, because it is what
                ' links the extension to the file type key.
                ext.SetValue("", type.ProperName)
                ext.SetValue("Content Type", type.ContentType)
            End Using
            Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(type.ProperName)
                key.SetValue("", type.FullName)
                ' IconPath "app.exe" with IconIndex 0 gives "app.exe,0".
                key.CreateSubKey("DefaultIcon").SetValue("", type.IconPath & "," & type.IconIndex)
                For i As Integer = 0 To type.Commands.Captions.Count - 1
                    ' Caption "Open" gives the key shell\Open\command, whose default value is the
                    ' matching command.
                    key.CreateSubKey("shell\" & type.Commands.Captions(i) & "\command").SetValue("", type.Commands.Commands(i))
                Next
            End Using
        End Sub
    End Class
End Namespace
