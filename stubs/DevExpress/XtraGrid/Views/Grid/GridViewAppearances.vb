' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridViewAppearances (the view's appearances, kept as set).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Lacks some appearances the real GridViewAppearances offers, such as Empty, Preview and
    ''' FilterPanel.
    ''' </summary>
    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FixedLine As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupButton As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupFooter As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OddRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property SelectedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property TopNewRow As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
