''' <summary>
''' Wires list boxes so text items can be dragged between or within them. Every control passed in
''' must be a ListBox, because each handler casts the sender with DirectCast.
''' </summary>
Public Class ObjDragDrop

    Dim WithEvents m_DragSource As Control
    Private WithEvents this_list As Control
    Dim ArCtrl() As Control
    Friend Sub Init(ByVal v_Ctrl() As Control)
        ArCtrl = v_Ctrl
        For Each ctrl In ArCtrl
            AddHandler ctrl.DragOver, AddressOf DragOver
            AddHandler ctrl.DragLeave, AddressOf DragLeave
            AddHandler ctrl.DragDrop, AddressOf DragDrop
            AddHandler ctrl.MouseDown, AddressOf MouseDown
            ctrl.AllowDrop = True
        Next
    End Sub

    '' Allow a drop if mouse is over a list box.
    Private Sub DragOver(ByVal sender As Object, _
        ByVal e As DragEventArgs)

        ' m_DragSource is set only while a drag started by MouseDown here is running, so drags
        ' from other sources get no drop effect.
        If m_DragSource Is Nothing Then Exit Sub ' Go over if the Drag erurred 

        ' Allow the Drop action 
        e.Effect = DragDropEffects.Move

        ' Find the control where the mouse is 
        Dim ctl_where As ListBox = DirectCast(sender, ListBox)

        ' Find locations.
        Dim loc As Point = ctl_where.PointToClient(New Point(e.X, e.Y))
        ' IndexFromPoint returns -1 below the last item, which clears the selection and makes the
        ' drop append.
        Dim index As Integer = ctl_where.IndexFromPoint(loc.X, loc.Y)

        ' Mark the drop location 
        ctl_where.SelectedIndex = index

    End Sub

    '' Remove the insertion mark.
    Private Sub DragLeave(ByVal sender As Object, _
        ByVal e As EventArgs)

        DirectCast(sender, ListBox).SelectedIndex = -1
    End Sub

    Private Sub DragDrop(ByVal sender As Object, _
        ByVal e As DragEventArgs)
        Dim this_ListBox As Control
        this_ListBox = sender
        MoveItem(e.Data.GetData(DataFormats.Text).ToString, DirectCast(m_DragSource, ListBox), DirectCast(this_ListBox, ListBox), e.X, e.Y)

    End Sub

    Private Sub MoveItem(ByVal txt As String, _
    ByVal drag_source As ListBox, ByVal drop_target As ListBox, ByVal X As Integer, ByVal Y As Integer)
        ' Find the new item's index.
        Dim index As Integer = drop_target.SelectedIndex

        ' Insert before or after. 
        If index < 0 Then
            ' Add returns the new item's position, so it can be selected afterwards.
            index = drop_target.Items.Add(txt)

        Else
            drop_target.Items.Insert(drop_target.SelectedIndex, txt)
        End If
        drop_target.SelectedIndex = index


        '' Remove the item from the source.
        '' (Detect if we are moving within the same list.) 
        If drop_target Is drag_source Then
            ' Within one list the text now appears twice, so find the first exact, case-sensitive
            ' match that is not the copy just inserted.
            Dim from_index As Integer = FindOriginal(drag_source, txt, index)
            drag_source.Items.RemoveAt(from_index)
            Exit Sub
        Else
            drag_source.Items.Remove(txt)
        End If

    End Sub

    '' Returns the first item whose text matches txt exactly (case-sensitive), skipping one index.
    Private Function FindOriginal(ByVal lst As ListBox, ByVal txt As String, ByVal skip As Integer) As Integer
        For i As Integer = 0 To lst.Items.Count - 1
            If i <> skip AndAlso String.Equals(lst.GetItemText(lst.Items(i)), txt, StringComparison.Ordinal) Then Return i
        Next
        Return -1
    End Function
    Private Sub MouseDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim ctl_from As ListBox = DirectCast(sender, ListBox)

        ' Clicking empty space gives -1, and no drag starts.
        ctl_from.SelectedIndex = ctl_from.IndexFromPoint(e.X, e.Y)
        If ctl_from.SelectedIndex < 0 Then Exit Sub


        m_DragSource = DirectCast(sender, Windows.Forms.Control)


        ' DoDragDrop blocks until the drop or cancel finishes, so DragDrop runs before the source
        ' is cleared below.
        ctl_from.DoDragDrop(ctl_from.SelectedItem.ToString, DragDropEffects.Move)


        m_DragSource = Nothing
    End Sub
End Class
