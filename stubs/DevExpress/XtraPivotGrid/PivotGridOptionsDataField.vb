' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridOptionsDataField.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridOptionsDataField
        Public Property RowHeaderWidth As Integer
        Public Property Area As PivotDataArea
    End Class
End Namespace
