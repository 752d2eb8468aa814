' Stand-in for the DevExpress WinForms suite: DevExpress.DataAccess.Sql.QueryParameter.
Namespace DevExpress.DataAccess.Sql
    Public Class QueryParameter
        Public Property Name As String
        Public Property Type As Type
        Public Property Value As Object
    End Class
End Namespace
