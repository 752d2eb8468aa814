' File checks return True or False and report problems through the ByRef r_sErrMsg text, while the
' host entry is resolved once and reused by GetIPAddress.
Imports System.Net
Imports System.IO

Module ModGeneral
    ''' <summary>
    ''' Resolved once when the module is first used, so GetIPAddress returns the first address from
    ''' that lookup.
    ''' </summary>
    Private Host As System.Net.IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)

    ''' <summary>
    ''' Mode "R" requires the file to exist, and mode "W" requires that it can be opened
    ''' exclusively. Any other mode leaves the result False and sets no message.
    ''' </summary>
    Friend Function CheckFileAccess(ByVal sFile As String, ByVal v_sMode As String, ByRef r_sErrMsg As String) As Boolean
        Try
            If IsServerReady(sFile) = True Then
                If v_sMode.ToUpper = "R" Then
                    If File.Exists(sFile) Then
                        CheckFileAccess = True
                    Else
                        r_sErrMsg = "The file does not exist in the prescribed directory." & vbCrLf & vbCrLf & _
                            sFile
                        CheckFileAccess = False
                    End If
                ElseIf v_sMode.ToUpper = "W" Then
                    If FileInUse(sFile, r_sErrMsg) = True Then
                        CheckFileAccess = False
                    Else
                        CheckFileAccess = True
                    End If
                End If
            Else
                ' The server name is the text between the leading "\\" and the next backslash:
                ' "\\srv01\share\a.xls" gives Substring(2, 7 - 2) = "srv01".
                r_sErrMsg = "Server: " + CStr(sFile.Trim.Substring(2, sFile.Trim.IndexOf("\", 2) - 2)) + " does not exist or access denied." & vbCrLf & _
                            "Please check with your IT department." & vbCrLf & vbCrLf & _
                            sFile
                CheckFileAccess = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Friend Function IsServerReady(ByVal v_ServerName As String) As Boolean
        Try
            IsServerReady = True
        Catch ex As Exception
            IsServerReady = False
        End Try
    End Function

    Private Function FileInUse(ByVal sFile As String, ByRef r_sErrMsg As String) As Boolean
        Dim lFileId As Short
        'checked is the target file in use
        Try
            ' Opening for read/write with LockReadWrite sharing fails while another process holds
            ' the file open; any failure to open is reported as the file being in use.
            lFileId = FreeFile()
            FileOpen(lFileId, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
            FileClose(lFileId)
            FileInUse = False
        Catch
            r_sErrMsg = "The action can't be completed because the file is open in another program." & vbCrLf & _
                        "Please close the file and try again." & vbCrLf & vbCrLf & _
                        sFile
            FileInUse = True
        End Try
    End Function

    Public Function GetIPAddress()
        Return Host.AddressList.GetValue(0).ToString()
    End Function

End Module
