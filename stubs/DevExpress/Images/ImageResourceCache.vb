' Stand-in for the DevExpress WinForms suite: DevExpress.Images.ImageResourceCache (gallery art: blank placeholders).
Imports System.Drawing

Namespace DevExpress.Images
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache()

        Public Function GetImage(path As String) As Image
            Return New Bitmap(16, 16)
        End Function
    End Class
End Namespace
