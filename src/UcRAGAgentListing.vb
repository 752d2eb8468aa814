' Shows agent listings in a master-detail grid for a chosen agent and closing-date range, and
' exports them to Excel or to print. A search resets the shared DataSet and loads the agent table
' as the master. It then fetches seven detail tables from the service, trims each to its kept
' columns, drops rows whose agent code has no master row, and relates each table to the master by
' qAgentCode so the grid shows it as a detail level. Row clicks on four detail levels open a
' transaction-details form. An image column on the master view builds hidden per-table grids
' filtered to one agent and merges their exports into one workbook. The fields holding the fetched
' tables are shared by search, export and row-click handling, so a search must run before those
' give results.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports FendarenServiceRef

Public Partial Class UcRAGAgentListing
    ''' <summary>
    ''' Holds the master table and every detail table while they are shown. The relations in it give
    ''' the grid its detail levels, and ResetDataSet empties it before each search.
    ''' </summary>
    Dim DS As New DataSet
    ''' <summary>
    ''' The master table's qAgentCode column, set by LoadAgent and used as the parent key of every
    ''' relation that LoadTab adds.
    ''' </summary>
    Dim keyColumn As DataColumn
    ''' <summary>
    ''' Business date fetched once when the control is created; the default date range is derived
    ''' from it.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Agent code of the last search, or "%%" for the all-agents entry; passed to every service
    ''' query and to the details form.
    ''' </summary>
    Dim qAgentCode As String
    ''' <summary>
    ''' Start and end of the searched range, copied from the date pickers by BtnSearch_Click.
    ''' </summary>
    Dim dtCloseDate, dt3mthCloseDate As Date
    ''' <summary>
    ''' The last fetched tables. They are the same objects added to DS, so ResetDataSet's Clear also
    ''' empties their rows.
    ''' </summary>
    Dim DTAgent, DTAgentAccHst, DTAgentOverride, DTAgentTrn, DTAgentTrailerHst,
        DTAgentWrapFee, DTAgentManagementFee, DTLodgement As DataTable

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Default range runs from three months before the date returned for dtBizDate up to that
        ' date.
        dtpStartDate.DateTime = FendarenServices.UtilityService.GetAgencyLstCLoseDate(dtBizDate).AddMonths(-3)
        dtpEndDate.DateTime = FendarenServices.UtilityService.GetAgencyLstCLoseDate(dtBizDate)
    End Sub

    ''' <summary>
    ''' Each of these four handlers passes its level's fixed code to GridViewHandleRowClick, which
    ''' forwards it to the details form; LoadTab wires them to detail views by table name.
    ''' </summary>
    Private Sub GridViewAgentWrapFee_RowClick(sender As Object, e As RowClickEventArgs)
        GridViewHandleRowClick(sender, e, "WRF")
    End Sub

    Private Sub GridViewAgentTrailerHst_RowClick(sender As Object, e As RowClickEventArgs)
        GridViewHandleRowClick(sender, e, "TRF")
    End Sub

    Private Sub GridViewAgentManagementFee_RowClick(sender As Object, e As RowClickEventArgs)
        GridViewHandleRowClick(sender, e, "MNG")
    End Sub

    Private Sub GridViewAgentLodgement_RowClick(sender As Object, e As RowClickEventArgs)
        GridViewHandleRowClick(sender, e, "LOD")
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Clears the chosen agent and sets the start six months before the same end date. The
        ' bound tables are emptied by ResetDataSet but not fetched again.
        qAgentCode = ""
        CmbAgentCode.EditValue = ""
        dtpStartDate.DateTime = FendarenServices.UtilityService.GetAgencyLstCLoseDate(dtBizDate).AddMonths(-6)
        dtpEndDate.DateTime = FendarenServices.UtilityService.GetAgencyLstCLoseDate(dtBizDate)
        ResetDataSet()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim views As GridView() = {GridViewAgentSdf, GridViewAgentAccHst, GridViewAgentOverride, GridViewAgentTrn}
            Dim ps As New DevExpress.XtraPrinting.PrintingSystemBase()
            Dim pcl As New DevExpress.XtraPrintingLinks.CompositeLinkBase()
            pcl.PrintingSystemBase = ps
            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            dlg.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is written; otherwise the
            ' whole master-detail grid as shown goes to the .xls file.
            If (dlg.FileName <> "") Then
                GCAgentListing.ExportToXls(dlg.FileName)
            End If
        Catch ex As Exception
            ' The policy decides whether the exception propagates: True means rethrow, otherwise
            ' it counts as handled here. The same pattern recurs in the other handlers.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            GCAgentListing.ShowPrintPreview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The sender is late-bound; its typed text becomes the lookup key, so the list is
            ' narrowed to matches before the popup opens.
            If sender.Text IsNot Nothing Then
                Call LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCmb(v_ObjCmb As Object, Optional v_sKey As String = "")
        Try
            ' Picks the lookup by the upper-cased control name, so only the agent combo is filled
            ' and other controls pass through unchanged.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE"
                    Dim oDtLvSDF As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing)
                    ' A string compared with Nothing by = is equal when empty. So an empty key
                    ' (the ellipsis path) gets an "ALL Agents" row with code "%%" at the top,
                    ' while a typed key does not.
                    If v_sKey = Nothing Then
                        Dim _oDr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = oDtLvSDF.NewGeneralLookUpRow
                        _oDr("qAgentCode") = "%%"
                        _oDr("AgentName") = "ALL Agents"
                        oDtLvSDF.Rows.InsertAt(_oDr, 0)
                    End If
                    SetCMB(v_ObjCmb, oDtLvSDF, "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ShowWaitForm(True)
            ' Stops only when the combo is empty and both pickers are cleared; the Finally still
            ' closes the wait form on this exit.
            If CmbAgentCode.EditValue = "" And dtpStartDate.EditValue Is Nothing And dtpEndDate.EditValue Is Nothing Then
                Exit Sub
            End If
            qAgentCode = CmbAgentCode.EditValue
            dt3mthCloseDate = dtpStartDate.DateTime
            dtCloseDate = dtpEndDate.DateTime
            ' Order matters here. DS must be emptied before LoadAgent adds the new master table,
            ' and LoadAgent must set DTAgent and keyColumn before any LoadTab call relates a
            ' detail table to it.
            ResetDataSet()
            LoadAgent()

            DTAgentAccHst = FendarenServices.SDFCPService.GetAgentAccountHist(dt3mthCloseDate, dtCloseDate, qAgentCode)
            DTAgentAccHst.TableName = "AgentAccHst"
            DTAgentOverride = FendarenServices.SDFCPService.GetAgentOverrideHist(dt3mthCloseDate, dtCloseDate, qAgentCode)
            DTAgentOverride.TableName = "AgentOverride"
            DTAgentTrn = FendarenServices.SDFCPService.GetAgentTransaction(dt3mthCloseDate, dtCloseDate, qAgentCode)
            DTAgentTrn.TableName = "AgentTrn"

            DTAgentTrailerHst = FendarenServices.SDFCPService.GetAgentTrailereHst(dt3mthCloseDate, dtCloseDate, qAgentCode, "TRF")
            DTAgentTrailerHst.TableName = "AgentTrailerHst"

            DTAgentWrapFee = FendarenServices.SDFCPService.GetAgentWrapFee(dt3mthCloseDate, dtCloseDate, qAgentCode, "WRF")
            DTAgentWrapFee.TableName = "AgentWrapFee"
            ' Wrap fees and management fees come from the same service call, told apart only by
            ' the code passed, and land in separate tables.
            DTAgentManagementFee = FendarenServices.SDFCPService.GetAgentWrapFee(dt3mthCloseDate, dtCloseDate, qAgentCode, "MNG")
            DTAgentManagementFee.TableName = "AgentManagementFee"
            DTLodgement = FendarenServices.SDFCPService.GetLodgement(dt3mthCloseDate, dtCloseDate, qAgentCode, "LOD")
            DTLodgement.TableName = "AgentLodgement"

            ' LoadTab skips an empty table, so only detail tables with rows become grid levels.
            LoadTab(DTAgentAccHst)
            LoadTab(DTAgentOverride)
            LoadTab(DTAgentTrn)
            LoadTab(DTAgentTrailerHst)
            LoadTab(DTAgentWrapFee)
            LoadTab(DTAgentManagementFee)
            LoadTab(DTLodgement)

            ' For a single agent the first master row is expanded to show its details at once; for
            ' "%%" all rows stay collapsed.
            If qAgentCode <> "%%" Then
                CType(GCAgentListing.MainView, DevExpress.XtraGrid.Views.Grid.GridView).ExpandMasterRow(0)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each child row whose qAgentCode is not in the parent table, because adding a
    ''' DataRelation with its default constraints fails while orphan child values exist. For
    ''' example, parent codes A1 and A2 with child rows A1, B7, A2 leave A1 and A2. Rows are
    ''' gathered first and removed after the loop, because removing from Rows while enumerating it
    ''' breaks the enumeration.
    ''' </summary>
    Private Sub RemoveOrphanChildRows(parentTable As DataTable, childTable As DataTable)
        ' Get all qAgentCodes in the parent table
        Dim parentAgentCodes = New HashSet(Of String)(parentTable.AsEnumerable().Select(Function(r) r.Field(Of String)("qAgentCode")))

        ' Remove rows in child table that have qAgentCode not in the parent table
        Dim rowsToRemove As New List(Of DataRow)()
        For Each childRow As DataRow In childTable.Rows
            Dim childAgentCode As String = childRow.Field(Of String)("qAgentCode")
            ' A child row with a null code is removed unless the parent table also has a null
            ' code.
            If Not parentAgentCodes.Contains(childAgentCode) Then
                rowsToRemove.Add(childRow)
            End If
        Next

        For Each row As DataRow In rowsToRemove
            childTable.Rows.Remove(row)
        Next
    End Sub

    ''' <summary>
    ''' Renames the first column whose name matches qAgentCode ignoring case but not exactly, so
    ''' QAGENTCODE becomes qAgentCode and later lookups by the exact name find it. A table that
    ''' already has the exact spelling, or has no such column, is left as is.
    ''' </summary>
    Private Sub EnsureQAgentCodeColumnName(dt As DataTable)
        Dim col As DataColumn = dt.Columns.Cast(Of DataColumn)().
                       FirstOrDefault(Function(c) String.Equals(c.ColumnName, "qAgentcode", StringComparison.OrdinalIgnoreCase) AndAlso c.ColumnName <> "qAgentCode")

        If col IsNot Nothing Then
            col.ColumnName = "qAgentCode"
        End If
    End Sub

    ''' <summary>
    ''' Binds the master table for qAgentCode. The grid is unbound first; on a missing or empty
    ''' result it stays unbound, DTAgent is not added to DS, and LoadTab then skips every detail
    ''' table.
    ''' </summary>
    Private Sub LoadAgent()
        Try
            Me.GCAgentListing.DataSource = Nothing
            DTAgent = FendarenServices.SDFCPService.GetAgentListing(qAgentCode)
            If DTAgent Is Nothing OrElse DTAgent.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Tables.Add fails if the table already belongs to a DataSet, which is why callers
            ' reset DS first.
            DS.Tables.Add(DTAgent)
            keyColumn = DTAgent.Columns("qAgentCode")
            Me.GCAgentListing.DataSource = DTAgent

            ' Create the export button column only if it doesn't exist
            Dim exportButtonColumn As GridColumn = GridViewAgentSdf.Columns.ColumnByFieldName("ExportToExcel")
            ' The export column and its handlers are created only while the view lacks that
            ' column, so repeated searches do not subscribe the handlers twice.
            If exportButtonColumn Is Nothing Then
                CreateExportButton()
            End If
        Catch ex As Exception
            ' Errors here are shown directly rather than through the exception policy, and the
            ' search goes on.
            MessageBox.Show("Error loading agent data: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns one detail table into a grid level under the master. It normalises the key column
    ''' name, trims columns, adds the table to DS, drops orphan rows, then adds a relation named
    ''' after the table. It is skipped when either the detail or the master table is missing or
    ''' empty.
    ''' </summary>
    Private Sub LoadTab(DT As DataTable)
        Try
            If DT Is Nothing OrElse DT.Rows.Count = 0 OrElse DTAgent Is Nothing OrElse DTAgent.Rows.Count = 0 Then
                Exit Sub
            End If

            EnsureQAgentCodeColumnName(DT)
            RemoveColumns(DT)
            DS.Tables.Add(DT)

            ' This must come before the relation is added; with orphans present, Relations.Add
            ' throws and the table stays in DS without a level.
            RemoveOrphanChildRows(DTAgent, DT)

            Dim newKeyColumn As DataColumn = DT.Columns("qAgentCode")
            ' Relations.Add also puts a unique constraint on the parent column by default.
            ' Duplicate qAgentCode values in the master table make it fail, and the catch below
            ' reports that.
            DS.Relations.Add(DT.TableName, keyColumn, newKeyColumn)

            ' The level node is keyed by the table name, which is also the relation name, so the
            ' grid uses this view for that relation's detail rows. An existing node's view is
            ' reused on later searches.
            Dim levelNode As GridLevelNode = GCAgentListing.LevelTree.Nodes(DT.TableName)
            Dim view As GridView
            If levelNode Is Nothing Then
                view = New GridView(GCAgentListing)
                view.Name = "GridView" & DT.TableName
                GCAgentListing.LevelTree.Nodes.Add(DT.TableName, view)
                view.PopulateColumns(DT)
            Else
                view = CType(levelNode.LevelTemplate, GridView)
            End If
            HideAgentCodeFromView(view, DT.TableName)
            view.OptionsBehavior.Editable = False

            ' Removing before adding keeps exactly one subscription when a view is reused across
            ' searches. The other three tables get no row-click handler.
            Select Case DT.TableName
                Case "AgentTrailerHst"
                    RemoveHandler view.RowClick, AddressOf GridViewAgentTrailerHst_RowClick
                    AddHandler view.RowClick, AddressOf GridViewAgentTrailerHst_RowClick
                Case "AgentWrapFee"
                    RemoveHandler view.RowClick, AddressOf GridViewAgentWrapFee_RowClick
                    AddHandler view.RowClick, AddressOf GridViewAgentWrapFee_RowClick
                Case "AgentManagementFee"
                    RemoveHandler view.RowClick, AddressOf GridViewAgentManagementFee_RowClick
                    AddHandler view.RowClick, AddressOf GridViewAgentManagementFee_RowClick
                Case "AgentLodgement"
                    RemoveHandler view.RowClick, AddressOf GridViewAgentLodgement_RowClick
                    AddHandler view.RowClick, AddressOf GridViewAgentLodgement_RowClick
            End Select
        Catch ex As Exception
            MessageBox.Show("Error loading tabs: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an unbound image column to the master view that shows the Excel icon in each row. It
    ''' also hooks the two handlers that supply the image and react to presses on it.
    ''' </summary>
    Public Sub CreateExportButton()
        Dim imageExcel = My.Resources.Fendaren_Excel_S
        Dim exportButtonColumn As New GridColumn()
        exportButtonColumn.Caption = "Export to Excel"
        exportButtonColumn.FieldName = "ExportToExcel"
        exportButtonColumn.Visible = True
        exportButtonColumn.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Dim imageEdit As New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        imageEdit.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        GridViewAgentSdf.GridControl.RepositoryItems.Add(imageEdit)
        exportButtonColumn.ColumnEdit = imageEdit
        GridViewAgentSdf.Columns.Add(exportButtonColumn)

        AddHandler GridViewAgentSdf.CustomUnboundColumnData, AddressOf GridViewAgentSdf_CustomUnboundColumnData
        AddHandler GridViewAgentSdf.MouseDown, AddressOf ExportExcel
    End Sub

    ''' <summary>
    ''' Hit-tests each mouse press on the master view; only a press on a data cell of the export
    ''' column exports that row's agent.
    ''' </summary>
    Private Sub ExportExcel(sender As Object, e As MouseEventArgs)
        Try
            Dim hitInfo As GridHitInfo = GridViewAgentSdf.CalcHitInfo(e.Location)

            If hitInfo.InRowCell AndAlso hitInfo.Column.FieldName = "ExportToExcel" Then
                Dim rowIndex As Integer = hitInfo.RowHandle
                ' This local shadows the searched field, so a single agent is exported even after
                ' an all-agents search.
                Dim qAgentCode As String = GridViewAgentSdf.GetRowCellValue(rowIndex, "qAgentCode").ToString()
                Dim gridControlDict As Dictionary(Of String, GridControl) = GetGridControlsForAllTabs(qAgentCode)
                Try
                    ExportGridControlsToExcel(gridControlDict)
                Finally
                    ' The temporary grids were added to this control by GetGridControlsForAllTabs.
                    ' They are removed and disposed here whether the export succeeded, failed or
                    ' was cancelled.
                    If gridControlDict IsNot Nothing Then
                        For Each grid As GridControl In gridControlDict.Values
                            Me.Controls.Remove(grid)
                            grid.Dispose()
                        Next
                    End If
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the same icon for every row of the export column whenever the grid asks for its
    ''' value.
    ''' </summary>
    Private Sub GridViewAgentSdf_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        If e.Column.FieldName = "ExportToExcel" AndAlso e.IsGetData Then
            e.Value = My.Resources.Fendaren_Excel_S
        End If
    End Sub

    ''' <summary>
    ''' Drops every column that is neither in the table's keep list nor part of its primary key.
    ''' Names are compared case-insensitively, so closeDate keeps CloseDate, and AgentTrn keeps all
    ''' its columns. The loop runs backward so RemoveAt does not shift unchecked columns: for
    ''' AgentWrapFee with qAgentCode, Extra, CloseDate, index 2 is kept, 1 removed and 0 kept.
    ''' </summary>
    Private Sub RemoveColumns(table As DataTable)
        Dim columnsToKeep As New List(Of String)
        Select Case table.TableName
            Case "AgentTrailerHst", "AgentWrapFee", "AgentManagementFee"
                columnsToKeep.AddRange({"qAgentCode", "qEventTrxID", "CloseDate", "qCurrencyCode", "SubAgentSalesComm", "OverrideComm", "OverrideCommTax"})
            Case "AgentSdf"
                columnsToKeep.AddRange({"qAgentCode", "AgentName", "qAgencyCode", "AgencyName", "Upline", "Rank", "Tel", "Mobile"})
            Case "AgentLodgement"
                columnsToKeep.AddRange({"qAgentCode", "AccPolicyNo", "CovenantCode", "CloseDate", "qCurrencyCode", "SubAgentSalesComm", "OverrideComm", "OverrideCommTax", "qEventTrxID"})
            Case "AgentAccHst"
                columnsToKeep.AddRange({"qAgentCode", "closeDate", "qCommAssetClass", "Currency", "SaleVolume", "SaleVolwComm", "BaseComm", "BaseCommTax", "OverrideComm", "OverrideCommTax", "TotalCommEarn", "TotalCommTax"})
            Case "AgentOverride"
                columnsToKeep.AddRange({"qAgentCode", "qOverrideID", "CloseDate", "qEventTrxID", "qSubAgentCode", "qCommAssetClass", "qCurrencyCode", "CovenantCode", "SubAgentSalesComm", "SubAgentSalesCommTax", "OverrideRate", "OverrideComm", "OverrideCommTax", "PaymentID"})
        End Select

        For i As Integer = table.Columns.Count - 1 To 0 Step -1
            If table.TableName <> "AgentTrn" Then
                Dim column As DataColumn = table.Columns(i)
                If Not table.PrimaryKey.Contains(column) AndAlso Not columnsToKeep.Any(Function(name) name.ToUpper() = column.ColumnName.ToUpper()) Then
                    table.Columns.RemoveAt(i)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' For the three fee levels, the view's columns are replaced by a fixed visible set that leaves
    ''' out qAgentCode; views of other tables are unchanged.
    ''' </summary>
    Private Sub HideAgentCodeFromView(view As GridView, tableName As String)
        Select Case tableName
            Case "AgentTrailerHst", "AgentWrapFee", "AgentManagementFee"
                view.Columns.Clear()
                view.Columns.AddVisible("qEventTrxID")
                view.Columns.AddVisible("CloseDate")
                view.Columns.AddVisible("qCurrencyCode")
                view.Columns.AddVisible("SubAgentSalesComm")
                view.Columns.AddVisible("OverrideComm")
                view.Columns.AddVisible("OverrideCommTax")
        End Select
    End Sub

    'Export SDF
    Private Function GetGridControlsForAllTabs(ByVal qAgentCode As String) As Dictionary(Of String, GridControl)
        ' Builds one hidden grid per fetched table that has rows for the given agent, keyed by the
        ' sheet name to use. A DataView filters each table to that agent. Each grid is added to
        ' this control hidden and initialised before export, and the caller must remove and
        ' dispose them.
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data")

            Dim dataTables As New Dictionary(Of String, DataTable) From {
                {"AgentListing", DTAgent},
                {"AgentAccHst", DTAgentAccHst},
                {"AgentOverride", DTAgentOverride},
                {"AgentTrailer", DTAgentTrailerHst},
                {"AgentTrn", DTAgentTrn},
                {"AgentWrapFee", DTAgentWrapFee},
                {"AgentManagementFee", DTAgentManagementFee},
                {"Lodgement", DTLodgement}
            }

            ' Filter out entries with null or empty DataTables
            Dim filteredDataTables As Dictionary(Of String, DataTable) =
                dataTables.Where(Function(kvp) kvp.Value IsNot Nothing AndAlso kvp.Value.Rows.Count > 0) _
                          .ToDictionary(Function(kvp) kvp.Key, Function(kvp) kvp.Value)

            ' Only tables with rows reach here, and the loop skips tables with no rows for this
            ' agent, so there is one sheet per remaining table, named by its key above.
            Dim gridControls As New Dictionary(Of String, GridControl)

            For Each kvp As KeyValuePair(Of String, DataTable) In filteredDataTables
                Dim agentView As New DataView(kvp.Value)
                ' Doubling quotes keeps the filter literal intact: a code AB'1 becomes 'AB''1'.
                agentView.RowFilter = "qAgentCode = '" & qAgentCode.Replace("'", "''") & "'"
                If agentView.Count = 0 Then Continue For
                Dim tempGridControl As New GridControl()
                Dim tempGridView As New GridView(tempGridControl)

                ' Ensure the grid is not visible on the form
                tempGridControl.Visible = False
                Me.Controls.Add(tempGridControl)

                tempGridControl.MainView = tempGridView
                tempGridControl.ViewCollection.Add(tempGridView)
                tempGridControl.DataSource = agentView
                tempGridView.PopulateColumns(kvp.Value)
                tempGridControl.ForceInitialize()
                ' This matches on the table's own name, not the dictionary key, so the trailer
                ' table keyed AgentTrailer still gets the fee column set.
                HideAgentCodeFromView(tempGridView, kvp.Value.TableName)
                gridControls.Add(kvp.Key, tempGridControl)

                ' Warn if the grid view has no rows
                If tempGridView.RowCount = 0 Then
                    MessageBox.Show("No data available for export! Oh no", "Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Next

            Return gridControls
        Catch ex As Exception
            ' If the policy swallows the exception, the function returns Nothing, which is why the
            ' caller's cleanup checks for Nothing.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Asks for a target .xlsx path, then exports each grid WYSIWYG to a memory stream and merges
    ''' the results into one workbook, one sheet per dictionary key. Cancelling writes nothing. The
    ''' success message appears only if saving did not throw, since the Finally only disposes the
    ''' workbook and closes the wait form.
    ''' </summary>
    Private Sub ExportGridControlsToExcel(ByVal gridControlDict As Dictionary(Of String, GridControl))
        Dim dlgSave As New SaveFileDialog()
        dlgSave.Filter = "Excel Files|*.xlsx"
        dlgSave.Title = "Save Excel File"
        dlgSave.FileName = "AgentListing.xlsx"

        If dlgSave.ShowDialog() = DialogResult.OK Then
            ShowWaitForm(True)
            Dim filePath As String = dlgSave.FileName

            ' Create a new workbook
            Dim workbook As New DevExpress.Spreadsheet.Workbook()
            Try

            ' Flag to track if the first sheet has been loaded
            Dim firstSheet As Boolean = True

            For Each kvp As KeyValuePair(Of String, GridControl) In gridControlDict
                Dim sheetName As String = kvp.Key
                Dim grid As GridControl = kvp.Value

                If grid IsNot Nothing Then
                    Using stream As New System.IO.MemoryStream()
                        Dim opts As New DevExpress.XtraPrinting.XlsxExportOptionsEx With {.SheetName = sheetName, .ExportType = DevExpress.Export.ExportType.WYSIWYG}
                        grid.ExportToXlsx(stream, opts)
                        stream.Position = 0

                        ' If it's the first sheet, load the document directly
                        If firstSheet Then
                            ' The first export becomes the workbook itself, so its sheet is
                            ' renamed to the key. Each later export is read into a throwaway
                            ' workbook, and its first sheet is copied into a new sheet of that
                            ' name.
                            workbook.LoadDocument(stream, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
                            workbook.Worksheets(0).Name = sheetName
                            firstSheet = False
                        Else
                            ' For subsequent sheets, load into a temporary workbook and copy to the main workbook
                            Using tempWorkbook As New DevExpress.Spreadsheet.Workbook()
                            tempWorkbook.LoadDocument(stream, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
                            workbook.Worksheets.Add(sheetName)
                            workbook.Worksheets(sheetName).CopyFrom(tempWorkbook.Worksheets(0))
                            End Using
                        End If

                        Dim sheet As DevExpress.Spreadsheet.Worksheet = workbook.Worksheets(sheetName)
                        ' Column widths are fitted from the first column to the last used one
                        ' after each sheet is placed.
                        sheet.Columns.AutoFit(0, sheet.Columns.LastUsedIndex)
                    End Using
                End If
            Next

            ' Save the workbook once after all sheets have been added
            workbook.SaveDocument(filePath, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            Finally
                workbook.Dispose()
                ShowWaitForm(False)
            End Try
            MessageBox.Show("Export successful!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Empties the shared DataSet before a new search. The constraint named after each relation is
    ''' removed from its child table, then rows, relations and tables are cleared. Clear empties the
    ''' rows of the same tables the DT fields still reference, so the grid bound to DTAgent shows no
    ''' rows afterwards.
    ''' </summary>
    Private Sub ResetDataSet()
        ' Remove relations and their constraints
        For Each relation As DataRelation In DS.Relations
            relation.ChildTable.Constraints.Remove(relation.RelationName)
        Next

        DS.Clear()
        DS.Relations.Clear()
        DS.Tables.Clear()
    End Sub

    Private Sub GridViewHandleRowClick(sender As Object, e As RowClickEventArgs, qCommAssetClass As String)
        Try
            ' Opens a details form for the clicked row's qEventTrxID with the level's code, the
            ' searched agent code (which may be "%%") and the lodgement table. A row with no
            ' qEventTrxID value makes ToString fail, and the policy then handles it.
            Dim view As GridView = CType(sender, GridView)
            Dim rowIndex As Integer = e.RowHandle

            Dim qEventTrxID As String = view.GetRowCellValue(rowIndex, "qEventTrxID").ToString()
            Dim tranDetailsForm As System.Windows.Forms.Control = New FormRAGAgentListing_TranDetails(qEventTrxID, qCommAssetClass, qAgentCode, DTLodgement)
            tranDetailsForm.Width = 900
            tranDetailsForm.Height = 600
            tranDetailsForm.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Wait Form"
    ''' <summary>
    ''' Shows the processing wait form when True and closes it when False. Any open form is closed
    ''' first so only one exists, and CloseForm(False) does not throw when none is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            ' These calls act on the wait form opened by ShowWaitForm(True), so they must come
            ' after it. The description is the given text followed by Please wait....
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
