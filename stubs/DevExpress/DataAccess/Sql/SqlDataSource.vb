' Stand-in for the DevExpress WinForms suite: DevExpress.DataAccess.Sql.SqlDataSource.
Namespace DevExpress.DataAccess.Sql
    Public Class SqlDataSource
        Inherits System.ComponentModel.Component

        Public Property Name As String
        Public ReadOnly Property Queries As New List(Of SqlQuery)

        Public Sub Fill()
        End Sub
    End Class
End Namespace
