''' <summary>
''' A static-only gate that ignores policyName. It returns False for Nothing; otherwise it returns
''' whatever AppMessageExceptionHandler.HandleException returns.
''' </summary>
Public NotInheritable Class ExceptionPolicy

    Private Sub New()
    End Sub

    Public Shared Function HandleException(exceptionToHandle As Exception, _
        policyName As String) As Boolean

        If exceptionToHandle Is Nothing Then
            Return (False)
        Else
            ' policyName is only used for legacy compatibility
            Return (AppMessageExceptionHandler.HandleException(exceptionToHandle))

        End If
    End Function

End Class
