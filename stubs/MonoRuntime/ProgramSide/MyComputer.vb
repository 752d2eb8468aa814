' Stand-in side of the VB runtime's My.Computer under Mono, compiled into the program (linked from
' ObreRo.vbproj): the program builds its folder paths Windows-style ("...\Files\"). Mono's
' FileSystemProxy.GetFiles takes such a path, but its DirectoryExists and MoveFile read the backslash
' as part of a name; My.Computer.FileSystem here hands the program's calls on with this system's
' separator (see ComputerFileSystem).
Namespace My
    Partial Friend Class MyComputer

        ''' <summary>The file system as the program calls it, on the runtime's own.</summary>
        Public Shadows ReadOnly Property FileSystem As ComputerFileSystem
            Get
                Return New ComputerFileSystem(MyBase.FileSystem)
            End Get
        End Property

    End Class
End Namespace
