Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' Code-signing checks of the program's own files, for Sub Main's DLL signature verification.
''' </summary>
Public Class DLLSecurity

    ''' <summary>
    ''' The folder the program runs from, which is the install folder when ClickOnce deployed it.
    ''' </summary>
    Public Shared Function GetMyClickOnceAppFolder() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' True when the file carries an Authenticode signature.
    ''' </summary>
    Public Shared Function IsDllSigned(ByVal v_sPath As String) As Boolean
        Try
            Return X509Certificate.CreateFromSignedFile(v_sPath) IsNot Nothing
        Catch ex As CryptographicException
            Return False
        End Try
    End Function
End Class
