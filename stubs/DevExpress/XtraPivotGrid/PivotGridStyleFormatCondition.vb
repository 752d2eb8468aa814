' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridStyleFormatCondition
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property Condition As Object
        Public Property Field As PivotGridField
        Public Property FieldName As String
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property ApplyToCell As Boolean = True
    End Class
End Namespace
