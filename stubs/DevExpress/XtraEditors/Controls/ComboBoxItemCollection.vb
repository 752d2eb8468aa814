' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ComboBoxItemCollection (the items of a combo box editor).
Namespace DevExpress.XtraEditors.Controls
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Friend Event Changed As EventHandler
    ''' <summary>
    ''' CollectionChanged is never raised in this stub, unlike DevExpress, which raises it when
    ''' items are added, removed or cleared.
    ''' </summary>
    Public Event CollectionChanged As System.ComponentModel.CollectionChangeEventHandler
        Private m_updating As Integer
        Public Sub AddRange(items As ICollection)
            For Each o As Object In items
                MyBase.InsertItem(Count, o)
            Next
            OnChanged()
        End Sub
        Public Sub BeginUpdate()
            m_updating += 1
        End Sub
        Public Sub EndUpdate()
            m_updating -= 1
            OnChanged()
        End Sub
        Private Sub OnChanged()
            If m_updating <= 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
    End Class
End Namespace
