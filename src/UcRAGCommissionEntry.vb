' Lets the user browse, edit, delete and export agent miscellaneous commission transactions shown
' in a grid. The constructor fills the source lookup and both date editors. The search button
' copies those editor values into the source, startDate and endDate fields.
' LoadAllAgentMiscCommTrn then uses those fields to fetch a DataTable from the SDFCP service,
' append a Boolean Delete column, bind it and rebuild the grid's column editors. Save sends the
' bound table's pending changes, and delete sends the flagged rows; both reload afterwards so the
' table starts with fresh row states.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFCP

Public Class UcRAGCommissionEntry
    ''' <summary>
    ''' Bound table, replaced on each load; its row states drive both saving and the modified-row
    ''' highlight.
    ''' </summary>
    Private _agentMiscCommTrn As New DataTable
    ''' <summary>
    ''' Kept so the previous delete editor can be unhooked and removed before a new one is
    ''' registered on each grid setup.
    ''' </summary>
    Private _deleteButton As RepositoryItemButtonEdit
    Private Const MiscCommSourceAttributeCode = "MiscCommSource"
    ''' <summary>
    ''' Filter values set by the search button and reused by refresh, save and delete reloads; until
    ''' the first search they are Nothing, which compares equal to "" in the loader and shows the
    ''' incomplete-filter message.
    ''' </summary>
    Private source As String
    Private startDate As String
    Private endDate As String

    Public Sub New()

        InitializeComponent()
        ' Each loader shows and closes the wait form itself, so the source lookup and the dates
        ' are filled one after the other.
        LoadComboSource(CmbSource)
        LoadStartEndDateCombo()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        LoadAllAgentMiscCommTrn()
    End Sub

    Private Sub btnExportToExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            If _agentMiscCommTrn Is Nothing OrElse _agentMiscCommTrn.Rows.Count = 0 Then
                MessageBox.Show("No data available to export.", "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "Excel Files|*.xlsx"
            saveFileDialog.Title = "Agent miscellaneous commission transactions"

            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' The first grid column is hidden only for the export, and Finally restores its
                ' earlier visibility even if ExportToXlsx throws.
                Dim firstColumn = AgentMiscCommTrnGridView.Columns(0)
                Dim isVisible As Boolean = firstColumn.Visible

                firstColumn.Visible = False

                Try
                    AgentMiscCommTrnGridControl.ExportToXlsx(saveFileDialog.FileName)
                Finally
                    firstColumn.Visible = isVisible
                End Try

                MessageBox.Show("Data exported successfully.", "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            HandleException(ex)
        End Try
    End Sub

    Private Sub AddRecordBtn_Click(sender As Object, e As EventArgs) Handles AddRecordBtn.Click

        Try
            ' The dialog is modal and the grid is not reloaded when it closes, so new records
            ' appear only after the next refresh or search.
            Using form As New FormRAGCommissionNewEntry
                form.ShowDialog()

            End Using
        Catch ex As Exception
            HandleException(ex)
        End Try

    End Sub

    Private Sub LoadStartEndDateCombo()
        Try
            ShowWaitForm(True)

            ' Both editors start on the same date from the utility service, so the initial range
            ' covers a single day.
            Dim defaultDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            StartDateEdit.EditValue = defaultDate
            EndDateEdit.EditValue = defaultDate

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try
    End Sub
    ''' <summary>
    ''' Display and value are both the attribute code, so EditValue is either a code or the literal
    ''' "All" from the extra first row.
    ''' </summary>
    Private Sub LoadComboSource(combo As LookUpEdit)
        Try
            ShowWaitForm(True)
            Dim agentAttributes = GetAgentAttributes(True)
            combo.Properties.DataSource = agentAttributes
            combo.Properties.DisplayMember = "AgentAttribute"
            combo.Properties.ValueMember = "AgentAttribute"

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Copies the code and description of each service row for the MiscCommSource attribute into a
    ''' new two-column table, optionally preceded by an "All"/"All Sources" row. For example, three
    ''' service rows give four rows for the filter lookup and three for the grid editor.
    ''' </summary>
    Private Function GetAgentAttributes(includeAllRow As Boolean) As DataTable
        Try
            ShowWaitForm(True)

            Dim originalData As DsProAgyBo._AgentAttributeSdfDataTable = FendarenServices.SDFCPService.GetAgentAttributeByAttributeCode(MiscCommSourceAttributeCode)
            Dim filteredData As New DataTable()
            filteredData.Columns.Add("AgentAttribute", GetType(String))
            filteredData.Columns.Add("Description", GetType(String))
            If includeAllRow Then
                Dim allRow As DataRow = filteredData.NewRow()
                allRow("AgentAttribute") = "All"
                allRow("Description") = "All Sources"
                filteredData.Rows.Add(allRow)
            End If
            For Each row As DataRow In originalData.Rows
                filteredData.Rows.Add(row("AgentAttribute"), row("Description"))
            Next
            Return filteredData
        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try
    End Function

    ''' <summary>
    ''' Checks the stored filter before calling the service: a missing value, an unparseable date or
    ''' a start after the end each stop with a message. Parsing is only for validation; the original
    ''' strings are what the service receives.
    ''' </summary>
    Private Sub LoadAllAgentMiscCommTrn()

        Try
            If source = "" OrElse startDate = "" OrElse endDate = "" Then
                MessageBox.Show("Please complete filter.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim start As Date
            Dim [end] As Date

            If Not Date.TryParse(startDate, start) OrElse Not Date.TryParse(endDate, [end]) Then
                MessageBox.Show("Invalid date format. Please enter valid dates.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            If start > [end] Then
                MessageBox.Show("Start date cannot be later than the end date.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ShowWaitForm(True)

            _agentMiscCommTrn = FendarenServices.SDFCPService.GetAgentMiscCommTrnByFilter(source, startDate, endDate)
            AddDeleteRowColumn(_agentMiscCommTrn)
            ' Clearing DataSource first makes the grid rebind to the new table, including its new
            ' Delete column.
            AgentMiscCommTrnGridControl.DataSource = Nothing
            AgentMiscCommTrnGridControl.DataSource = _agentMiscCommTrn

            ' Column setup runs after binding because every step looks grid columns up by field
            ' name.
            SetupGridView()

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' The default of False leaves every fetched row unmarked until the delete handler sets it.
    ''' Adding a second Delete column to the same table would throw, and the loader only calls this
    ''' on a newly fetched table.
    ''' </summary>
    Private Function AddDeleteRowColumn(dataTable As DataTable) As DataTable

        Dim newColumn As New DataColumn("Delete", GetType(Boolean)) With {
                .DefaultValue = False
            }

        dataTable.Columns.Add(newColumn)

        Return dataTable
    End Function

    ''' <summary>
    ''' Removing the handler before adding it keeps the AddHandler subscription from growing with
    ''' each reload.
    ''' </summary>
    Private Sub SetupGridView()
        DisableEditForColumns()
        ChangeColumnsName()
        HideColumns()

        SetUpSourceCombobox()
        SetUpDeleteButton()
        SetUpqAgentCodeCombobox()
        SetUpCurrencyCombobox()
        AgentMiscCommTrnGridView.OptionsView.ShowGroupPanel = False
        RemoveHandler AgentMiscCommTrnGridView.RowStyle, AddressOf AgentMiscCommTrnGridView_RowStyle
        AddHandler AgentMiscCommTrnGridView.RowStyle, AddressOf AgentMiscCommTrnGridView_RowStyle
    End Sub

    ''' <summary>
    ''' Makes the Delete cell a narrow, captionless delete-glyph button with text entry disabled, so
    ''' clicking it raises ButtonClick instead of editing the Boolean.
    ''' </summary>
    Private Sub SetUpDeleteButton()
        If AgentMiscCommTrnGridView.Columns("Delete") IsNot Nothing Then
            AgentMiscCommTrnGridView.Columns("Delete").Width = 40
            AgentMiscCommTrnGridView.Columns("Delete").OptionsColumn.ShowCaption = False
        End If

        If _deleteButton IsNot Nothing Then
            RemoveHandler _deleteButton.ButtonClick, AddressOf DeleteButton_ButtonClick
            AgentMiscCommTrnGridControl.RepositoryItems.Remove(_deleteButton)
        End If

        Dim deleteButton As New RepositoryItemButtonEdit()
        deleteButton.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
        deleteButton.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        AddHandler deleteButton.ButtonClick, AddressOf DeleteButton_ButtonClick
        ' No null check is needed here because AddDeleteRowColumn has added Delete to every loaded
        ' table.
        AgentMiscCommTrnGridView.Columns("Delete").ColumnEdit = deleteButton
        AgentMiscCommTrnGridControl.RepositoryItems.Add(deleteButton)
        _deleteButton = deleteButton


    End Sub
    ''' <summary>
    ''' The grid editor uses the list without "All", so a row can only be given a real attribute
    ''' code; NullText shows in empty cells.
    ''' </summary>
    Private Sub SetUpSourceCombobox()
        Dim sourceCombo As New RepositoryItemLookUpEdit()
        sourceCombo.DataSource = GetAgentAttributes(False)
        sourceCombo.DisplayMember = "AgentAttribute"
        sourceCombo.ValueMember = "AgentAttribute"
        sourceCombo.NullText = "Select Source"

        AgentMiscCommTrnGridView.Columns("Source").ColumnEdit = sourceCombo
        AgentMiscCommTrnGridControl.RepositoryItems.Add(sourceCombo)
    End Sub

    Private Sub SetUpCurrencyCombobox()
        Dim combo As New RepositoryItemLookUpEdit()

        ' QuickCMBLoad fills the editor from the CURRENCYSDF list, and the editor is attached only
        ' when the table has a Currency column.
        ModClientUtility.QuickCMBLoad("CURRENCYSDF", combo, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)

        If AgentMiscCommTrnGridView.Columns("Currency") IsNot Nothing Then
            AgentMiscCommTrnGridView.Columns("Currency").ColumnEdit = combo
            AgentMiscCommTrnGridControl.RepositoryItems.Add(combo)
        End If

    End Sub

    Private Sub SetUpqAgentCodeCombobox()
        Dim combo As New RepositoryItemLookUpEdit

        ' QuickCMBLoad fills the editor from the AGENTSDF list, and the editor is attached only
        ' when the table has a qAgentCode column.
        ModClientUtility.QuickCMBLoad("AGENTSDF", combo, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)

        If AgentMiscCommTrnGridView.Columns("qAgentCode") IsNot Nothing Then
            AgentMiscCommTrnGridView.Columns("qAgentCode").ColumnEdit = combo
            AgentMiscCommTrnGridControl.RepositoryItems.Add(combo)
        End If
    End Sub
    ''' <summary>
    ''' These columns are looked up without a null check, so the fetched table must contain TrnID,
    ''' Contract and TrnDate.
    ''' </summary>
    Private Sub DisableEditForColumns()
        With AgentMiscCommTrnGridView
            .Columns("TrnID").OptionsColumn.AllowEdit = False
            .Columns("Contract").OptionsColumn.AllowEdit = False
            .Columns("TrnDate").OptionsColumn.AllowEdit = False
        End With
    End Sub
    Private Sub ChangeColumnsName()
        With AgentMiscCommTrnGridView
            .Columns("TrnID").Caption = "Transaction ID"
            .Columns("qAgentCode").Caption = "Agent Code"
            .Columns("CommAmt").Caption = "Commission Amount"
            .Columns("MCommAmt").Caption = "Commission Amount (MYR)"
        End With
    End Sub
    ''' <summary>
    ''' Columns are hidden only when present, so a table without some of these fields still loads.
    ''' </summary>
    Private Sub HideColumns()
        Dim columnsToHide As String() = {
        "CalcFlag",
        "Map_Dealer",
        "Map_DlrSubCd",
        "KeyInDate",
        "KeyInBy"
         }

        For Each columnName As String In columnsToHide
            If AgentMiscCommTrnGridView.Columns(columnName) IsNot Nothing Then
                AgentMiscCommTrnGridView.Columns(columnName).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A row turns light yellow only when it is Modified and some column other than Delete differs
    ''' between its original and current versions. Editing a cell and typing the old value back
    ''' leaves the row Modified but unhighlighted.
    ''' </summary>
    Private Sub AgentMiscCommTrnGridView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles AgentMiscCommTrnGridView.RowStyle

        Try

            Dim row As DataRow = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetDataRow(e.RowHandle), DataRow)

            If row IsNot Nothing AndAlso row.RowState = DataRowState.Modified Then

                For Each column As DataColumn In row.Table.Columns
                    If column.ColumnName <> "Delete" AndAlso row.HasVersion(DataRowVersion.Original) AndAlso row.HasVersion(DataRowVersion.Current) Then
                        If Not Object.Equals(row(column.ColumnName, DataRowVersion.Original), row(column.ColumnName, DataRowVersion.Current)) Then

                            e.Appearance.BackColor = Color.LightYellow
                            e.Appearance.ForeColor = Color.Black
                            Exit For
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            HandleException(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the focused row's Delete flag, copies every row flagged True into a typed table, sends
    ''' it to the service, then reloads.
    ''' </summary>
    Private Sub DeleteButton_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim gridView = AgentMiscCommTrnGridView
            Dim rowHandle = gridView.FocusedRowHandle
            Dim deleteRowDataTable As New DsProAgyBo._AgentMiscCommTrnDataTable()

            ' Negative handles do not refer to data rows, so nothing is deleted and no prompt is
            ' shown.
            If rowHandle < 0 Then Return

            Dim result = MessageBox.Show("Are you sure you want to delete this row?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                Dim row = gridView.GetDataRow(rowHandle)

                If row IsNot Nothing AndAlso row.Table.Columns.Contains("Delete") Then
                    row("Delete") = True
                End If
                ' Select gathers every row whose flag is True, not just the focused one; each
                ' reload starts all flags at False again.
                For Each row4Delete As DataRow In _agentMiscCommTrn.Select("Delete = True")
                    deleteRowDataTable.ImportRow(row4Delete)
                Next

                ShowWaitForm(True)

                FendarenServices.SDFCPService.DeleteAgentMiscCommTrn(deleteRowDataTable)

                ' AcceptChanges also marks any unsaved edits in other rows as unchanged, and the
                ' reload that follows replaces them with service data.
                _agentMiscCommTrn.AcceptChanges()
                MessageBox.Show("Selected row have been deleted.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                LoadAllAgentMiscCommTrn()
            End If
        Catch ex As Exception
            HandleException(ex)

        Finally
            ShowWaitForm(False)

        End Try
    End Sub

    Private Sub SearchBtn_Click(sender As Object, e As EventArgs) Handles SearchBtn.Click
        Try
            ShowWaitForm(True)

            ' Choosing the "All" row sends the string "%%" in place of an attribute code; a date
            ' editor's Date value becomes a current-culture string, which TryParse in the loader
            ' reads back with the same culture.
            source = If(CmbSource.EditValue?.ToString = "All", "%%", CmbSource.EditValue?.ToString)
            startDate = StartDateEdit.EditValue?.ToString()
            endDate = EndDateEdit.EditValue?.ToString()

            ' Source is not checked here; LoadAllAgentMiscCommTrn checks all three values again.
            If startDate = "" OrElse endDate = "" Then
                MessageBox.Show("Please complete filter.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            LoadAllAgentMiscCommTrn()

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try

    End Sub
    Private Sub SaveBtn_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            ' GetChanges returns Nothing when no row is added, modified or deleted, which leads to
            ' the "No changes found" branch; the returned table still carries the Delete column.
            Dim changes As DataTable = _agentMiscCommTrn.GetChanges()

            If changes IsNot Nothing Then
                Dim result As DialogResult = MessageBox.Show("Are you sure you want to save the selected rows?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    ShowWaitForm(True)

                    FendarenServices.SDFCPService.UpdateAgentMiscCommTrn(changes)
                    _agentMiscCommTrn.AcceptChanges()
                    MessageBox.Show("Changes Saved.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LoadAllAgentMiscCommTrn()
                End If
            Else
                MessageBox.Show("No changes found.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            HandleException(ex)
        Finally
            ShowWaitForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Closing before showing keeps a single wait form when calls nest, such as the loader running
    ''' inside search; CloseForm(False) does not throw when no form is open.
    ''' </summary>
    Private Sub ShowWaitForm(show As Boolean)
        Try
            If show Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)

            End If
        Catch ex As Exception
            HandleException(ex)

        End Try
    End Sub
    ''' <summary>
    ''' The Enterprise Library policy "PresentationPolicy" decides the outcome: True wraps and
    ''' rethrows the exception, False swallows it and the caller continues after its Catch.
    ''' </summary>
    Private Sub HandleException(ex As Exception)

        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

            Throw New ApplicationException("An error occurred in the application.", ex)
        End If
    End Sub

    ''' <summary>
    ''' The upload dialog is modal and the grid is not reloaded after it closes.
    ''' </summary>
    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        Try
            Using Form As New FormRAGAgentCommEntry

                Form.ShowDialog()
            End Using

        Catch ex As Exception
            HandleException(ex)

        End Try

    End Sub

End Class
