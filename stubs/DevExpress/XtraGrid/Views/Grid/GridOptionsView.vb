' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsView (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsView
        ''' <summary>
        ''' Only stored here; in DevExpress, True merges adjacent equal cells in a column and raises
        ''' CellMerge so code can decide.
        ''' </summary>
        Public Property AllowCellMerge As Boolean
        Public Property BestFitMaxRowCount As Integer = -1
        Public Property BestFitMode As DevExpress.XtraGrid.Views.Grid.GridBestFitMode
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property GroupDrawMode As DevExpress.XtraGrid.Views.Grid.GroupDrawMode
        Public Property GroupFooterShowMode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode
        Public Property HeaderFilterButtonShowMode As DevExpress.XtraEditors.Controls.FilterButtonShowMode
        Public Property NewItemRowPosition As DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public Property ShowChildrenInGroupPanel As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowHorizontalLines As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowVerticalLines As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class
End Namespace
