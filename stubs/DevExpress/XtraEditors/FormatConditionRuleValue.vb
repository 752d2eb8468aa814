' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FormatConditionRuleValue (a grid format rule comparing a cell with Value1 and Value2; the grid reads it).
Namespace DevExpress.XtraEditors
    Public Class FormatConditionRuleValue
        Public Property Condition As FormatCondition
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property Expression As String = ""
        Public Property PredefinedName As String = ""
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
