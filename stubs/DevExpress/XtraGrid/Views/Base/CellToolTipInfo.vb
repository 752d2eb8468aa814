' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.CellToolTipInfo (the cell a tooltip belongs to).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class CellToolTipInfo
        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, text As String)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Text = text
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property Text As String
    End Class
End Namespace
