' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, repositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.RepositoryItem = repositoryItem
        End Sub

        Public Property RowHandle As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem
        ''' <summary>
        ''' No constructor sets CellValue, so it stays Nothing; DevExpress gives the cell's value
        ''' here.
        ''' </summary>
        Public Property CellValue As Object
    End Class
End Namespace
