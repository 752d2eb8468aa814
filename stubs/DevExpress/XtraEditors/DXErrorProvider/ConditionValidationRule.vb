' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule (a rule comparing the value with Value1 and Value2).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Sub New()
        End Sub

        Public Sub New(ruleName As String, conditionOperator As ConditionOperator)
            Me.ConditionOperator = conditionOperator
        End Sub

        Public Sub New(ruleName As String, conditionOperator As ConditionOperator, value1 As Object)
            Me.New(ruleName, conditionOperator)
            Me.Value1 = value1
        End Sub

        Public Sub New(ruleName As String, conditionOperator As ConditionOperator, value1 As Object, value2 As Object)
            Me.New(ruleName, conditionOperator, value1)
            Me.Value2 = value2
        End Sub

        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property Values As Object()

        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Dim c1 As Integer? = CompareValues(value, Value1)
            Dim s As String = If(IsBlank(value), "", value.ToString())
            Dim t As String = If(Value1 Is Nothing OrElse IsDBNull(Value1), "", Value1.ToString())
            Dim cmp As StringComparison = If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Select Case ConditionOperator
                Case ConditionOperator.None : Return True
                Case ConditionOperator.IsNotBlank : Return Not IsBlank(value)
                Case ConditionOperator.IsBlank : Return IsBlank(value)
                Case ConditionOperator.Equals : Return ValuesEqual(value, Value1)
                Case ConditionOperator.NotEquals : Return Not ValuesEqual(value, Value1)
                Case ConditionOperator.Greater : Return c1.HasValue AndAlso c1.Value > 0
                Case ConditionOperator.GreaterOrEqual, ConditionOperator.GreaterThanOrEqual : Return c1.HasValue AndAlso c1.Value >= 0
                Case ConditionOperator.Less : Return c1.HasValue AndAlso c1.Value < 0
                Case ConditionOperator.LessOrEqual : Return c1.HasValue AndAlso c1.Value <= 0
                Case ConditionOperator.Between, ConditionOperator.NotBetween
                    Dim c2 As Integer? = CompareValues(value, Value2)
                    Dim inside As Boolean = c1.HasValue AndAlso c2.HasValue AndAlso c1.Value >= 0 AndAlso c2.Value <= 0
                    Return If(ConditionOperator = ConditionOperator.Between, inside, Not inside)
                Case ConditionOperator.BeginsWith : Return s.StartsWith(t, cmp)
                Case ConditionOperator.EndsWith : Return s.EndsWith(t, cmp)
                ' Like here only tests whether Value1's text occurs anywhere in the value, and
                ' NotLike below is its negation. Case is ignored unless CaseSensitive is set.
                ' DevExpress instead treats Value1 as a pattern for these two operators.
                Case ConditionOperator.Contains, ConditionOperator.[Like] : Return s.IndexOf(t, cmp) >= 0
                Case ConditionOperator.NotContains, ConditionOperator.NotLike : Return s.IndexOf(t, cmp) < 0
                Case ConditionOperator.AnyOf, ConditionOperator.NotAnyOf
                    Dim found As Boolean = Values IsNot Nothing AndAlso Values.Any(Function(v) ValuesEqual(value, v))
                    Return If(ConditionOperator = ConditionOperator.AnyOf, found, Not found)
            End Select
            Return True
        End Function
    End Class
End Namespace
