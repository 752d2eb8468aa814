' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraForm (a Form; skin settings kept, not drawn).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property IconOptions As New FormIconOptions(Me)
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormSkin As Boolean = True
        Public Property ShowMdiChildCaptionInParentTitle As Boolean

        ' The suite's editors are selectable controls, so ValidateChildren raises their Validating. The
        ' stand-in editors hand focus to their inner control and are not selectable themselves, which
        ' Mono's ValidateChildren skips: they are validated here under the same constraints otherwise.
        ' Mono's close asks ValidateChildren too, where a form of the suite checks only the control left,
        ' so the editors are not asked while the form closes.
        Public Overrides Function ValidateChildren(validationConstraints As ValidationConstraints) As Boolean
            Dim valid As Boolean = MyBase.ValidateChildren(validationConstraints)
            If m_closing Then Return valid
            For Each edit As BaseEdit In Editors(Me, (validationConstraints And ValidationConstraints.ImmediateChildren) = 0)
                If Not edit.CausesValidation Then Continue For
                If (validationConstraints And ValidationConstraints.Enabled) <> 0 AndAlso Not edit.Enabled Then Continue For
                If (validationConstraints And ValidationConstraints.Visible) <> 0 AndAlso Not edit.Visible Then Continue For
                If (validationConstraints And ValidationConstraints.TabStop) <> 0 AndAlso Not edit.TabStop Then Continue For
                If Not edit.DoValidate() Then valid = False
            Next
            Return valid
        End Function

        Private m_closing As Boolean

        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_CLOSE As Integer = &H10
            m_closing = m_closing OrElse m.Msg = WM_CLOSE
            Try
                MyBase.WndProc(m)
            Finally
                If m.Msg = WM_CLOSE Then m_closing = False
            End Try
        End Sub

        Private Shared Function Editors(root As Control, recurse As Boolean) As IEnumerable(Of BaseEdit)
            Dim found As New List(Of BaseEdit)
            For Each child As Control In root.Controls
                If TypeOf child Is BaseEdit Then
                    found.Add(DirectCast(child, BaseEdit))
                ElseIf recurse Then
                    found.AddRange(Editors(child, True))
                End If
            Next
            Return found
        End Function
    End Class
End Namespace
