' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationRuleBase (a rule that an editor's value must keep).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public MustInherit Class ValidationRuleBase
        Public Property ErrorText As String = "Invalid value"
        Public Property ErrorType As ErrorType = ErrorType.Critical
        Public Property CaseSensitive As Boolean

        ' True when value (the control's value) keeps the rule.
        Public MustOverride Function Validate(control As Control, value As Object) As Boolean

        ' The value a rule looks at: an editor's EditValue, else the control's Text.
        Public Shared Function GetValue(control As Control) As Object
            Dim be As BaseEdit = TryCast(control, BaseEdit)
            If be IsNot Nothing Then Return be.EditValue
            If control Is Nothing Then Return Nothing
            Return control.Text
        End Function

        Protected Shared Function IsBlank(value As Object) As Boolean
            Return value Is Nothing OrElse IsDBNull(value) OrElse value.ToString().Trim() = ""
        End Function

        ' Compares two values as numbers, dates or text; Nothing when either is blank.
        Protected Function CompareValues(a As Object, b As Object) As Integer?
            If IsBlank(a) OrElse b Is Nothing OrElse IsDBNull(b) Then Return Nothing
            Dim da, db As Decimal
            If Decimal.TryParse(a.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, da) AndAlso
               Decimal.TryParse(b.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, db) Then
                Return da.CompareTo(db)
            End If
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                Dim ta, tb As Date
                If Date.TryParse(a.ToString(), ta) AndAlso Date.TryParse(b.ToString(), tb) Then Return ta.CompareTo(tb)
            End If
            Return String.Compare(a.ToString(), b.ToString(), If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase))
        End Function

        Protected Function ValuesEqual(a As Object, b As Object) As Boolean
            If IsBlank(a) AndAlso IsBlank(b) Then Return True
            Dim c As Integer? = CompareValues(a, b)
            Return c.HasValue AndAlso c.Value = 0
        End Function
    End Class
End Namespace
