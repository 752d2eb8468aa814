' Stand-in for the DevExpress grid suite: edits a grid cell whose column editor is a look-up or combo box with a drop-down list laid over the cell.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid
    Friend Class GridCellPopupEditor
        Private Class Entry
            Public Key As Object
            Public Text As String

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Private ReadOnly m_View As DevExpress.XtraGrid.Views.Base.ColumnView
        Private ReadOnly m_Grid As DataGridView
        Private m_Combo As ComboBox
        Private m_RowHandle As Integer
        Private m_Column As DevExpress.XtraGrid.Columns.GridColumn

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView, grid As DataGridView)
            m_View = view
            m_Grid = grid
        End Sub

        ''' Whether the item is edited through this drop-down.
        Public Shared Function EditsItem(item As RepositoryItem) As Boolean
            Return TypeOf item Is RepositoryItemLookUpEditBase OrElse TypeOf item Is RepositoryItemComboBox
        End Function

        Public Sub Show(rowHandle As Integer, columnIndex As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, item As RepositoryItem)
            Close()
            m_RowHandle = rowHandle
            m_Column = column
            Dim current As Object = m_View.GetRowCellValue(rowHandle, column)
            Dim entries As New List(Of Entry)
            Dim selected As Integer = -1
            Dim lookup As RepositoryItemLookUpEditBase = TryCast(item, RepositoryItemLookUpEditBase)
            If lookup IsNot Nothing Then
                For Each row In lookup.GetRows()
                    Dim e As New Entry() With {.Key = lookup.GetKeyValue(row), .Text = lookup.GetRowDisplayText(row)}
                    If RepositoryItemLookUpEditBase.ValuesEqual(e.Key, current) Then selected = entries.Count
                    entries.Add(e)
                Next
            Else
                For Each o In DirectCast(item, RepositoryItemComboBox).Items
                    Dim e As New Entry() With {.Key = o, .Text = Convert.ToString(o)}
                    If current IsNot Nothing AndAlso Convert.ToString(current) = e.Text Then selected = entries.Count
                    entries.Add(e)
                Next
            End If
            ' The editor here is a WinForms DropDownList, so only items already in the list can be
            ' picked. In DevExpress, a combo box editor lets the user type a value that is not in
            ' its list unless its TextEditStyle forbids that.
            m_Combo = New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .Font = m_Grid.Font}
            m_Combo.Items.AddRange(entries.ToArray())
            m_Combo.SelectedIndex = selected
            Dim r As System.Drawing.Rectangle = m_Grid.GetCellDisplayRectangle(columnIndex, rowHandle, False)
            m_Combo.SetBounds(r.X, r.Y, Math.Max(r.Width, 60), r.Height)
            m_Grid.Controls.Add(m_Combo)
            AddHandler m_Combo.SelectionChangeCommitted, AddressOf Commit
            AddHandler m_Combo.Leave, Sub(s, e) Close()
            AddHandler m_Combo.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Escape Then Close()
                                        End Sub
            m_Combo.Focus()
            m_Combo.DroppedDown = True
        End Sub

        Private Sub Commit(sender As Object, e As EventArgs)
            Dim entry As Entry = TryCast(m_Combo.SelectedItem, Entry)
            Dim rowHandle As Integer = m_RowHandle
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = m_Column
            Close()
            If entry IsNot Nothing Then m_View.PushCellValue(rowHandle, column, entry.Key)
        End Sub

        Public Sub Close()
            If m_Combo Is Nothing Then Return
            Dim c As ComboBox = m_Combo
            m_Combo = Nothing
            m_Grid.Controls.Remove(c)
            c.Dispose()
        End Sub
    End Class
End Namespace
