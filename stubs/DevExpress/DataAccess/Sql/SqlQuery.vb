' Stand-in for the DevExpress WinForms suite: DevExpress.DataAccess.Sql.SqlQuery.
Namespace DevExpress.DataAccess.Sql
    Public Class SqlQuery
        Public Property Name As String
        Public ReadOnly Property Parameters As New List(Of QueryParameter)
    End Class
End Namespace
