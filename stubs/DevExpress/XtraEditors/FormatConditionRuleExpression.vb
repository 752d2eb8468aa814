' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FormatConditionRuleExpression (a grid format rule given as an expression; the grid reads it).
Namespace DevExpress.XtraEditors
    Public Class FormatConditionRuleExpression
        Public Property Expression As String = ""
        Public Property PredefinedName As String = ""
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
