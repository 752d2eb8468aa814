' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior (view settings, kept as set).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Only stored here; in DevExpress, Editable set to False or ReadOnly set to True blocks cell
    ''' editing in the view.
    ''' </summary>
    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowFixedGroups As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AutoExpandAllGroups As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property Editable As Boolean = True
        Public Property EditorShowMode As DevExpress.Utils.EditorShowMode
        Public Property ImmediateUpdateRowPosition As Boolean
        Public Property KeepFocusedRowOnUpdate As Boolean
        Public Property [ReadOnly] As Boolean
    End Class
End Namespace
