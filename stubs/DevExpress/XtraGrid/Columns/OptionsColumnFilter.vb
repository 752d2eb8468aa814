' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.OptionsColumnFilter (column filter settings).
Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilterModeChanging As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ImmediateUpdateAutoFilter As Boolean
    End Class
End Namespace
