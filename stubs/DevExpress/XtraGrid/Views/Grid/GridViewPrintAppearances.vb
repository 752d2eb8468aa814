' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridViewPrintAppearances (the view's appearances, kept as set).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Lacks some real print appearances, such as FilterPanel and Lines.
    ''' </summary>
    Public Class GridViewPrintAppearances
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupFooter As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OddRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Preview As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
