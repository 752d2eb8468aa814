''' <summary>
''' Shared values that any code in the project can read and change.
''' </summary>
Module MdlGlobalVariable
    ''' <summary>
    ''' Both strings stay Nothing until assigned.
    ''' </summary>
    Public g_CurrentCompanyID As String
    Public g_ServerName As String
    Public g_bForceLogOut As Boolean = False
    Public g_DuplexTest As Integer = 0
End Module
