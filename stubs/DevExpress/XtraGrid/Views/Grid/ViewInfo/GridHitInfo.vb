' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo (row and column under a point).
Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property HitPoint As System.Drawing.Point
        ''' <summary>
        ''' Friend here, whereas the real HitTest property and GridHitTest enum are public.
        ''' </summary>
        Friend Property HitTest As GridHitTest = GridHitTest.None
        Public Property View As DevExpress.XtraGrid.Views.Base.BaseView

        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property
    End Class
End Namespace
