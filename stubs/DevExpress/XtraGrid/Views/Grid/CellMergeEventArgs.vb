' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.CellMergeEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class CellMergeEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle1 As Integer, rowHandle2 As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, cellValue1 As Object, cellValue2 As Object)
            Me.RowHandle1 = rowHandle1
            Me.RowHandle2 = rowHandle2
            Me.Column = column
            Me.CellValue1 = cellValue1
            Me.CellValue2 = cellValue2
        End Sub

        Public Property RowHandle1 As Integer
        Public Property RowHandle2 As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property CellValue1 As Object
        Public Property CellValue2 As Object
        Public Property Merge As Boolean
        Public Property Handled As Boolean
    End Class
End Namespace
