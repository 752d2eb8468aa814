' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LookUpEditBase (a look-up on a ComboBox filled from Properties.DataSource; EditValue is the ValueMember of the row picked).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        ' The rows shown in the combo box, in its order.
        Private m_rows As IList = New ArrayList()
        Private m_listDirty As Boolean = True
        Private m_boundList As IBindingList
        Private m_refreshPosted As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New InnerComboBox() With {.DropDownStyle = ComboBoxStyle.DropDown, .IntegralHeight = False}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Public Event ProcessNewValue As ProcessNewValueEventHandler

        Protected Friend Overrides Sub PropertiesChanged()
            HookList()
            m_listDirty = True
            MyBase.PropertiesChanged()
        End Sub

        ' Watches a bindable data source, so rows added later show in the list.
        Private Sub HookList()
            Dim l As IBindingList = Nothing
            If Properties.DataSource IsNot Nothing Then l = TryCast(Properties.GetRows(), IBindingList)
            If l Is m_boundList Then Return
            If m_boundList IsNot Nothing Then RemoveHandler m_boundList.ListChanged, AddressOf List_Changed
            m_boundList = l
            If m_boundList IsNot Nothing Then AddHandler m_boundList.ListChanged, AddressOf List_Changed
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            m_listDirty = True
            If m_refreshPosted OrElse Not IsHandleCreated Then Return
            m_refreshPosted = True
            Try
                BeginInvoke(New MethodInvoker(Sub()
                                                  m_refreshPosted = False
                                                  UpdateDisplay()
                                              End Sub))
            Catch ex As Exception
                m_refreshPosted = False
            End Try
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            UpdateDisplay()
        End Sub

        ' Reads the data source into the combo box.
        Public Sub RefreshList()
            m_rows = Properties.GetRows()
            Dim texts As New List(Of String)(m_rows.Count)
            For Each r As Object In m_rows
                texts.Add(Properties.GetRowDisplayText(r))
            Next
            SetComboItems(texts)
            If InnerCombo IsNot Nothing Then
                InnerCombo.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
                If Properties.PopupWidth > 0 Then InnerCombo.DropDownWidth = Math.Max(Properties.PopupWidth, Width)
            End If
            m_listDirty = False
        End Sub

        ' The data source row shown at list entry index.
        Protected Function GetListRow(index As Integer) As Object
            If m_rows Is Nothing OrElse index < 0 OrElse index >= m_rows.Count Then Return Nothing
            Return m_rows(index)
        End Function

        Private Sub EnsureList()
            If m_rows Is Nothing OrElse m_listDirty OrElse m_rows.Count <> Properties.GetRows().Count Then RefreshList()
        End Sub

        Private Function IndexOfKey(key As Object) As Integer
            If key Is Nothing OrElse IsDBNull(key) Then Return -1
            For i As Integer = 0 To m_rows.Count - 1
                If RepositoryItemLookUpEditBase.ValuesEqual(Properties.GetKeyValue(m_rows(i)), key) Then Return i
            Next
            Return -1
        End Function

        Private Function IndexOfText(text As String) As Integer
            For i As Integer = 0 To m_rows.Count - 1
                If String.Equals(Properties.GetRowDisplayText(m_rows(i)), text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ' The first row whose text starts with what was typed, as completion while typing finds it.
        Private Function IndexOfPrefix(text As String) As Integer
            For i As Integer = 0 To m_rows.Count - 1
                If Properties.GetRowDisplayText(m_rows(i)).StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub UpdateDisplay()
            If InnerCombo Is Nothing Then Return
            EnsureList()
            Dim i As Integer = IndexOfKey(m_editValue)
            Dim t As String = ""
            If i < 0 AndAlso m_editValue IsNot Nothing AndAlso Not IsDBNull(m_editValue) AndAlso Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.True Then t = m_editValue.ToString()
            ShowComboEntry(i, t)
        End Sub

        Protected Overrides Sub OnBeforePopup()
            RefreshList()
            UpdateDisplay()
        End Sub

        ''' <summary>
        ''' Typing does nothing here until Enter is pressed or the editor is left, unlike the
        ''' suite's AutoComplete search mode, which completes the text and moves to the matching row
        ''' as each key is typed.
        ''' </summary>
        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        Protected Overrides Sub OnListItemPicked(index As Integer)
            If index < 0 OrElse index >= m_rows.Count Then Return
            SetEditValueCore(Properties.GetKeyValue(m_rows(index)), True)
        End Sub

        Protected Overrides Sub CommitText()
            If InnerCombo Is Nothing OrElse m_updating > 0 OrElse Properties.ReadOnly Then Return
            EnsureList()
            Dim text As String = InnerCombo.Text
            Dim cur As Integer = IndexOfKey(m_editValue)
            If cur >= 0 AndAlso Properties.GetRowDisplayText(m_rows(cur)) = text Then Return
            If text = "" Then
                SetEditValueCore(Nothing, True)
                Return
            End If
            Dim i As Integer = IndexOfText(text)
            If i < 0 AndAlso Properties.SearchMode <> SearchMode.OnlyInPopup Then i = IndexOfPrefix(text)
            If i >= 0 Then
                SetEditValueCore(Properties.GetKeyValue(m_rows(i)), False)
                Return
            End If
            Dim e As New ProcessNewValueEventArgs(text)
            RaiseEvent ProcessNewValue(Me, e)
            Properties.RaiseProcessNewValue(Me, e)
            If e.Handled Then
                RefreshList()
                Dim shown As String = If(e.DisplayValue Is Nothing, text, e.DisplayValue.ToString())
                i = IndexOfText(shown)
                If i < 0 AndAlso Properties.SearchMode <> SearchMode.OnlyInPopup Then i = IndexOfPrefix(shown)
                If i >= 0 Then
                    SetEditValueCore(Properties.GetKeyValue(m_rows(i)), False)
                    Return
                End If
            End If
            If Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.True Then
                SetEditValueCore(If(e.DisplayValue, text), False)
            Else
                UpdateDisplay()
            End If
        End Sub

        Protected Overrides Sub SetText(value As String)
            EnsureList()
            Dim i As Integer = IndexOfText(If(value, ""))
            If i >= 0 Then
                EditValue = Properties.GetKeyValue(m_rows(i))
            ElseIf String.IsNullOrEmpty(value) Then
                EditValue = Nothing
            ElseIf InnerCombo IsNot Nothing Then
                m_updating += 1
                InnerCombo.Text = value
                m_updating -= 1
            End If
        End Sub

        ' The row of the data source that EditValue names (a DataRowView for a table).
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(m_editValue)
        End Function

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Return Properties.GetDataSourceRowByKeyValue(keyValue)
        End Function

        ' The value of a field of the row that EditValue names.
        Public Function GetColumnValue(fieldName As String) As Object
            Dim r As Object = GetSelectedDataRow()
            If r Is Nothing Then Return Nothing
            Return RepositoryItemLookUpEditBase.GetFieldValue(r, fieldName)
        End Function

        Public Function GetColumnValue(column As LookUpColumnInfo) As Object
            Return GetColumnValue(column.FieldName)
        End Function

        ' The position in the data source of the row that EditValue names.
        Public Property ItemIndex As Integer
            Get
                Return Properties.GetIndexByKeyValue(m_editValue)
            End Get
            Set(value As Integer)
                Dim rows As IList = Properties.GetRows()
                If value >= 0 AndAlso value < rows.Count Then
                    EditValue = Properties.GetKeyValue(rows(value))
                Else
                    EditValue = Nothing
                End If
            End Set
        End Property
    End Class
End Namespace
