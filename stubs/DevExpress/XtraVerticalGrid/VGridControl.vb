' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.VGridControl.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid.Rows

Namespace DevExpress.XtraVerticalGrid
    ''' <summary>
    ''' This stub hosts a WinForms DataGridView, with one column per record and one grid row per
    ''' vertical-grid row, where the real VGridControl paints its own layout. OptionsView is never
    ''' read, so its line settings change nothing here.
    ''' </summary>
    Public Class VGridControl
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_Grid As New DataGridView()
        Private m_DataSource As Object
        Private m_List As IList
        Private m_Props As PropertyDescriptorCollection
        Private m_Filling As Boolean

        Public Sub New()
            m_Rows = New VGridRows(Me)
            m_Grid.Dock = DockStyle.Fill
            m_Grid.AllowUserToAddRows = False
            m_Grid.AllowUserToDeleteRows = False
            m_Grid.RowHeadersVisible = True
            m_Grid.ColumnHeadersVisible = False
            m_Grid.RowHeadersWidth = 120
            Controls.Add(m_Grid)
            AddHandler m_Grid.CellValueChanged, AddressOf Grid_CellValueChanged
        End Sub

        Private ReadOnly m_Rows As VGridRows

        ''' <summary>The rows: each shows one field of every record.</summary>
        Public ReadOnly Property Rows As VGridRows
            Get
                Return m_Rows
            End Get
        End Property

        Public ReadOnly Property OptionsBehavior As New VGridOptionsBehavior()
        Public ReadOnly Property OptionsView As New VGridOptionsView()
        Public Property RecordWidth As Integer = 100
        Public Property RowHeaderWidth As Integer = 100

        Public Event CellValueChanged As DevExpress.XtraVerticalGrid.Events.CellValueChangedEventHandler

        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshData()
        End Sub

        Friend Function AllRows() As List(Of BaseRow)
            Dim list As New List(Of BaseRow)
            Dim add As Action(Of IEnumerable(Of BaseRow)) = Nothing
            add = Sub(rows As IEnumerable(Of BaseRow))
                      For Each r As BaseRow In rows
                          list.Add(r)
                          add(r.ChildRows)
                      Next
                  End Sub
            add(m_Rows)
            Return list
        End Function

        ''' <summary>Shows one grid column a record and one grid row a vertical-grid row.</summary>
        Public Sub RefreshData()
            ' Rows added to Rows after this runs stay hidden until RefreshData or EndInit runs
            ' again, unlike the real grid, which shows them at once.
            m_Filling = True
            m_List = If(m_DataSource Is Nothing, Nothing, ListBindingHelper.GetList(m_DataSource))
            m_Props = If(m_List Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(m_List))
            m_Grid.Rows.Clear()
            m_Grid.Columns.Clear()
            m_Grid.RowHeadersWidth = Math.Max(RowHeaderWidth, 40)
            Dim count As Integer = If(m_List Is Nothing, 1, Math.Max(1, m_List.Count))
            For i As Integer = 0 To count - 1
                m_Grid.Columns.Add("r" & i.ToString(), "")
                m_Grid.Columns(i).Width = Math.Max(RecordWidth, 40)
            Next
            For Each r As BaseRow In AllRows()
                Dim gi As Integer = m_Grid.Rows.Add()
                Dim gr As DataGridViewRow = m_Grid.Rows(gi)
                gr.HeaderCell.Value = r.Properties.Caption
                gr.Tag = r
                gr.Visible = r.Visible
                ' Category rows get empty, read-only cells here, while the real grid draws them as
                ' caption bars without cells.
                gr.ReadOnly = Not OptionsBehavior.Editable OrElse r.Properties.ReadOnly OrElse TypeOf r Is CategoryRow
                For c As Integer = 0 To count - 1
                    gr.Cells(c).Value = GetCellValue(r, c)
                Next
            Next
            m_Filling = False
        End Sub

        Public Function GetCellValue(row As BaseRow, recordIndex As Integer) As Object
            If m_List Is Nothing OrElse recordIndex < 0 OrElse recordIndex >= m_List.Count OrElse String.IsNullOrEmpty(row.Properties.FieldName) Then Return Nothing
            Dim p As PropertyDescriptor = m_Props.Find(row.Properties.FieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(m_List(recordIndex)))
        End Function

        Public Sub SetCellValue(row As BaseRow, recordIndex As Integer, value As Object)
            If m_List Is Nothing OrElse recordIndex < 0 OrElse recordIndex >= m_List.Count OrElse String.IsNullOrEmpty(row.Properties.FieldName) Then Return
            Dim p As PropertyDescriptor = m_Props.Find(row.Properties.FieldName, True)
            If p Is Nothing OrElse p.IsReadOnly Then Return
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso p.PropertyType IsNot GetType(String)) Then
                value = DBNull.Value
            ElseIf p.PropertyType IsNot GetType(Object) AndAlso Not p.PropertyType.IsInstanceOfType(value) Then
                value = Convert.ChangeType(value, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
            End If
            p.SetValue(m_List(recordIndex), value)
        End Sub

        Public ReadOnly Property FocusedRow As BaseRow
            Get
                Return If(m_Grid.CurrentRow Is Nothing, Nothing, TryCast(m_Grid.CurrentRow.Tag, BaseRow))
            End Get
        End Property

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If m_Filling OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim r As BaseRow = TryCast(m_Grid.Rows(e.RowIndex).Tag, BaseRow)
            If r Is Nothing Then Return
            Dim v As Object = m_Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Try
                SetCellValue(r, e.ColumnIndex, v)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                ' A value that fails to convert is put back silently, while the real grid reports
                ' it as invalid.
                m_Filling = True
                m_Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = GetCellValue(r, e.ColumnIndex)
                m_Filling = False
                Return
            End Try
            RaiseEvent CellValueChanged(Me, New DevExpress.XtraVerticalGrid.Events.CellValueChangedEventArgs(r, e.ColumnIndex, v))
        End Sub
    End Class
End Namespace
