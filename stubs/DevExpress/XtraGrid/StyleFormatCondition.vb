' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.StyleFormatCondition (a colour applied to cells whose value meets a condition).
Namespace DevExpress.XtraGrid
    Public Class StyleFormatCondition
        Public Sub New()
        End Sub

        Public Sub New(condition As FormatConditionEnum, column As DevExpress.XtraGrid.Columns.GridColumn, tag As Object, value1 As Object)
            Me.Condition = condition
            Me.Column = column
            Me.Tag = tag
            Me.Value1 = value1
        End Sub

        Public Sub New(condition As FormatConditionEnum, column As DevExpress.XtraGrid.Columns.GridColumn, tag As Object, value1 As Object, value2 As Object, applyToRow As Boolean)
            Me.New(condition, column, tag, value1)
            Me.Value2 = value2
            Me.ApplyToRow = applyToRow
        End Sub

        Public Property Condition As FormatConditionEnum = FormatConditionEnum.None
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property Expression As String = ""
        Public Property ApplyToRow As Boolean
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()

        Friend Function IsMet(view As DevExpress.XtraGrid.Views.Base.ColumnView, rowHandle As Integer) As Boolean
            If Condition = FormatConditionEnum.Expression Then Return FormatRuleEvaluator.Expression(view, rowHandle, Expression)
            If Column Is Nothing Then Return False
            Return FormatRuleEvaluator.Compare(Condition.ToString(), view.GetRowCellValue(rowHandle, Column), Value1, Value2)
        End Function
    End Class
End Namespace
