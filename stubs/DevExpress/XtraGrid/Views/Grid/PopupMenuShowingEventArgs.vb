' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Has no MenuType, which the real event data carries.
    ''' </summary>
    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(menu As DevExpress.XtraGrid.Menu.GridViewMenu, hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo, point As System.Drawing.Point)
            Me.Menu = menu
            Me.HitInfo = hitInfo
            Me.Point = point
        End Sub

        Public Property Menu As DevExpress.XtraGrid.Menu.GridViewMenu
        Public Property HitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        Public Property Point As System.Drawing.Point
        Public Property Allow As Boolean = True
    End Class
End Namespace
