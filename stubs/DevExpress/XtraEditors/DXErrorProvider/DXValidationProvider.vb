' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider (checks each control against its rule and marks those that break it).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_rules As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly m_invalid As New List(Of Control)
        Private ReadOnly m_errors As New ErrorProvider() With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ValidationMode As ValidationMode
        Public Property ValidateHiddenControls As Boolean = True
        Public Property Owner As ContainerControl

        Public Event ValidationFailed As ValidationFailedEventHandler
        Public Event ValidationSucceeded As ValidationSucceededEventHandler

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            If control Is Nothing Then Return
            If Not m_rules.ContainsKey(control) Then
                AddHandler control.Validated, AddressOf Control_Validated
                Dim be As BaseEdit = TryCast(control, BaseEdit)
                If be IsNot Nothing Then AddHandler be.EditValueChanged, AddressOf Control_ValueChanged
            End If
            If rule Is Nothing Then
                m_rules.Remove(control)
                RemoveControlError(control)
            Else
                m_rules(control) = rule
            End If
        End Sub

        Public Function GetValidationRule(control As Control) As ValidationRuleBase
            Dim r As ValidationRuleBase = Nothing
            m_rules.TryGetValue(control, r)
            Return r
        End Function

        ' Checks every control with a rule; False when one breaks its rule.
        Public Function Validate() As Boolean
            Dim ok As Boolean = True
            For Each c As Control In m_rules.Keys.ToList()
                If Not ValidateHiddenControls AndAlso Not c.Visible Then Continue For
                If Not Validate(c) Then ok = False
            Next
            Return ok
        End Function

        Public Function Validate(control As Control) As Boolean
            Dim rule As ValidationRuleBase = GetValidationRule(control)
            If rule Is Nothing Then Return True
            Dim value As Object = ValidationRuleBase.GetValue(control)
            If rule.Validate(control, value) Then
                RemoveControlError(control)
                RaiseEvent ValidationSucceeded(Me, New ValidationSucceededEventArgs(control, value))
                Return True
            End If
            If Not m_invalid.Contains(control) Then m_invalid.Add(control)
            ' The rule's ErrorType is never used for the mark, so every invalid control gets the
            ' standard WinForms error icon, unlike DevExpress, which chooses the icon by the
            ' rule's ErrorType.
            m_errors.SetError(control, rule.ErrorText)
            RaiseEvent ValidationFailed(Me, New ValidationFailedEventArgs(control, rule.ErrorText, rule.ErrorType, value))
            Return False
        End Function

        Public Function GetInvalidControls() As IList(Of Control)
            Return m_invalid.ToList()
        End Function

        Public Sub RemoveControlError(control As Control)
            m_invalid.Remove(control)
            m_errors.SetError(control, "")
        End Sub

        Public Sub RemoveControlError()
            For Each c As Control In m_invalid.ToList()
                RemoveControlError(c)
            Next
        End Sub

        Private Sub Control_Validated(sender As Object, e As EventArgs)
            Dim c As Control = DirectCast(sender, Control)
            If ValidationMode = ValidationMode.Auto OrElse m_invalid.Contains(c) Then Validate(c)
        End Sub

        Private Sub Control_ValueChanged(sender As Object, e As EventArgs)
            Dim c As Control = DirectCast(sender, Control)
            If m_invalid.Contains(c) Then Validate(c)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_errors.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
