' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridFormatRule (a format rule of a column; its rule's colour is applied to the cells it meets).
Namespace DevExpress.XtraGrid
    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ColumnApplyTo As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ApplyToRow As Boolean
        Public Property Enabled As Boolean = True
        Public Property StopIfTrue As Boolean
        Public Property Tag As Object
        Public Property Description As String
        Public Property Rule As Object

        ''' The rule's appearance when the row meets it, else Nothing.
        Friend Function GetAppearanceIfMet(view As DevExpress.XtraGrid.Views.Base.ColumnView, rowHandle As Integer) As DevExpress.Utils.AppearanceObject
            Dim byValue As DevExpress.XtraEditors.FormatConditionRuleValue = TryCast(Rule, DevExpress.XtraEditors.FormatConditionRuleValue)
            If byValue IsNot Nothing Then
                Dim met As Boolean
                If byValue.Condition = DevExpress.XtraEditors.FormatCondition.Expression Then
                    met = FormatRuleEvaluator.Expression(view, rowHandle, byValue.Expression)
                ElseIf Column IsNot Nothing Then
                    met = FormatRuleEvaluator.Compare(byValue.Condition.ToString(), view.GetRowCellValue(rowHandle, Column), byValue.Value1, byValue.Value2)
                End If
                Return If(met, byValue.Appearance, Nothing)
            End If
            Dim byExpression As DevExpress.XtraEditors.FormatConditionRuleExpression = TryCast(Rule, DevExpress.XtraEditors.FormatConditionRuleExpression)
            If byExpression IsNot Nothing AndAlso FormatRuleEvaluator.Expression(view, rowHandle, byExpression.Expression) Then Return byExpression.Appearance
            ' Only value and expression rules are evaluated here; any other kind of rule gives no
            ' appearance in this stub, though DevExpress also has other kinds of format rule.
            Return Nothing
        End Function
    End Class
End Namespace
