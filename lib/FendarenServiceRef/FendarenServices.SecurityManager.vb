Partial Public Module FendarenServices

    ''' <summary>
    ''' The signed-in user and the sign-in string sent to SecurityService.Authentication (reached as
    ''' SecurityManager, FendarenServices.SecurityManager or FendarenServiceRef.SecurityManager).
    ''' </summary>
    Public Class SecurityManager

        Public Shared CurrentUser As RS_Setting.dsClSecurity._UserRow

        ''' <summary>User name and password joined by a tab, Base64 encoded; the server splits them again.</summary>
        Public Shared Function BuildAuthenticationString(ByVal userName As String, ByVal password As String) As String
            Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(userName & vbTab & password))
        End Function

    End Class

End Module
