' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FormatInfo (display format of a value).
Namespace DevExpress.Utils
    ''' <summary>
    ''' Custom here only applies FormatString; DevExpress also uses a Format provider.
    ''' </summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(FormatString) Then
                Dim f As String = If(FormatString.Contains("{"), FormatString, "{0:" & FormatString & "}")
                Try
                    Return String.Format(f, value)
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function
    End Class
End Namespace
