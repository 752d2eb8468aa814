' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsPrint (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ExpandAllDetails As Boolean
        Public Property PrintDetails As Boolean = True
        Public Property PrintFooter As Boolean = True
        Public Property PrintGroupFooter As Boolean = True
        Public Property PrintPreview As Boolean
        Public Property PrintVertLines As Boolean = True
        Public Property UsePrintStyles As Boolean = True
    End Class
End Namespace
