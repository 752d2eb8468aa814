' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CheckedListBoxItem (a checkable list item).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls
    Public Class CheckedListBoxItem
        Inherits ListBoxItem

        Private m_checkState As CheckState

        Public Sub New()
        End Sub

        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub

        Public Sub New(value As Object, description As String)
            MyBase.New(value, description)
        End Sub

        Public Sub New(value As Object, isChecked As Boolean)
            MyBase.New(value)
            m_checkState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Sub New(value As Object, description As String, checkState As CheckState)
            MyBase.New(value, description)
            m_checkState = checkState
        End Sub

        Public Sub New(value As Object, description As String, checkState As CheckState, enabled As Boolean)
            Me.New(value, description, checkState)
            Me.Enabled = enabled
        End Sub

        Public Property CheckState As CheckState
            Get
                Return m_checkState
            End Get
            Set(value As CheckState)
                If m_checkState = value Then Return
                m_checkState = value
                RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean = True

        Friend Event CheckStateChanged As EventHandler
    End Class
End Namespace
