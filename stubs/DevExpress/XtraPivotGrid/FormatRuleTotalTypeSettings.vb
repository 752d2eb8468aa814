' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.FormatRuleTotalTypeSettings.
Namespace DevExpress.XtraPivotGrid
    Public Class FormatRuleTotalTypeSettings
        Public Property ApplyToCell As Boolean = True
    End Class
End Namespace
