' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsSelection (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsSelection
        Public Property CheckBoxSelectorColumnWidth As Integer = 0
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property InvertSelection As Boolean
        ''' <summary>
        ''' Only stored here; in DevExpress, True lets users select several rows or cells, as
        ''' MultiSelectMode sets.
        ''' </summary>
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode
        Public Property ShowCheckBoxSelectorInColumnHeader As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInGroupRow As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property UseIndicatorForSelection As Boolean = True
    End Class
End Namespace
