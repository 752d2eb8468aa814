' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.RowClickEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' DevExpress derives this from DXMouseEventArgs, which declares Handled; this stub derives
    ''' from MouseEventArgs and declares Handled itself.
    ''' </summary>
    Public Class RowClickEventArgs
        Inherits System.Windows.Forms.MouseEventArgs

        Public Sub New(e As System.Windows.Forms.MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub

        Public Property RowHandle As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Handled As Boolean
        Public Property HitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
    End Class
End Namespace
