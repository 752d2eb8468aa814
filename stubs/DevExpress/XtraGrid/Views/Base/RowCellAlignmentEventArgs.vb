' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowCellAlignmentEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, horzAlignment As DevExpress.Utils.HorzAlignment)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.HorzAlignment = horzAlignment
        End Sub

        Public Property RowHandle As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property HorzAlignment As DevExpress.Utils.HorzAlignment
    End Class
End Namespace
