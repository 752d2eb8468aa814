' Stand-in side of the VB runtime's My.Computer.FileSystem under Mono, compiled into the program (linked
' from ObreRo.vbproj): the members the program calls, handed on to the runtime's FileSystemProxy with a
' Windows path's backslashes turned into this system's separator as Directory does (unchanged on Windows).
Imports System.Collections.ObjectModel
Imports System.IO
Imports Microsoft.VisualBasic.MyServices

Namespace My
    Friend NotInheritable Class ComputerFileSystem

        Private ReadOnly m_Proxy As FileSystemProxy

        Friend Sub New(ByVal proxy As FileSystemProxy)
            m_Proxy = proxy
        End Sub

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return m_Proxy.DirectoryExists(Global.ObreRo.Directory.LocalPath(directory))
        End Function

        Public Function GetFiles(ByVal directory As String) As ReadOnlyCollection(Of String)
            Return m_Proxy.GetFiles(Global.ObreRo.Directory.LocalPath(directory))
        End Function

        Public Sub MoveFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            m_Proxy.MoveFile(Global.ObreRo.Directory.LocalPath(sourceFileName), Global.ObreRo.Directory.LocalPath(destinationFileName), overwrite)
        End Sub

    End Class
End Namespace
