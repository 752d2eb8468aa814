' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection (the items of a checked list).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls
    Public Class CheckedListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of CheckedListBoxItem)

        ' Raised when items are added or removed.
        Friend Event Changed As EventHandler
        ' Raised when an item's check state changes.
        Friend Event ItemCheckChanged As EventHandler

        Private m_updating As Integer

        Public Overloads Function Add(value As Object) As Integer
            Add(New CheckedListBoxItem(value))
            Return Count - 1
        End Function

        Public Overloads Function Add(value As Object, description As String) As Integer
            Add(New CheckedListBoxItem(value, description))
            Return Count - 1
        End Function

        Public Overloads Function Add(value As Object, isChecked As Boolean) As Integer
            Add(New CheckedListBoxItem(value, isChecked))
            Return Count - 1
        End Function

        Public Overloads Function Add(value As Object, state As CheckState) As Integer
            Add(New CheckedListBoxItem(value, Nothing, state))
            Return Count - 1
        End Function

        Public Overloads Function Add(value As Object, description As String, state As CheckState, enabled As Boolean) As Integer
            Add(New CheckedListBoxItem(value, description, state, enabled))
            Return Count - 1
        End Function

        Public Sub AddRange(items As CheckedListBoxItem())
            m_updating += 1
            For Each i As CheckedListBoxItem In items
                Add(i)
            Next
            m_updating -= 1
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginUpdate()
            m_updating += 1
        End Sub

        Public Sub EndUpdate()
            m_updating -= 1
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function GetCheckedValues() As List(Of Object)
            Return (From i In Me Where i.CheckState = CheckState.Checked Select i.Value).ToList()
        End Function

        Private Sub Item_CheckStateChanged(sender As Object, e As EventArgs)
            RaiseEvent ItemCheckChanged(sender, e)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            AddHandler item.CheckStateChanged, AddressOf Item_CheckStateChanged
            If m_updating = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).CheckStateChanged, AddressOf Item_CheckStateChanged
            MyBase.RemoveItem(index)
            If m_updating = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i As CheckedListBoxItem In Me
                RemoveHandler i.CheckStateChanged, AddressOf Item_CheckStateChanged
            Next
            MyBase.ClearItems()
            If m_updating = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
