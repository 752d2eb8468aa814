' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsPrint.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsPrint
        Public Property MergeColumnFieldValues As Boolean
        Public Property MergeRowFieldValues As Boolean
        Public ReadOnly Property PageSettings As New PivotGridPageSettings()
        Public Property PrintColumnAreaOnEveryPage As Boolean
        Public Property PrintColumnHeaders As DevExpress.Utils.DefaultBoolean
        Public Property PrintDataHeaders As DevExpress.Utils.DefaultBoolean
        Public Property PrintFilterHeaders As DevExpress.Utils.DefaultBoolean
        Public Property PrintHorzLines As DevExpress.Utils.DefaultBoolean
        Public Property PrintRowHeaders As DevExpress.Utils.DefaultBoolean
        Public Property PrintVertLines As DevExpress.Utils.DefaultBoolean
        Public Property PrintUnusedFilterFields As Boolean
        Public Property UsePrintAppearance As Boolean
        Public Property VerticalContentSplitting As DevExpress.XtraPrinting.VerticalContentSplitting
    End Class
End Namespace
