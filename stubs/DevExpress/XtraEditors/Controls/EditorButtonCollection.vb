' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.EditorButtonCollection (the buttons of a button editor).
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Friend Event Changed As EventHandler
        ' True while the collection holds only the buttons an editor starts with; AddRange (as a designer writes it) replaces them.
        Friend Property HoldsDefaults As Boolean
        Public Sub AddRange(buttons As EditorButton())
            If HoldsDefaults Then Clear()
            HoldsDefaults = False
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            item.Collection = Me
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            MyBase.SetItem(index, item)
            item.Collection = Me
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
