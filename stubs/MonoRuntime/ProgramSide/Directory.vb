' Stand-in side of System.IO.Directory under Mono, compiled into the program's root namespace (linked
' from ObreRo.vbproj), where the program's own Directory calls find it before the imported one. The
' program builds folder paths Windows-style; "C:\xllAddin" has no root on this system, so it names a
' folder under the working folder. Under MONO_IOMAP=all, Mono reads a backslash as a separator where a
' path is made full (Path.GetFullPath, as every file call does: C:\xllAddin\xllAddin.zip is looked for
' in C:/xllAddin), but Directory.Exists and CreateDirectory hand a relative path to the system as it
' is, which makes and finds one folder named "C:\xllAddin": the program's next file call in it failed
' with "Could not find a part of the path". This class hands the program's Directory calls on to
' System.IO.Directory with this system's separator (unchanged on Windows), so a folder is made, found
' and listed where the file calls look for it.
Friend NotInheritable Class Directory

    Public Shared Function Exists(ByVal path As String) As Boolean
        Return System.IO.Directory.Exists(LocalPath(path))
    End Function

    Public Shared Function CreateDirectory(ByVal path As String) As System.IO.DirectoryInfo
        Return System.IO.Directory.CreateDirectory(LocalPath(path))
    End Function

    Public Shared Function GetFiles(ByVal path As String, ByVal searchPattern As String, ByVal searchOption As System.IO.SearchOption) As String()
        Return System.IO.Directory.GetFiles(LocalPath(path), searchPattern, searchOption)
    End Function

    ''' <summary>The path with a Windows path's backslashes turned into this system's separator.</summary>
    Friend Shared Function LocalPath(ByVal path As String) As String
        Return If(path Is Nothing, Nothing, path.Replace("\"c, System.IO.Path.DirectorySeparatorChar))
    End Function

End Class
