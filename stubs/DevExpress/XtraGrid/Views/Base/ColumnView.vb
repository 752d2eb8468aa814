' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.ColumnView: rows and columns over the grid's data source.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnView
        Inherits BaseView

        Private m_List As IList
        Private m_SourceView As DataView
        Friend DataVersion As Integer
        Friend ReadOnly ExpressionCache As New Dictionary(Of String, Tuple(Of Integer, Dictionary(Of DataRow, Object)))
        Private m_BindingList As IBindingList
        Private m_FocusedRowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private m_FocusedColumn As GridColumn
        Private ReadOnly m_Selected As New List(Of Integer)
        Private ReadOnly m_Unbound As New Dictionary(Of Object, Dictionary(Of GridColumn, Object))
        Private m_ActiveFilterString As String = ""
        Private m_NewRow As DataRowView
        Private m_RowEdited As Boolean
        Private m_Syncing As Boolean
        Private m_Init As Integer
        Private m_PendingValue As Object
        Private m_RowsPending As Boolean
        Private m_Popup As DevExpress.XtraGrid.GridCellPopupEditor
        Private m_HasPendingValue As Boolean

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
            GroupSummary = New GridGroupSummaryItemCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
        Public ReadOnly Property FormatRules As New GridFormatRuleCollection()
        Public ReadOnly Property FormatConditions As New StyleFormatConditionCollection()

        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event CellValueChanging(sender As Object, e As CellValueChangedEventArgs)
        Public Event ShowingEditor(sender As Object, e As CancelEventArgs)
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event ValidateRow(sender As Object, e As ValidateRowEventArgs)
        Public Event InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        Public Event ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        Public Event InvalidValueException(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        Public Event CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs)
        Public Event CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        Public Event SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        Public Event SelectionChanging(sender As Object, e As DevExpress.Data.SelectionChangingEventArgs)
        Public Event RowUpdated(sender As Object, e As RowObjectEventArgs)
        Public Event RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs)
        Public Event CustomRowFilter(sender As Object, e As RowFilterEventArgs)
        Public Event CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs)
        Public Event CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
        Public Event CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
        Public Event RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Public Event RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Public Event CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs)
        Public Event RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
        Public Event CustomDrawFooter(sender As Object, e As RowObjectCustomDrawEventArgs)
        Public Event CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs)
        Public Event CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
        Public Event RowCellDefaultAlignment(sender As Object, e As RowCellAlignmentEventArgs)
        Public Event CellMerge(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CellMergeEventArgs)
        Public Event FilterEditorCreated(sender As Object, e As FilterControlEventArgs)
        Public Event PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)

        ' ---------- data ----------

        Friend Overrides Sub Attach()
            DataChanged()
        End Sub

        Friend Overrides Sub DataChanged()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            If m_BindingList IsNot Nothing Then RemoveHandler m_BindingList.ListChanged, AddressOf List_Changed
            If m_SourceView IsNot Nothing Then RemoveHandler m_SourceView.ListChanged, AddressOf SourceView_Changed
            m_List = GridControl.ResolveList()
            ' A DataView of the source (a table's DefaultView, the caller's view) is followed through a view of
            ' the grid's own, which adds the grid's sorting and filter to the source view's.
            m_SourceView = TryCast(m_List, DataView)
            If m_SourceView IsNot Nothing Then
                m_List = New DataView(m_SourceView.Table)
                AddHandler m_SourceView.ListChanged, AddressOf SourceView_Changed
            End If
            m_BindingList = TryCast(m_List, IBindingList)
            If m_BindingList IsNot Nothing Then AddHandler m_BindingList.ListChanged, AddressOf List_Changed
            m_NewRow = Nothing
            m_Selected.Clear()
            m_Unbound.Clear()
            DataVersion += 1
            If m_List IsNot Nothing AndAlso Columns.Count = 0 Then PopulateColumns()
            ApplySortAndFilter()
            SyncColumns()
            SyncRows()
            Dim prev As Integer = m_FocusedRowHandle
            m_FocusedRowHandle = If(RowCount > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            If m_FocusedColumn Is Nothing OrElse Not Columns.Contains(m_FocusedColumn) Then m_FocusedColumn = GetDisplayColumns().FirstOrDefault()
            SyncFocus()
            If RowCount > 0 OrElse prev <> m_FocusedRowHandle Then
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, m_FocusedRowHandle))
            End If
            UpdateFooter()
            RaiseDataSourceChanged()
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            DataVersion += 1
            If e.ListChangedType = ListChangedType.ItemChanged Then
                If GridControl IsNot Nothing Then GridControl.Grid.Invalidate()
                UpdateFooter()
                Return
            End If
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then Return
            If GridControl IsNot Nothing AndAlso GridControl.IsHandleCreated Then
                ' many rows may change at once: the shown grid catches up when the work is done
                If Not m_RowsPending Then
                    m_RowsPending = True
                    GridControl.BeginInvoke(New Action(Sub()
                                                           m_RowsPending = False
                                                           SyncRows()
                                                       End Sub))
                End If
            Else
                SyncRows()
            End If
            If m_FocusedRowHandle >= RowCount Then
                Dim prev As Integer = m_FocusedRowHandle
                m_FocusedRowHandle = If(RowCount > 0, RowCount - 1, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
                SyncFocus()
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, m_FocusedRowHandle))
            ElseIf m_FocusedRowHandle < 0 AndAlso RowCount > 0 AndAlso m_FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim prev As Integer = m_FocusedRowHandle
                m_FocusedRowHandle = 0
                SyncFocus()
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, m_FocusedRowHandle))
            End If
            UpdateFooter()
        End Sub

        Private Sub SourceView_Changed(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.Reset Then
                ApplySortAndFilter()
                SyncRows()
                ClampFocus()
            End If
        End Sub

        Friend ReadOnly Property DataList As IList
            Get
                Return m_List
            End Get
        End Property

        Private ReadOnly Property DataView As DataView
            Get
                Return TryCast(m_List, DataView)
            End Get
        End Property

        Public Sub PopulateColumns()
            Columns.Clear()
            For Each p As PropertyDescriptor In GetItemProperties()
                Dim c As GridColumn = CreateColumn()
                c.FieldName = p.Name
                c.Name = "col" & p.Name
                c.SetVisibleIndexRaw(GridColumn.VisibleAtEnd)
                Columns.Add(c)
            Next
        End Sub

        Public Sub PopulateColumns(dataSource As Object)
            ' The dataSource argument is ignored in this stub, and the columns are built from the
            ' list the view is already bound to; in DevExpress, this overload builds the columns
            ' from the given source.
            PopulateColumns()
        End Sub

        Protected Friend Overridable Function CreateColumn() As GridColumn
            Return New GridColumn()
        End Function

        Private Function GetItemProperties() As PropertyDescriptorCollection
            If m_List Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            If TypeOf m_List Is ITypedList Then Return DirectCast(m_List, ITypedList).GetItemProperties(Nothing)
            If m_List.Count > 0 AndAlso m_List(0) IsNot Nothing Then Return TypeDescriptor.GetProperties(m_List(0))
            Return New PropertyDescriptorCollection(Nothing)
        End Function

        Friend Function GetColumnType(col As GridColumn) As Type
            Select Case col.UnboundType
                Case DevExpress.Data.UnboundColumnType.Boolean : Return GetType(Boolean)
                Case DevExpress.Data.UnboundColumnType.DateTime : Return GetType(DateTime)
                Case DevExpress.Data.UnboundColumnType.Decimal : Return GetType(Decimal)
                Case DevExpress.Data.UnboundColumnType.Integer : Return GetType(Integer)
                Case DevExpress.Data.UnboundColumnType.String : Return GetType(String)
                Case DevExpress.Data.UnboundColumnType.Object : Return GetType(Object)
            End Select
            Dim p As PropertyDescriptor = FindProperty(col.FieldName)
            If p Is Nothing Then Return GetType(Object)
            Return p.PropertyType
        End Function

        Friend Function HasField(fieldName As String) As Boolean
            Return FindProperty(fieldName) IsNot Nothing
        End Function

        Private Function FindProperty(fieldName As String) As PropertyDescriptor
            If String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return GetItemProperties().Find(fieldName, True)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                If m_List Is Nothing Then Return 0
                Return m_List.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Return True
            Return m_NewRow IsNot Nothing AndAlso IsValidRowHandle(rowHandle) AndAlso m_List(rowHandle) Is m_NewRow
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            ' In this stub, no row is ever a group row, because grouping only affects the sort
            ' order; in DevExpress, grouped views have group rows with their own handles.
            Return False
        End Function

        ''' Rows are not grouped here, so no row has children.
        Public Function GetChildRowCount(groupRowHandle As Integer) As Integer
            Return 0
        End Function

        Public Function GetChildRowHandle(groupRowHandle As Integer, childIndex As Integer) As Integer
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso m_NewRow IsNot Nothing Then Return m_NewRow
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return m_List(rowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim r As Object = GetRow(rowHandle)
            If TypeOf r Is DataRowView Then Return DirectCast(r, DataRowView).Row
            Return TryCast(r, DataRow)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim r As Object = GetRow(rowHandle)
            If r Is Nothing Then Return -1
            Dim dv As DataView = DataView
            If dv IsNot Nothing Then Return dv.Table.Rows.IndexOf(DirectCast(r, DataRowView).Row)
            Return rowHandle
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function

        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            Dim dv As DataView = DataView
            If dv IsNot Nothing Then
                If dataSourceIndex < 0 OrElse dataSourceIndex >= dv.Table.Rows.Count Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Dim row As DataRow = dv.Table.Rows(dataSourceIndex)
                For i = 0 To dv.Count - 1
                    If dv(i).Row Is row Then Return i
                Next
                Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            End If
            If IsValidRowHandle(dataSourceIndex) Then Return dataSourceIndex
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        ' ---------- cell values ----------

        Private Function ResolveColumn(fieldName As String) As GridColumn
            Dim c As GridColumn = Columns.ColumnByFieldName(fieldName)
            If c Is Nothing Then c = Columns.ColumnByName(fieldName)
            Return c
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c As GridColumn = ResolveColumn(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            Return GetFieldValue(GetRow(rowHandle), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Dim row As Object = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            If column.IsUnbound Then Return GetUnboundValue(rowHandle, row, column)
            Return GetFieldValue(row, column.FieldName)
        End Function

        Private Function GetFieldValue(row As Object, fieldName As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            If TypeOf row Is DataRowView Then
                Dim drv As DataRowView = DirectCast(row, DataRowView)
                If Not drv.Row.Table.Columns.Contains(fieldName) Then Return Nothing
                If drv.Row.RowState = DataRowState.Deleted Then Return Nothing
                Return drv(fieldName)
            End If
            If TypeOf row Is DataRow Then
                Dim dr As DataRow = DirectCast(row, DataRow)
                If Not dr.Table.Columns.Contains(fieldName) Then Return Nothing
                Return dr(fieldName)
            End If
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(row)
        End Function

        Private Function UnboundKey(row As Object) As Object
            If TypeOf row Is DataRowView Then Return DirectCast(row, DataRowView).Row
            Return row
        End Function

        Private Function GetUnboundValue(rowHandle As Integer, row As Object, column As GridColumn) As Object
            Dim stored As Object = Nothing
            Dim values As Dictionary(Of GridColumn, Object) = Nothing
            If m_Unbound.TryGetValue(UnboundKey(row), values) Then values.TryGetValue(column, stored)
            If column.UnboundExpression <> "" Then
                stored = DevExpress.XtraGrid.FormatRuleEvaluator.Evaluate(Me, rowHandle, column.UnboundExpression)
            End If
            Dim e As New CustomColumnDataEventArgs(column, GetDataSourceRowIndex(rowHandle), row, True) With {.Value = stored}
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim c As GridColumn = ResolveColumn(fieldName)
            If c Is Nothing Then
                Dim v As Object = GetFieldValue(GetRow(rowHandle), fieldName)
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                Return v.ToString()
            End If
            Return GetRowCellDisplayText(rowHandle, c)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Dim v As Object = GetRowCellValue(rowHandle, column)
            Return GetDisplayText(rowHandle, column, v)
        End Function

        Public Function GetFocusedRowCellDisplayText(fieldName As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellDisplayText(column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Private Function GetDisplayText(rowHandle As Integer, column As GridColumn, v As Object) As String
            Dim text As String = Nothing
            Dim editor As DevExpress.XtraEditors.Repository.RepositoryItem = GetCellEditor(rowHandle, column)
            If editor IsNot Nothing Then
                Try
                    If column.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(column.DisplayFormat.FormatString) Then
                        text = editor.GetDisplayText(column.DisplayFormat, v)
                    Else
                        text = editor.GetDisplayText(v)
                    End If
                Catch ex As Exception
                    text = Nothing
                End Try
            End If
            If text Is Nothing Then
                If v Is Nothing OrElse IsDBNull(v) Then
                    text = ""
                ElseIf column.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(column.DisplayFormat.FormatString) Then
                    text = column.DisplayFormat.GetDisplayText(v)
                ElseIf TypeOf v Is DateTime Then
                    Dim d As DateTime = DirectCast(v, DateTime)
                    text = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
                Else
                    text = v.ToString()
                End If
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(column, rowHandle, GetDataSourceRowIndex(rowHandle), v, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Private Function GetCellEditor(rowHandle As Integer, column As GridColumn) As DevExpress.XtraEditors.Repository.RepositoryItem
            Dim e As New DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs(rowHandle, column, column.ColumnEdit)
            RaiseEvent CustomRowCellEdit(Me, e)
            Return e.RepositoryItem
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c As GridColumn = ResolveColumn(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            Else
                SetFieldValue(GetRow(rowHandle), fieldName, value)
            End If
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            Dim row As Object = GetRow(rowHandle)
            If row Is Nothing Then Return
            If column.IsUnbound Then
                Dim key As Object = UnboundKey(row)
                If Not m_Unbound.ContainsKey(key) Then m_Unbound(key) = New Dictionary(Of GridColumn, Object)
                m_Unbound(key)(column) = value
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, GetDataSourceRowIndex(rowHandle), row, False) With {.Value = value})
            Else
                SetFieldValue(row, column.FieldName, value)
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            If GridControl IsNot Nothing Then GridControl.Grid.Invalidate()
            UpdateFooter()
        End Sub

        Private Sub SetFieldValue(row As Object, fieldName As String, value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return
            If value Is Nothing Then value = DBNull.Value
            Dim dr As DataRow = If(TypeOf row Is DataRowView, DirectCast(row, DataRowView).Row, TryCast(row, DataRow))
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(fieldName) Then Return
                Dim dc As DataColumn = dr.Table.Columns(fieldName)
                If TypeOf value Is String AndAlso dc.DataType IsNot GetType(String) Then
                    If CStr(value) = "" Then
                        value = DBNull.Value
                    Else
                        Try
                            value = Convert.ChangeType(value, dc.DataType)
                        Catch ex As Exception
                        End Try
                    End If
                End If
                If TypeOf row Is DataRowView AndAlso row Is m_NewRow Then
                    DirectCast(row, DataRowView)(fieldName) = value
                Else
                    dr(fieldName) = value
                End If
                Return
            End If
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then
                If IsDBNull(value) Then value = Nothing
                p.SetValue(row, value)
            End If
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Return GetRowCellValue(GetRowHandle(listSourceRowIndex), fieldName)
        End Function

        Public Function ViewRowHandleToDataSourceIndex(rowHandle As Integer) As Integer
            Return GetDataSourceRowIndex(rowHandle)
        End Function

        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return m_FocusedRowHandle = RowCount - 1
            End Get
        End Property

        Private ReadOnly m_ColumnErrors As New Dictionary(Of GridColumn, String)

        ''' Marks a cell of the focused row as wrong; the grid shows the text on the cell.
        Public Sub SetColumnError(column As GridColumn, errorText As String)
            ' In this stub, a null column is ignored; in DevExpress, a null column sets the error
            ' for the whole row.
            If column Is Nothing Then Return
            If String.IsNullOrEmpty(errorText) Then
                m_ColumnErrors.Remove(column)
            Else
                m_ColumnErrors(column) = errorText
            End If
            Invalidate()
        End Sub

        Public Sub SetColumnError(column As GridColumn, errorText As String, errorType As Object)
            ' The error type is ignored in this stub, so every error looks the same; in
            ' DevExpress, the error type selects the icon shown on the cell.
            SetColumnError(column, errorText)
        End Sub

        Public ReadOnly Property HasColumnErrors As Boolean
            Get
                Return m_ColumnErrors.Count > 0
            End Get
        End Property

        Public Function GetColumnError(column As GridColumn) As String
            Dim t As String = Nothing
            If column IsNot Nothing AndAlso m_ColumnErrors.TryGetValue(column, t) Then Return t
            Return ""
        End Function

        Public Sub ClearColumnErrors()
            m_ColumnErrors.Clear()
            Invalidate()
        End Sub

        Friend Sub Grid_CellErrorTextNeeded(e As DataGridViewCellErrorTextNeededEventArgs)
            If e.RowIndex <> m_FocusedRowHandle Then Return
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c IsNot Nothing Then e.ErrorText = GetColumnError(c)
        End Sub

        ' ---------- focus and selection ----------

        Public Property FocusedRowHandle As Integer
            Get
                Return m_FocusedRowHandle
            End Get
            Set(value As Integer)
                If value = m_FocusedRowHandle Then Return
                If value <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso value <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    If RowCount = 0 Then Return
                    If value < 0 Then value = 0
                    If value >= RowCount Then value = RowCount - 1
                    If value = m_FocusedRowHandle Then Return
                End If
                ChangeFocusedRow(value)
            End Set
        End Property

        Private Sub ChangeFocusedRow(value As Integer)
            Dim prev As Integer = m_FocusedRowHandle
            If prev <> value Then EndRowEdit(prev)
            If m_NewRow IsNot Nothing AndAlso value >= RowCount Then value = RowCount - 1
            m_FocusedRowHandle = value
            SyncFocus()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return m_FocusedColumn
            End Get
            Set(value As GridColumn)
                If value Is m_FocusedColumn Then Return
                m_FocusedColumn = value
                SyncFocus()
            End Set
        End Property

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveNext()
            FocusedRowHandle = m_FocusedRowHandle + 1
        End Sub

        Public Function GetSelectedRows() As Integer()
            If Not IsMultiSelect() Then
                If IsValidRowHandle(m_FocusedRowHandle) Then Return New Integer() {m_FocusedRowHandle}
                Return New Integer() {}
            End If
            Return m_Selected.Where(Function(h) IsValidRowHandle(h)).OrderBy(Function(h) h).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Protected Friend Overridable Function IsMultiSelect() As Boolean
            Return False
        End Function

        Protected Friend Overridable Function IsCheckBoxSelect() As Boolean
            Return False
        End Function

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            If Not IsMultiSelect() Then Return rowHandle = m_FocusedRowHandle
            Return m_Selected.Contains(rowHandle)
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) OrElse m_Selected.Contains(rowHandle) Then Return
            Dim changing As New DevExpress.Data.SelectionChangingEventArgs(System.ComponentModel.CollectionChangeAction.Add, rowHandle)
            RaiseEvent SelectionChanging(Me, changing)
            If changing.Cancel Then Return
            m_Selected.Add(rowHandle)
            SelectionDone(System.ComponentModel.CollectionChangeAction.Add, rowHandle)
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If Not m_Selected.Remove(rowHandle) Then Return
            SelectionDone(System.ComponentModel.CollectionChangeAction.Remove, rowHandle)
        End Sub

        Public Sub SelectAll()
            m_Selected.Clear()
            For h = 0 To RowCount - 1
                m_Selected.Add(h)
            Next
            SelectionDone(System.ComponentModel.CollectionChangeAction.Refresh, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Public Sub ClearSelection()
            m_Selected.Clear()
            SelectionDone(System.ComponentModel.CollectionChangeAction.Refresh, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Private Sub SelectionDone(action As System.ComponentModel.CollectionChangeAction, rowHandle As Integer)
            SyncSelection()
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(action, rowHandle))
            UpdateFooter()
        End Sub

        ' ---------- row editing ----------

        Public Sub AddNewRow()
            Dim dv As DataView = DataView
            If dv IsNot Nothing Then
                EndRowEdit(m_FocusedRowHandle)
                dv.AllowNew = True
                ' In this stub, the added row becomes an ordinary row of the list and takes focus
                ' at its own index; in DevExpress, a new row is edited under the new item row
                ' handle until it is committed.
                m_NewRow = dv.AddNew()
                SyncRows()
                Dim h As Integer = RowCount - 1
                For i = 0 To RowCount - 1
                    If m_List(i) Is m_NewRow Then h = i
                Next
                ChangeFocusedRow(h)
                m_RowEdited = True
            ElseIf m_BindingList IsNot Nothing AndAlso m_BindingList.AllowNew Then
                m_BindingList.AddNew()
                SyncRows()
                ChangeFocusedRow(RowCount - 1)
            End If
        End Sub

        ''' Commits the focused row's pending edit, raising ValidateRow first.
        Public Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Return EndRowEdit(m_FocusedRowHandle)
        End Function

        Private Function EndRowEdit(rowHandle As Integer) As Boolean
            If Not m_RowEdited Then Return True
            Dim row As Object = GetRow(rowHandle)
            If row Is Nothing Then
                m_RowEdited = False
                Return True
            End If
            Dim v As New ValidateRowEventArgs(rowHandle, row)
            RaiseEvent ValidateRow(Me, v)
            If Not v.Valid Then
                Dim ie As New InvalidRowExceptionEventArgs(rowHandle, row, v.ErrorText, Nothing)
                RaiseEvent InvalidRowException(Me, ie)
                If ie.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError Then
                    If MessageBox.Show(ie.ErrorText & vbCrLf & "Do you want to correct the value?", ie.WindowCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                        ' the user gives the changes up
                        m_RowEdited = False
                        If row Is m_NewRow Then
                            CancelUpdateCurrentRow()
                        ElseIf TypeOf row Is DataRowView Then
                            DirectCast(row, DataRowView).Row.RejectChanges()
                        End If
                        Return True
                    End If
                End If
                If ie.ExceptionMode <> DevExpress.XtraEditors.Controls.ExceptionMode.Ignore Then Return False
            End If
            m_RowEdited = False
            If row Is m_NewRow Then
                m_NewRow = Nothing
                Try
                    DirectCast(row, DataRowView).EndEdit()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try
            End If
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(rowHandle, row))
            Return True
        End Function

        Public Sub CancelUpdateCurrentRow()
            If m_NewRow IsNot Nothing Then
                m_NewRow.CancelEdit()
                m_NewRow = Nothing
            End If
            m_RowEdited = False
            SyncRows()
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim row As Object = GetRow(rowHandle)
            If row Is Nothing Then Return
            If row Is m_NewRow Then
                CancelUpdateCurrentRow()
            ElseIf TypeOf row Is DataRowView Then
                DirectCast(row, DataRowView).Delete()
            ElseIf m_List IsNot Nothing AndAlso Not m_List.IsFixedSize AndAlso Not m_List.IsReadOnly Then
                m_List.Remove(row)
            Else
                Return
            End If
            m_Selected.Clear()
            RaiseEvent RowDeleted(Me, New DevExpress.Data.RowDeletedEventArgs(rowHandle, row))
            SyncRows()
        End Sub

        Public Sub DeleteSelectedRows()
            Dim rows As Object() = GetSelectedRows().Select(Function(h) GetRow(h)).ToArray()
            For Each r In rows
                For h = 0 To RowCount - 1
                    If m_List(h) Is r Then
                        DeleteRow(h)
                        Exit For
                    End If
                Next
            Next
        End Sub

        Public Overrides Function PostEditor() As Boolean
            If GridControl Is Nothing Then Return True
            Dim g As DataGridView = GridControl.Grid
            If g.IsCurrentCellInEditMode Then
                Try
                    Return g.CommitEdit(DataGridViewDataErrorContexts.Commit)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return True
        End Function

        Public Function ValidateEditor() As Boolean
            Return PostEditor()
        End Function

        Public Overrides Sub CloseEditor()
            If GridControl Is Nothing Then Return
            Dim g As DataGridView = GridControl.Grid
            If g.IsCurrentCellInEditMode Then
                PostEditor()
                Try
                    g.EndEdit()
                Catch ex As Exception
                End Try
            End If
        End Sub

        Public Sub ShowEditor()
            If GridControl Is Nothing Then Return
            Try
                GridControl.Grid.BeginEdit(True)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub HideEditor()
            If GridControl Is Nothing Then Return
            Try
                GridControl.Grid.CancelEdit()
                GridControl.Grid.EndEdit()
            Catch ex As Exception
            End Try
        End Sub

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.Grid.IsCurrentCellInEditMode
            End Get
        End Property

        Public ReadOnly Property ActiveEditor As DevExpress.XtraEditors.BaseEdit
            Get
                If GridControl Is Nothing Then Return Nothing
                Return TryCast(GridControl.Grid.EditingControl, DevExpress.XtraEditors.BaseEdit)
            End Get
        End Property

        ' ---------- sorting and filtering ----------

        Public Property ActiveFilterString As String
            Get
                Return m_ActiveFilterString
            End Get
            Set(value As String)
                m_ActiveFilterString = If(value, "")
                ApplySortAndFilter()
                SyncRows()
                ClampFocus()
            End Set
        End Property

        Public Sub ClearColumnsFilter()
            For Each c In Columns
                c.FilterInfo.Clear()
            Next
            ActiveFilterString = ""
        End Sub

        Public Sub ClearSorting()
            SortInfo.Clear()
            For Each c In Columns
                c.SortOrderRaw = DevExpress.Data.ColumnSortOrder.None
            Next
            SortChanged()
        End Sub

        Friend Sub SortChanged()
            If m_Init > 0 Then Return
            ApplySortAndFilter()
            SyncRows()
        End Sub

        ''' <summary>
        ''' The filter editor: a window (FilterEditorCreated raised with its filter control first) in
        ''' which the filter is typed as criteria ([Column] = 'value' ...); OK makes it the view's filter.
        ''' </summary>
        Protected Sub EditFilter()
            Dim args As New FilterControlEventArgs(New DevExpress.XtraEditors.FilterControl With {.Name = "filterControl", .Dock = DockStyle.Fill})
            RaiseEvent FilterEditorCreated(Me, args)
            If Not args.ShowFilterEditor Then Return
            Using window As New Form With {.Name = "FilterEditor", .Text = "Filter Editor", .ClientSize = New System.Drawing.Size(420, 90), .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim criteria As New TextBox With {.Name = "txtFilter", .Text = ActiveFilterString, .Dock = DockStyle.Top}
                Dim okButton As New Button With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New System.Drawing.Point(250, 55)}
                Dim cancelButton As New Button With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New System.Drawing.Point(335, 55)}
                args.FilterControl.Controls.Add(criteria)
                window.Controls.AddRange({okButton, cancelButton, args.FilterControl})
                window.AcceptButton = okButton
                window.CancelButton = cancelButton
                If window.ShowDialog() = DialogResult.OK Then ActiveFilterString = criteria.Text.Trim()
            End Using
        End Sub

        Private Sub ApplySortAndFilter()
            Dim dv As DataView = DataView
            If dv Is Nothing Then Return
            Dim sortParts As New List(Of String)
            ' In this stub, a column's GroupIndex only puts it first in the sort, and no group
            ' rows are built; in DevExpress, grouped columns create group rows.
            Dim sorted = Columns.Where(Function(c) c.SortOrder <> DevExpress.Data.ColumnSortOrder.None OrElse c.GroupIndex >= 0) _
                .OrderBy(Function(c) If(c.GroupIndex >= 0, c.GroupIndex - 1000, If(c.SortIndex >= 0, c.SortIndex, 500)))
            For Each c In sorted
                If dv.Table.Columns.Contains(c.FieldName) Then
                    sortParts.Add("[" & c.FieldName & "]" & If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", " ASC"))
                End If
            Next
            Try
                If sortParts.Count = 0 AndAlso m_SourceView IsNot Nothing Then
                    dv.Sort = m_SourceView.Sort
                Else
                    dv.Sort = String.Join(", ", sortParts)
                End If
            Catch ex As Exception
            End Try
            Dim filterParts As New List(Of String)
            If m_SourceView IsNot Nothing Then
                dv.RowStateFilter = m_SourceView.RowStateFilter
                If m_SourceView.RowFilter <> "" Then filterParts.Add("(" & m_SourceView.RowFilter & ")")
            End If
            If m_ActiveFilterString <> "" Then filterParts.Add("(" & m_ActiveFilterString & ")")
            For Each c In Columns
                If Not String.IsNullOrEmpty(c.FilterInfo.FilterString) Then filterParts.Add("(" & c.FilterInfo.FilterString & ")")
            Next
            Dim filter As String = String.Join(" AND ", filterParts)
            Try
                dv.RowFilter = filter.Replace("==", "=").Replace("!=", "<>")
            Catch ex As Exception
            End Try
        End Sub

        Private Sub ClampFocus()
            If m_FocusedRowHandle >= RowCount OrElse (m_FocusedRowHandle < 0 AndAlso RowCount > 0) Then
                ChangeFocusedRow(If(RowCount > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle))
            End If
        End Sub

        ' ---------- summaries ----------

        Friend Function CalcSummary(item As GridSummaryItem) As Object
            Dim field As String = item.SummaryFieldName
            Dim rowHandles As IEnumerable(Of Integer)
            If item.Mode = DevExpress.Data.SummaryMode.Selection OrElse (item.Mode = DevExpress.Data.SummaryMode.Mixed AndAlso IsMultiSelect() AndAlso m_Selected.Count > 1) Then
                rowHandles = GetSelectedRows()
            Else
                rowHandles = Enumerable.Range(0, RowCount)
            End If
            If item.SummaryType = DevExpress.Data.SummaryItemType.Custom Then
                Dim e As New DevExpress.Data.CustomSummaryEventArgs(DevExpress.XtraGrid.GridControl.InvalidRowHandle, DevExpress.Data.CustomSummaryProcess.Start, Nothing, item)
                RaiseEvent CustomSummaryCalculate(Me, e)
                For Each h In rowHandles
                    e.RowHandle = h
                    e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate
                    e.FieldValue = GetRowCellValue(h, field)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                Next
                e.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize
                RaiseEvent CustomSummaryCalculate(Me, e)
                Return e.TotalValue
            End If
            Dim count As Integer = 0
            Dim sum As Decimal = 0
            Dim best As Object = Nothing
            For Each h In rowHandles
                Dim v As Object = GetRowCellValue(h, field)
                If v Is Nothing OrElse IsDBNull(v) Then Continue For
                count += 1
                Select Case item.SummaryType
                    Case DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryItemType.Average
                        Dim d As Decimal
                        If Decimal.TryParse(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then sum += d
                    Case DevExpress.Data.SummaryItemType.Min, DevExpress.Data.SummaryItemType.Max
                        If best Is Nothing Then
                            best = v
                        Else
                            Dim cmp As Integer = Comparer.Default.Compare(v, best)
                            If (item.SummaryType = DevExpress.Data.SummaryItemType.Min AndAlso cmp < 0) OrElse (item.SummaryType = DevExpress.Data.SummaryItemType.Max AndAlso cmp > 0) Then best = v
                        End If
                End Select
            Next
            Select Case item.SummaryType
                Case DevExpress.Data.SummaryItemType.Count
                    If field = "" Then Return rowHandles.Count()
                    Return count
                Case DevExpress.Data.SummaryItemType.Sum : Return sum
                Case DevExpress.Data.SummaryItemType.Average : Return If(count = 0, CObj(Nothing), sum / count)
                Case DevExpress.Data.SummaryItemType.Min, DevExpress.Data.SummaryItemType.Max : Return best
            End Select
            Return Nothing
        End Function

        Protected Friend Overridable Function ShowFooter() As Boolean
            Return False
        End Function

        Private m_FooterPending As Boolean

        ''' Shows the footer summaries again once the current work is done.
        Friend Sub UpdateFooter()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse m_Init > 0 OrElse m_FooterPending Then Return
            If Not GridControl.IsHandleCreated Then Return
            m_FooterPending = True
            GridControl.BeginInvoke(New Action(AddressOf UpdateFooterNow))
        End Sub

        Friend Sub UpdateFooterNow()
            m_FooterPending = False
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Dim parts As New List(Of String)
            If ShowFooter() Then
                For Each c In GetDisplayColumns()
                    For Each s In c.Summary
                        If s.SummaryType <> DevExpress.Data.SummaryItemType.None Then
                            Dim t As String = s.SummaryText
                            If t <> "" Then parts.Add(c.Caption & ": " & t)
                        End If
                    Next
                Next
            End If
            GridControl.FooterLabel.Text = String.Join("    ", parts)
            GridControl.FooterLabel.Visible = parts.Count > 0
        End Sub

        ' ---------- the shown grid ----------

        Public Overrides Sub RefreshData()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            ApplySortAndFilter()
            SyncRows()
            ClampFocus()
            GridControl.Grid.Invalidate()
            UpdateFooter()
        End Sub

        Public Sub RefreshRow(rowHandle As Integer)
            ' In this stub the handle is ignored and the whole view is repainted; in DevExpress,
            ' only the given row is updated.
            Invalidate()
        End Sub

        Public Overrides Sub LayoutChanged()
            If m_Init > 0 Then Return
            SyncColumns()
        End Sub

        Public Overrides Sub BeginInit()
            m_Init += 1
        End Sub

        Public Overrides Sub EndInit()
            m_Init = 0
            ApplySortAndFilter()
            SyncColumns()
            SyncRows()
            UpdateFooter()
        End Sub

        ''' The shown columns in display order.
        Protected Friend Overridable Function GetDisplayColumns() As List(Of GridColumn)
            Return Columns.GetVisibleColumns()
        End Function

        Protected Friend Overridable Function IsEditable(column As GridColumn) As Boolean
            Return column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly
        End Function

        Friend Function ColumnOf(gridColumnIndex As Integer) As GridColumn
            If GridControl Is Nothing OrElse gridColumnIndex < 0 OrElse gridColumnIndex >= GridControl.Grid.Columns.Count Then Return Nothing
            Return TryCast(GridControl.Grid.Columns(gridColumnIndex).Tag, GridColumn)
        End Function

        Private Function GridIndexOf(column As GridColumn) As Integer
            If GridControl Is Nothing OrElse column Is Nothing Then Return -1
            For Each gc As DataGridViewColumn In GridControl.Grid.Columns
                If gc.Tag Is column Then Return gc.Index
            Next
            Return -1
        End Function

        Private Function IsImageColumn(c As GridColumn) As Boolean
            If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit Then Return True
            Dim t As Type = GetColumnType(c)
            Return t Is GetType(Byte()) OrElse GetType(System.Drawing.Image).IsAssignableFrom(t)
        End Function

        Private Function IsCheckColumn(c As GridColumn) As Boolean
            If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit Then Return True
            Dim t As Type = GetColumnType(c)
            Return t Is GetType(Boolean)
        End Function

        Friend Sub SyncColumns()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse m_Syncing Then Return
            Dim g As DataGridView = GridControl.Grid
            m_Syncing = True
            Try
                If g.IsCurrentCellInEditMode Then g.CancelEdit()
                g.Columns.Clear()
                ' the columns come in at their own widths; the view's options then say whether they fill the grid
                g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                If IsCheckBoxSelect() Then
                    Dim sc As New DataGridViewCheckBoxColumn() With {.HeaderText = "", .Width = 24, .FillWeight = 2.4F, .Name = "__select", .SortMode = DataGridViewColumnSortMode.NotSortable}
                    g.Columns.Add(sc)
                End If
                For Each c In GetDisplayColumns()
                    Dim dc As DataGridViewColumn
                    If IsCheckColumn(c) Then
                        dc = New DataGridViewCheckBoxColumn()
                    ElseIf IsImageColumn(c) Then
                        dc = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                        dc.DefaultCellStyle.NullValue = Nothing
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = c.Caption
                    dc.Width = Math.Max(c.Width, 5)
                    dc.FillWeight = Math.Max(c.Width, 10) / 10.0F
                    dc.Tag = c
                    dc.ReadOnly = Not IsEditable(c)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.ToolTipText = c.ToolTip
                    If c.AppearanceHeader.Options.UseFont Then dc.HeaderCell.Style.Font = c.AppearanceHeader.Font
                    Dim t As Type = GetColumnType(c)
                    If t IsNot GetType(Object) AndAlso TypeOf dc Is DataGridViewTextBoxColumn Then dc.ValueType = t
                    If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Single) Then
                        dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    g.Columns.Add(dc)
                Next
                For Each dc As DataGridViewColumn In g.Columns
                    Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                    If c IsNot Nothing AndAlso c.Fixed = FixedStyle.Left Then
                        For i = 0 To dc.Index
                            g.Columns(i).Frozen = True
                        Next
                    End If
                Next
                ApplyViewOptions(g)
            Finally
                m_Syncing = False
            End Try
            SyncRows()
        End Sub

        Protected Friend Overridable Sub ApplyViewOptions(g As DataGridView)
        End Sub

        Friend Sub SyncRows()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse m_Syncing Then Return
            Dim g As DataGridView = GridControl.Grid
            m_Syncing = True
            Try
                ApplyViewOptions(g)
                ' A grid with no columns yet holds no rows (rows are added once the columns are there).
                Dim rows As Integer = If(g.ColumnCount = 0, 0, RowCount)
                If g.RowCount <> rows Then
                    If g.IsCurrentCellInEditMode Then g.CancelEdit()
                    g.RowCount = rows
                End If
                g.Invalidate()
            Catch ex As InvalidOperationException
            Finally
                m_Syncing = False
            End Try
            SyncFocus()
            SyncSelection()
        End Sub

        Private Sub SyncFocus()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse m_Syncing Then Return
            Dim g As DataGridView = GridControl.Grid
            m_Syncing = True
            Try
                If IsValidRowHandle(m_FocusedRowHandle) AndAlso m_FocusedRowHandle < g.RowCount AndAlso g.Columns.Count > 0 Then
                    Dim ci As Integer = GridIndexOf(m_FocusedColumn)
                    If ci < 0 Then ci = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, 0)
                    If ci >= g.Columns.Count Then ci = 0
                    If g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> m_FocusedRowHandle OrElse g.CurrentCell.ColumnIndex <> ci Then
                        g.CurrentCell = g.Rows(m_FocusedRowHandle).Cells(ci)
                    End If
                End If
            Catch ex As Exception
            Finally
                m_Syncing = False
            End Try
        End Sub

        Private Sub SyncSelection()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse m_Syncing OrElse Not IsMultiSelect() Then Return
            Dim g As DataGridView = GridControl.Grid
            m_Syncing = True
            Try
                If IsCheckBoxSelect() Then
                    g.InvalidateColumn(0)
                Else
                    For Each r As DataGridViewRow In g.SelectedRows
                        If Not m_Selected.Contains(r.Index) Then r.Selected = False
                    Next
                    For Each h In m_Selected
                        If h < g.RowCount Then g.Rows(h).Selected = True
                    Next
                End If
            Catch ex As Exception
            Finally
                m_Syncing = False
            End Try
        End Sub

        Friend Sub Grid_CellValueNeeded(e As DataGridViewCellValueEventArgs)
            If Not IsValidRowHandle(e.RowIndex) Then Return
            If IsCheckBoxSelect() AndAlso e.ColumnIndex = 0 Then
                e.Value = m_Selected.Contains(e.RowIndex)
                Return
            End If
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim v As Object = GetRowCellValue(e.RowIndex, c)
            Dim checkItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            If checkItem IsNot Nothing AndAlso TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso Not TypeOf checkItem.ValueChecked Is Boolean Then
                e.Value = Object.Equals(v, checkItem.ValueChecked) OrElse (v IsNot Nothing AndAlso checkItem.ValueChecked IsNot Nothing AndAlso v.ToString() = checkItem.ValueChecked.ToString())
            ElseIf TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = (v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso (TypeOf v Is Boolean AndAlso CBool(v) OrElse v.ToString() = "1" OrElse v.ToString().ToUpper() = "Y"))
            ElseIf TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
                e.Value = If(IsDBNull(v), Nothing, v)
            Else
                e.Value = v
            End If
        End Sub

        Friend Sub Grid_CellValuePushed(e As DataGridViewCellValueEventArgs)
            If IsCheckBoxSelect() AndAlso e.ColumnIndex = 0 Then
                If CBool(e.Value) Then SelectRow(e.RowIndex) Else UnselectRow(e.RowIndex)
                Return
            End If
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim value As Object = If(m_HasPendingValue, m_PendingValue, e.Value)
            m_HasPendingValue = False
            Dim checkItem As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            If checkItem IsNot Nothing AndAlso TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso Not TypeOf checkItem.ValueChecked Is Boolean Then
                value = If(CBool(value), checkItem.ValueChecked, checkItem.ValueUnchecked)
            ElseIf TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim old As Object = GetRowCellValue(e.RowIndex, c)
                If old IsNot Nothing AndAlso Not IsDBNull(old) AndAlso Not TypeOf old Is Boolean AndAlso GetColumnType(c) IsNot GetType(Boolean) Then
                    value = If(CBool(value), If(TypeOf old Is String, CObj("Y"), CObj(1)), If(TypeOf old Is String, CObj("N"), CObj(0)))
                End If
            End If
            PushCellValue(e.RowIndex, c, value)
        End Sub

        ''' A value the user entered in a cell: the column editor's events, then CellValueChanging, the value, CellValueChanged.
        Friend Sub PushCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim item As DevExpress.XtraEditors.Repository.RepositoryItem = GetCellEditor(rowHandle, column)
            If item IsNot Nothing Then
                Dim check As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = TryCast(item, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
                If check IsNot Nothing Then
                    check.RaiseCheckedChanged(New DevExpress.XtraEditors.CheckEdit() With {.Checked = Object.Equals(value, check.ValueChecked)}, EventArgs.Empty)
                End If
                item.RaiseEditValueChanged(item, EventArgs.Empty)
            End If
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            If rowHandle = m_FocusedRowHandle Then m_RowEdited = True
            SetRowCellValue(rowHandle, column, value)
        End Sub

        Friend Sub Grid_CellValidating(e As DataGridViewCellValidatingEventArgs)
            If Not GridControl.Grid.IsCurrentCellInEditMode Then Return
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            If Not ValidateEditorValue(c, e.FormattedValue) Then e.Cancel = True
        End Sub

        ''' Parses the text the user typed, raises ValidatingEditor (and InvalidValueException); the value to post is kept as pending.
        Private Function ValidateEditorValue(c As GridColumn, entered As Object) As Boolean
            Dim value As Object = entered
            Dim t As Type = GetColumnType(c)
            Dim typed As Boolean = t IsNot GetType(String) AndAlso t IsNot GetType(Object)
            If TypeOf value Is String AndAlso typed Then
                value = ParseCellText(CStr(value), t)
                If value Is Nothing Then value = entered
            End If
            Dim a As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(value)
            RaiseEvent ValidatingEditor(Me, a)
            If Not a.Valid Then
                Dim ie As New DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs(a.ErrorText, a.Value)
                RaiseEvent InvalidValueException(Me, ie)
                If ie.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError Then
                    MessageBox.Show(ie.ErrorText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                If ie.ExceptionMode <> DevExpress.XtraEditors.Controls.ExceptionMode.Ignore Then Return False
            End If
            ' the value goes in as parsed here, also where the grid's own parsing of the text fails
            m_PendingValue = a.Value
            m_HasPendingValue = Not (TypeOf a.Value Is String AndAlso typed)
            Return True
        End Function

        ''' The value of a cell's text as the column's type ("(1,234.50)" is a number), Nothing when it is none.
        Private Shared Function ParseCellText(text As String, t As Type) As Object
            t = If(Nullable.GetUnderlyingType(t), t)
            If text.Trim() = "" Then Return DBNull.Value
            Dim ci As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
            If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short) Then
                If text.Trim() = "-" Then Return Convert.ChangeType(0, t)
                Dim d As Decimal
                If Decimal.TryParse(text.Replace("%", ""), Globalization.NumberStyles.Any, ci, d) Then Return Convert.ChangeType(d, t)
                Return Nothing
            End If
            If t Is GetType(DateTime) Then
                Dim dt As DateTime
                If DateTime.TryParse(text, ci, Globalization.DateTimeStyles.None, dt) Then Return dt
                Return Nothing
            End If
            Try
                Return Convert.ChangeType(text, t, ci)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend Sub Grid_DataError(e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            Dim g As DataGridView = GridControl.Grid
            If Not m_HasPendingValue AndAlso g.IsCurrentCellInEditMode AndAlso g.EditingControl IsNot Nothing AndAlso IsValidRowHandle(e.RowIndex) Then
                ' the grid could not parse the text (this happens before its validation under Mono)
                Dim c As GridColumn = ColumnOf(e.ColumnIndex)
                If c IsNot Nothing AndAlso Not ValidateEditorValue(c, g.EditingControl.Text) Then Return
            End If
            If m_HasPendingValue AndAlso IsValidRowHandle(e.RowIndex) Then
                Dim c As GridColumn = ColumnOf(e.ColumnIndex)
                m_HasPendingValue = False
                If c IsNot Nothing Then
                    e.Cancel = False
                    PushCellValue(e.RowIndex, c, m_PendingValue)
                End If
            End If
        End Sub

        Friend Sub Grid_CellParsing(e As DataGridViewCellParsingEventArgs)
            If Not TypeOf e.Value Is String OrElse e.DesiredType Is Nothing OrElse e.DesiredType Is GetType(String) OrElse e.DesiredType Is GetType(Object) Then Return
            Dim v As Object = ParseCellText(CStr(e.Value), e.DesiredType)
            If v IsNot Nothing Then
                e.Value = v
                e.ParsingApplied = True
            End If
        End Sub

        Friend Sub Grid_CellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            SyncFocusFromGrid()
            If Not IsEditable(c) Then
                e.Cancel = True
                Return
            End If
            Dim a As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, a)
            e.Cancel = a.Cancel
            If Not e.Cancel Then
                Dim ce As New DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs(e.RowIndex, c, GetCellEditor(e.RowIndex, c))
                RaiseEvent CustomRowCellEditForEditing(Me, ce)
                Dim ri As DevExpress.XtraEditors.Repository.RepositoryItem = ce.RepositoryItem
                If ri IsNot Nothing AndAlso DevExpress.XtraGrid.GridCellPopupEditor.EditsItem(ri) AndAlso Not ri.ReadOnly Then
                    e.Cancel = True
                    If m_Popup Is Nothing Then m_Popup = New DevExpress.XtraGrid.GridCellPopupEditor(Me, GridControl.Grid)
                    Dim rowIndex As Integer = e.RowIndex, colIndex As Integer = e.ColumnIndex
                    GridControl.Grid.BeginInvoke(New Action(Sub() m_Popup.Show(rowIndex, colIndex, c, ri)))
                ElseIf ri IsNot Nothing AndAlso (ri.ReadOnly OrElse (ri.GetType() Is GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit) AndAlso DirectCast(ri, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor)) Then
                    e.Cancel = True
                End If
            End If
        End Sub

        Friend Sub Grid_EditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub Grid_CellEndEdit(e As DataGridViewCellEventArgs)
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub Grid_CurrentCellDirtyStateChanged()
            Dim g As DataGridView = GridControl.Grid
            If g.IsCurrentCellDirty AndAlso TypeOf g.CurrentCell Is DataGridViewCheckBoxCell Then
                g.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Friend Sub Grid_RowValidating(e As DataGridViewCellCancelEventArgs)
            If m_Syncing Then Return
            If Not EndRowEdit(e.RowIndex) Then e.Cancel = True
        End Sub

        Friend Sub SyncFocusFromGrid()
            If m_Syncing Then Return
            Dim g As DataGridView = GridControl.Grid
            If g.CurrentCell Is Nothing Then Return
            If Not g.ContainsFocus Then
                ' the grid moved its current cell by itself (shown, resized): the view's focus stands
                SyncFocus()
                Return
            End If
            Dim c As GridColumn = ColumnOf(g.CurrentCell.ColumnIndex)
            If c IsNot Nothing AndAlso c IsNot m_FocusedColumn Then
                m_FocusedColumn = c
            End If
            If g.CurrentCell.RowIndex <> m_FocusedRowHandle Then
                Dim prev As Integer = m_FocusedRowHandle
                m_FocusedRowHandle = g.CurrentCell.RowIndex
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, m_FocusedRowHandle))
            End If
        End Sub

        Friend Sub Grid_SelectionChanged()
            If m_Syncing OrElse IsCheckBoxSelect() Then Return
            Dim g As DataGridView = GridControl.Grid
            m_Selected.Clear()
            For Each r As DataGridViewRow In g.SelectedRows
                m_Selected.Add(r.Index)
            Next
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs(System.ComponentModel.CollectionChangeAction.Refresh, DevExpress.XtraGrid.GridControl.InvalidRowHandle))
            UpdateFooter()
        End Sub

        Friend Sub Grid_CellMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            ' the row clicked is the focused one, also where the grid did not hold the keyboard focus
            FocusedRowHandle = e.RowIndex
            Dim mouseArgs As New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            Dim rowClickArgs As New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(mouseArgs, e.RowIndex) With {.Column = c}
            RaiseEvent RowClick(Me, rowClickArgs)
            Dim button As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = If(c Is Nothing, Nothing, TryCast(GetCellEditor(e.RowIndex, c), DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit))
            If button IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso Not DevExpress.XtraGrid.GridCellPopupEditor.EditsItem(button) AndAlso button.Buttons.Count > 0 AndAlso TypeOf button IsNot DevExpress.XtraEditors.Repository.RepositoryItemDateEdit Then
                ' the button under the mouse; a cell showing one button (or none drawn) runs it wherever it is clicked
                Dim shown = CellButtons(button, New System.Drawing.Rectangle(0, 0, GridControl.Grid.Columns(e.ColumnIndex).Width, GridControl.Grid.Rows(e.RowIndex).Height))
                Dim pressed As DevExpress.XtraEditors.Controls.EditorButton = If(shown.Count = 0, button.Buttons(0), If(shown.Count = 1, shown(0).Key, shown.FirstOrDefault(Function(b) b.Value.Contains(e.X, e.Y)).Key))
                If pressed Is Nothing Then Return
                Dim bp As New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(pressed)
                ' raised once the grid's own click handling is done, as it still reads the clicked row,
                ' which a handler that reloads or empties the grid takes away
                GridControl.Grid.BeginInvoke(New Action(Sub()
                                                            button.RaiseButtonPressed(button, bp)
                                                            button.RaiseButtonClick(button, bp)
                                                            button.RaiseClick(button, EventArgs.Empty)
                                                        End Sub))
            End If
        End Sub

        ''' The shown buttons of a cell whose editor is a button edit (none for other editors).
        Private Shared Function ShownButtons(item As DevExpress.XtraEditors.Repository.RepositoryItem) As List(Of DevExpress.XtraEditors.Controls.EditorButton)
            If item Is Nothing OrElse item.GetType() IsNot GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit) Then Return New List(Of DevExpress.XtraEditors.Controls.EditorButton)
            Return DirectCast(item, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().Where(Function(b) b.Visible).ToList()
        End Function

        ''' A button's width in a cell: its own, else as wide as its caption needs in the grid's font (20 at least).
        Private Function ButtonWidth(b As DevExpress.XtraEditors.Controls.EditorButton) As Integer
            Return If(b.Width > 0, b.Width, Math.Max(20, TextRenderer.MeasureText(If(b.Caption, ""), GridControl.Grid.Font).Width + 4))
        End Function

        Friend Function ButtonsWidth(item As DevExpress.XtraEditors.Repository.RepositoryItem) As Integer
            Return ShownButtons(item).Sum(Function(b) ButtonWidth(b))
        End Function

        ''' Where a button edit's shown buttons stand in a cell, side by side: those on the left from its left edge,
        ''' the others up to its right edge, each at its width, all narrowed alike where they don't fit.
        Friend Function CellButtons(item As DevExpress.XtraEditors.Repository.RepositoryItem, bounds As System.Drawing.Rectangle) As List(Of KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, System.Drawing.Rectangle))
            Dim result As New List(Of KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, System.Drawing.Rectangle))
            Dim shown As List(Of DevExpress.XtraEditors.Controls.EditorButton) = ShownButtons(item)
            If shown.Count = 0 Then Return result
            Dim scale As Double = Math.Min(1.0, bounds.Width / ButtonsWidth(item))
            Dim x As Integer = bounds.Left
            Dim rightStart As Integer = bounds.Right - CInt(shown.Where(Function(b) Not b.IsLeft).Sum(Function(b) ButtonWidth(b)) * scale)
            For Each b In shown.OrderBy(Function(s) If(s.IsLeft, 0, 1))
                If Not b.IsLeft Then x = Math.Max(x, rightStart)
                Dim w As Integer = CInt(ButtonWidth(b) * scale)
                result.Add(New KeyValuePair(Of DevExpress.XtraEditors.Controls.EditorButton, System.Drawing.Rectangle)(b, New System.Drawing.Rectangle(x, bounds.Top, w, bounds.Height)))
                x += w
            Next
            Return result
        End Function

        Friend Sub Grid_ColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing OrElse Not AllowSort(c) Then Return
            Dim order = If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            For Each other In Columns
                If other IsNot c AndAlso other.GroupIndex < 0 Then other.SortOrderRaw = DevExpress.Data.ColumnSortOrder.None
            Next
            c.SortOrderRaw = order
            ApplySortAndFilter()
            SyncColumns()
            SyncRows()
        End Sub

        Protected Friend Overridable Function AllowSort(c As GridColumn) As Boolean
            Return c.OptionsColumn.AllowSort <> DefaultBoolean.False
        End Function

        Friend Sub Grid_MouseUp(e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = CalcHitInfo(e.Location)
            Dim menu As New DevExpress.XtraGrid.Menu.GridViewMenu(TryCast(Me, DevExpress.XtraGrid.Views.Grid.GridView))
            Dim a As New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(menu, hi, e.Location)
            RaiseEvent PopupMenuShowing(Me, a)
            If a.Allow AndAlso a.Menu IsNot Nothing AndAlso a.Menu.Items.Count > 0 Then a.Menu.ShowPopup(GridControl, e.Location)
        End Sub

        Public Function CalcHitInfo(pt As System.Drawing.Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Dim hi As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo() With {.HitPoint = pt, .View = Me}
            If GridControl Is Nothing Then Return hi
            Dim g As DataGridView = GridControl.Grid
            Dim p As System.Drawing.Point = pt - New System.Drawing.Size(g.Left, g.Top)
            Dim h As DataGridView.HitTestInfo = g.HitTest(p.X, p.Y)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    hi.RowHandle = h.RowIndex
                    hi.Column = ColumnOf(h.ColumnIndex)
                    hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowCell
                Case DataGridViewHitTestType.RowHeader
                    hi.RowHandle = h.RowIndex
                    hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowIndicator
                Case DataGridViewHitTestType.ColumnHeader
                    hi.Column = ColumnOf(h.ColumnIndex)
                    hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column
                ' In this stub, any spot other than a cell, row header or column header is
                ' reported as an empty row; in DevExpress, hit information also tells apart areas
                ' such as the footer and the group panel.
                Case Else
                    hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow
            End Select
            Return hi
        End Function

        Public Function CalcHitInfo(x As Integer, y As Integer) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Return CalcHitInfo(New System.Drawing.Point(x, y))
        End Function

        ''' Colours of a cell: the column's cell appearance, format conditions and rules, then RowStyle and RowCellStyle.
        Friend Function GetCellAppearance(rowHandle As Integer, column As GridColumn) As AppearanceObject
            Dim ap As New AppearanceObject()
            If column IsNot Nothing Then MergeAppearance(ap, column.AppearanceCell)
            For Each fc In FormatConditions
                If fc.Enabled AndAlso (fc.ApplyToRow OrElse fc.Column Is Nothing OrElse fc.Column Is column) AndAlso fc.IsMet(Me, rowHandle) Then MergeAppearance(ap, fc.Appearance)
            Next
            For Each fr In FormatRules
                If Not fr.Enabled Then Continue For
                Dim target As GridColumn = If(fr.ColumnApplyTo, fr.Column)
                If fr.ApplyToRow OrElse target Is column Then
                    Dim rap As AppearanceObject = fr.GetAppearanceIfMet(Me, rowHandle)
                    If rap IsNot Nothing Then MergeAppearance(ap, rap)
                End If
            Next
            Dim rs As New DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs(rowHandle, ap, Nothing)
            RaiseEvent RowStyle(Me, rs)
            If column IsNot Nothing Then
                Dim cs As New DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column), ap)
                RaiseEvent RowCellStyle(Me, cs)
            End If
            Return ap
        End Function

        Private Shared Sub MergeAppearance(target As AppearanceObject, source As AppearanceObject)
            If source Is Nothing Then Return
            If source.BackColor <> System.Drawing.Color.Empty Then target.BackColor = source.BackColor
            If source.ForeColor <> System.Drawing.Color.Empty Then target.ForeColor = source.ForeColor
            If source.Options.UseFont Then target.Font = source.Font
        End Sub

        Friend Sub Grid_CellFormatting(e As DataGridViewCellFormattingEventArgs)
            If Not IsValidRowHandle(e.RowIndex) OrElse (IsCheckBoxSelect() AndAlso e.ColumnIndex = 0) Then Return
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            If TypeOf GridControl.Grid.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                e.Value = GetDisplayText(e.RowIndex, c, GetRowCellValue(e.RowIndex, c))
                e.FormattingApplied = True
            End If
            Dim ap As AppearanceObject = GetCellAppearance(e.RowIndex, c)
            If ap.BackColor <> System.Drawing.Color.Empty AndAlso ap.BackColor.A > 0 Then e.CellStyle.BackColor = ap.BackColor
            If ap.ForeColor <> System.Drawing.Color.Empty Then e.CellStyle.ForeColor = ap.ForeColor
            If ap.Options.UseFont Then e.CellStyle.Font = ap.Font
            Select Case c.AppearanceCell.TextOptions.HAlignment
                Case HorzAlignment.Far : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case HorzAlignment.Center : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Near : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
        End Sub

        Friend ReadOnly Property HasCustomDrawCell As Boolean
            Get
                Return CustomDrawCellEvent IsNot Nothing
            End Get
        End Property

        Friend Sub Grid_CellPainting(e As DataGridViewCellPaintingEventArgs)
            If e.ColumnIndex = -1 AndAlso IsValidRowHandle(e.RowIndex) AndAlso CustomDrawRowIndicatorEvent IsNot Nothing Then
                Dim ri As New DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs(e.RowIndex, e.Graphics, e.CellBounds, New AppearanceObject()) With {.Info = New DevExpress.XtraGrid.Views.Grid.IndicatorObjectInfoArgs()}
                RaiseEvent CustomDrawRowIndicator(Me, ri)
                If Not ri.Handled AndAlso ri.Info.DisplayText <> "" Then
                    e.PaintBackground(e.CellBounds, False)
                    TextRenderer.DrawText(e.Graphics, ri.Info.DisplayText, e.CellStyle.Font, e.CellBounds, e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
                End If
                e.Handled = True
                Return
            End If
            Dim buttons = If(IsValidRowHandle(e.RowIndex) AndAlso ColumnOf(e.ColumnIndex) IsNot Nothing, CellButtons(GetCellEditor(e.RowIndex, ColumnOf(e.ColumnIndex)), e.CellBounds), Nothing)
            If buttons IsNot Nothing AndAlso buttons.Count > 0 Then
                e.Paint(e.CellBounds, DataGridViewPaintParts.All)
                For Each b In buttons
                    ButtonRenderer.DrawButton(e.Graphics, b.Value, DevExpress.XtraEditors.ButtonEdit.ButtonText(b.Key), GridControl.Grid.Font, False, VisualStyles.PushButtonState.Normal)
                Next
                e.Handled = True
                Return
            End If
            If CustomDrawCellEvent Is Nothing OrElse Not IsValidRowHandle(e.RowIndex) Then Return
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim ap As New AppearanceObject() With {.BackColor = e.CellStyle.BackColor, .ForeColor = e.CellStyle.ForeColor}
            Dim text As String = Convert.ToString(e.FormattedValue)
            Dim a As New RowCellCustomDrawEventArgs(e.RowIndex, c, GetRowCellValue(e.RowIndex, c), text, e.Graphics, e.CellBounds, ap) With {.Cache = New DevExpress.Utils.Drawing.GraphicsCache(e.Graphics)}
            RaiseEvent CustomDrawCell(Me, a)
            If a.Handled Then
                e.Handled = True
            Else
                e.CellStyle.BackColor = ap.BackColor
                e.CellStyle.ForeColor = ap.ForeColor
                If a.DisplayText <> text Then
                    e.PaintBackground(e.CellBounds, True)
                    TextRenderer.DrawText(e.Graphics, a.DisplayText, e.CellStyle.Font, e.CellBounds, ap.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                    e.Handled = True
                End If
            End If
        End Sub

        ' ---------- export and print ----------

        ''' The visible columns and rows as the user sees them.
        Friend Function GetExportColumns() As List(Of GridColumn)
            Return GetDisplayColumns()
        End Function

        Public Overrides Sub ExportToXlsx(filePath As String)
            DevExpress.XtraGrid.GridExport.ToXlsx(Me, filePath)
        End Sub

        Public Overloads Sub ExportToXlsx(stream As IO.Stream, options As DevExpress.XtraPrinting.XlsxExportOptionsEx)
            ' Only the sheet name is taken from the options in this stub; in DevExpress, the other
            ' export options also apply.
            DevExpress.XtraGrid.GridExport.ToXlsx(Me, Nothing, stream, If(options Is Nothing, Nothing, options.SheetName))
        End Sub

        Public Overrides Sub ExportToXls(filePath As String)
            DevExpress.XtraGrid.GridExport.ToXls(Me, filePath)
        End Sub

        Public Overrides Sub ExportToCsv(filePath As String)
            DevExpress.XtraGrid.GridExport.ToCsv(Me, filePath)
        End Sub

        Public Overrides Sub ExportToPdf(filePath As String)
            DevExpress.XtraGrid.GridExport.ToPdf(Me, filePath)
        End Sub

        Public Overrides Sub ShowPrintPreview()
            DevExpress.XtraGrid.GridExport.Preview(Me)
        End Sub

        Public Overrides Sub Print()
            ' In this stub, Print opens the preview window; in DevExpress, Print sends the view
            ' straight to the printer.
            DevExpress.XtraGrid.GridExport.Preview(Me)
        End Sub
    End Class
End Namespace
