' Stand-in for the DevExpress grid suite: the grid's embedded record navigator (settings kept, not shown).
Namespace DevExpress.XtraGrid
    Public Class GridEmbeddedNavigator
        Public Property Margin As System.Windows.Forms.Padding
    End Class
End Namespace
