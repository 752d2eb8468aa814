' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule (a rule comparing the value with another control's value).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class CompareAgainstControlValidationRule
        Inherits ValidationRuleBase

        Public Property Control As Control
        Public Property CompareControlOperator As CompareControlOperator

        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            If Me.Control Is Nothing Then Return True
            Dim other As Object = GetValue(Me.Control)
            Dim c As Integer? = CompareValues(value, other)
            Select Case CompareControlOperator
                Case CompareControlOperator.Equals : Return ValuesEqual(value, other)
                Case CompareControlOperator.NotEquals, CompareControlOperator.NotEqual : Return Not ValuesEqual(value, other)
                Case CompareControlOperator.Less : Return c.HasValue AndAlso c.Value < 0
                Case CompareControlOperator.LessOrEqual : Return c.HasValue AndAlso c.Value <= 0
                Case CompareControlOperator.Greater : Return c.HasValue AndAlso c.Value > 0
                Case CompareControlOperator.GreaterOrEqual : Return c.HasValue AndAlso c.Value >= 0
            End Select
            Return True
        End Function
    End Class
End Namespace
