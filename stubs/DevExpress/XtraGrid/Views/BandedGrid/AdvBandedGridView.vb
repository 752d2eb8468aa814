' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView (a banded view; shown like BandedGridView).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Sub New()
        End Sub

        Public Sub New(grid As DevExpress.XtraGrid.GridControl)
            MyBase.New(grid)
        End Sub
    End Class
End Namespace
