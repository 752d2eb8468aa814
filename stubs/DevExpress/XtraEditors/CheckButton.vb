' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.CheckButton (a button that stays pressed: a click toggles Checked).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class CheckButton
        Inherits SimpleButton

        Private m_checked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUp As Boolean

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(value As Boolean)
                If m_checked = value Then Return
                m_checked = value
                ' This stub shows Checked by switching FlatStyle, while the DevExpress CheckButton
                ' paints its pressed look itself.
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each c As CheckButton In Parent.Controls.OfType(Of CheckButton)()
                        If c IsNot Me AndAlso c.GroupIndex = GroupIndex Then c.Checked = False
                    Next
                End If
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not (m_checked AndAlso GroupIndex >= 0 AndAlso Not AllowAllUp) Then Checked = Not m_checked
            MyBase.OnClick(e)
        End Sub
    End Class
End Namespace
