' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.RadioGroupItemCollection (the options of a radio group).
Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)
        Friend Event Changed As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            For Each i As RadioGroupItem In items
                MyBase.InsertItem(Count, i)
                AddHandler i.Changed, AddressOf Item_Changed
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i As Integer = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) OrElse (Me(i).Value IsNot Nothing AndAlso value IsNot Nothing AndAlso Me(i).Value.ToString() = value.ToString()) Then Return i
            Next
            Return -1
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf Item_Changed
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Private Sub Item_Changed(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
