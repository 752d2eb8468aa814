' Edits one covenant: its header fields, the agents mapped to it, and a commission breakdown split
' by level. setCode decides before Load whether the form opens a new covenant or loads an existing
' one, and Load then fills the controls and both grids. Breakdown rows are added and edited in
' memory in DT_CovBreakdown, with DR_CovBreakdown marking the row being edited, and only
' btnSaveRecipient sends that table to LodgementService. Agent mappings and deletes go straight to
' the service. After a save the sharing rate is refreshed and, if a company setting allows it, the
' agent override is rolled; the footer check enables saving only when commissions total exactly 1.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports System.IO
Imports System

Public Class FormRAGLodCovenantDetails

    ''' <summary>
    ''' Empty means new-covenant mode. setCode must fill it before the form loads, because Load
    ''' reads it once to choose the mode.
    ''' </summary>
    Private m_CovenantCode As String = ""
    ''' <summary>
    ''' Data source of the recipient grid. LoadGridRecipient replaces it with a fresh table from the
    ''' service, and btnSaveRecipient reads it back from the grid. Rows added or edited in between
    ''' live only here until saved.
    ''' </summary>
    Private DT_CovBreakdown As New RS_Lodgement.DsProAgyBo.Lod_CovenantBreakdownDataTable
    ''' <summary>
    ''' Row being edited in place by the next btnAddRecipient. Nothing means that click creates a
    ''' new row instead. Edit and double-click set it, and adding or reloading clears it.
    ''' </summary>
    Private DR_CovBreakdown As RS_Lodgement.DsProAgyBo.Lod_CovenantBreakdownRow
    ''' <summary>
    ''' Read once when the form is built. RollAgentOverride runs only when this text equals "True".
    ''' </summary>
    Dim sRollOvr As String = UtilityService.GetCompanySetting("AgentCovChangeAutoRollOvr")
    ''' <summary>
    ''' Fetched once at construction, so every roll from this form instance uses the business date
    ''' as it was when the form opened.
    ''' </summary>
    Dim dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Agent code to name lookup for the unbound AgentName column. It stays Nothing until the first
    ''' LoadGridRecipient builds it.
    ''' </summary>
    Private AgentNameByCode As Dictionary(Of String, String)

    ''' <summary>
    ''' Must be called before the form is shown; calling it after Load has run does not change the
    ''' mode or the loaded data.
    ''' </summary>
    Public Sub setCode(ByVal covenantCode As String)
        m_CovenantCode = covenantCode
    End Sub

    Public Sub New()
        InitializeComponent()

        ' All four lookups share the same two handlers. LoadCmb works out which list to load from
        ' the sender's control name.
        AddHandler CType(cmbBusinessCode, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbBusinessCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CType(cmbContractId, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbContractId.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CType(cmbAgentAgent, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentAgent.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CType(cmbRecipientAgent, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbRecipientAgent.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Captured by the lambda below, so it lives for the whole form and is reset at the Start
        ' of each summary pass.
        Dim sumByCode As Decimal = 0

        ' Custom total for the Commission column: Start zeroes the sum, Calculate adds each row's
        ' value, and Finalize publishes it. For rows 0.6 and 0.4 the footer shows 1.
        AddHandler GridViewRecipient.CustomSummaryCalculate,
            Sub(sender, e)

                If e.IsTotalSummary Then
                    If (TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem)).FieldName = "Commission" Then


                        If (TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem)).FieldName = "Commission" Then
                            Select Case e.SummaryProcess
                                Case CustomSummaryProcess.Start
                                    sumByCode = 0
                                Case CustomSummaryProcess.Calculate
                                    sumByCode += CDbl(e.FieldValue)
                                Case CustomSummaryProcess.Finalize
                                    e.TotalValue = sumByCode
                            End Select

                        End If
                    End If
                End If

            End Sub

        ' Default effective date for the next recipient row. LoadGridRecipient and btnAddRecipient
        ' reset it to the same value.
        dtpReceipientEffectiveDate.EditValue = Today
    End Sub

#Region "Comboboxes"
    ''' <summary>
    ''' The dropdown button loads the full list with an empty key before opening the popup. The plus
    ''' button opens the new-record wizard only when the sender is named CmbAgencyCode.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                If sender.Name = "CmbAgencyCode" Then
                    AutoWizard.ShowNewRecord("I_AgentAgencySdf")
                End If

            End If

        Catch ex As Exception
            ' HandleException decides whether to rethrow. Every handler in this form repeats this
            ' pattern, so a handled error leaves the form open with its controls unchanged.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Typed text that is not in the list becomes the search key, so the list reloads filtered by
    ''' it and pops open again. Sender members are late-bound here.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        If sender.Text Is Nothing = False Then
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Maps a control name to the lookup key passed to QuickCMBLoad. Both agent combos share the
    ''' same list. A control whose name matches no case loads nothing. An empty v_sKey loads the
    ''' list unfiltered.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try

            Select Case CType(v_ObjCmb, Control).Name
                Case "CmbAgencyCode"
                    ModClientUtility.QuickCMBLoad("AGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbContractId"
                    ModClientUtility.QuickCMBLoad("LODCONTRACTID", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbBusinessCode"
                    ModClientUtility.QuickCMBLoad("LODBUSINESSCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbAgentAgent", "cmbRecipientAgent"
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Load"
    ''' <summary>
    ''' With no covenant code, the code box stays editable and both dates default to now. Otherwise
    ''' the code is locked, the header is filled from the service, and the two grids are loaded.
    ''' </summary>
    Private Sub FormRAGLodCovenantDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If m_CovenantCode = "" Then
                txtCovenantCode.Enabled = True
                dtpSignedDate.EditValue = Date.Now
                dtpEffectiveDate.EditValue = Date.Now
            Else
                txtCovenantCode.Enabled = False
                txtCovenantCode.Text = m_CovenantCode
                Dim DT_Covenant As New RS_Lodgement.DsProAgyBo.Lod_CovenantsDataTable
                ' The filter call's result is narrowed by the Select below to rows whose
                ' CovenantCode matches the code exactly.
                DT_Covenant = LodgementService.Lod_Covenants_GetByFilter(m_CovenantCode, "")
                Dim DR_filter() As DataRow
                DR_filter = DT_Covenant.Select(String.Concat("CovenantCode = '", m_CovenantCode & "'"))

                ' When several rows match, the last row's values stay in the controls. When none
                ' match, the controls keep their designer defaults while the grids still load.
                For Each dr As DataRow In DR_filter
                    cmbBusinessCode.SetMyValue(dr.Item("CovBusinessCode"))
                    cmbContractId.SetMyValue(dr.Item("ContractId"))
                    dtpSignedDate.EditValue = dr.Item("CovenantSignedDate")
                    dtpEffectiveDate.EditValue = dr.Item("CovenantEffectiveFrom")
                    txtBranch.Text = dr.Item("Branch")
                    chkDeleted.Checked = dr.Item("Deleted")

                Next


                ' The recipient grid goes first because it also builds the agent name map that its
                ' AgentName column reads.
                LoadGridRecipient()
                LoadGridAgent()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the breakdown from the service and resets the entry fields. Any unsaved in-memory
    ''' rows and the pending edit row are dropped. The new table brings its own DefaultView, so an
    ''' edit filter set on the old one no longer applies.
    ''' </summary>
    Private Sub LoadGridRecipient()
        Try
            If AgentNameByCode Is Nothing Then BuildAgentMap()
            ' Detaching before clearing keeps the grid from drawing the table while it is being
            ' emptied.
            GridRecipient.DataSource = Nothing
            DT_CovBreakdown.Clear()
            DT_CovBreakdown = LodgementService.Lod_CovenantBreakdown_GetByCovenant(txtCovenantCode.Text)
            GridRecipient.DataSource = DT_CovBreakdown
            GridViewRecipient.BestFitColumns()
            txtBreakdownLevel.Enabled = True
            txtBreakdownLevel.Text = ""
            cmbRecipientAgent.SetMyValue("")
            txtRecipientCommission.Text = ""
            dtpReceipientEffectiveDate.EditValue = Today
            DR_CovBreakdown = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Agent mappings are shown as an untyped table straight from the service. No local edits are
    ''' kept here, so a reload just shows the server state.
    ''' </summary>
    Private Sub LoadGridAgent()
        Try
            Dim DT_CovAgent As New DataTable
            GridControlAgent.DataSource = Nothing
            DT_CovAgent = LodgementService.Lod_CovenantsAdvisorRefMapping_GetByCovenant(txtCovenantCode.Text)
            GridControlAgent.DataSource = DT_CovAgent
            GridViewAgent.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Agent Mapping"
    ''' <summary>
    ''' Builds a one-row mapping table for the chosen agent and checks that the covenant exists,
    ''' which shows an error if it does not. It then sends the table to the service. When the
    ''' covenant is missing, Return skips both the update and the grid reload.
    ''' </summary>
    Private Sub btnAddNewAgent_Click(sender As Object, e As EventArgs) Handles btnAddNewAgent.Click
        Try
            ' EditValue is an Object, so Nothing or an empty code both count as no selection.
            If Not String.IsNullOrEmpty(cmbAgentAgent.EditValue) Then
                Dim DT_CovAgentMap As New RS_Lodgement.DsProAgyBo.Lod_CovenantsAdvisorRefMappingDataTable
                Dim DR_CovAgentMap As RS_Lodgement.DsProAgyBo.Lod_CovenantsAdvisorRefMappingRow

                DR_CovAgentMap = DT_CovAgentMap.NewLod_CovenantsAdvisorRefMappingRow
                DR_CovAgentMap.CovenantCode = txtCovenantCode.Text
                DR_CovAgentMap.AgentCode = cmbAgentAgent.EditValue

                DT_CovAgentMap.Rows.Add(DR_CovAgentMap)

                If Not CheckIfCovenantCodeExist(txtCovenantCode.Text) Then
                    Return
                End If

                LodgementService.Lod_CovenantsAdvisorRefMapping_Update(DT_CovAgentMap)

                MessageBox.Show("New agent added successfully", "Add New Success", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Please select at least one Agent Code", "Add New", MessageBoxButtons.OK)
            End If

            LoadGridAgent()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the whole breakdown. It takes the grid's bound table back as the typed table, confirms
    ''' the covenant exists, and asks before saving when commissions do not total 1. After the
    ''' update it refreshes the sharing rate, reports success, rolls the agent override, and
    ''' reloads.
    ''' </summary>
    Private Sub btnSaveRecipient_Click(sender As Object, e As EventArgs) Handles btnSaveRecipient.Click

        Try
            If Not String.IsNullOrEmpty(txtCovenantCode.Text) Then

                DT_CovBreakdown = CType(GridRecipient.DataSource, RS_Lodgement.DsProAgyBo.Lod_CovenantBreakdownDataTable)


                If Not CheckIfCovenantCodeExist(txtCovenantCode.Text) Then
                    Return
                End If

                ' Compute sums the Commission column over every row in the table. For example,
                ' rows 0.5 and 0.3 give 0.8, which is not 1, so the user must confirm with Yes to
                ' continue.
                If DT_CovBreakdown.Compute("SUM(Commission)", "") <> 1 Then

                    If MessageBox.Show("Total commission should equal to 1. Proceed to Save?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        MessageBox.Show("Save cancelled!", "Cancel", MessageBoxButtons.OK)
                        Exit Sub
                    End If

                End If
                ' The whole in-memory table is sent, including rows that btnAddRecipient added or
                ' changed since the last load.
                LodgementService.Lod_CovenantBreakdown_Update(DT_CovBreakdown)

                ' Runs only after the breakdown is stored, so the sharing rate step sees the new
                ' commissions.
                refreshCommissionSharingRate(txtCovenantCode.Text)

                MessageBox.Show("Data Save successfully!", "Success Saved", MessageBoxButtons.OK)

                ' Rolling happens after the success message. The reload that follows clears the
                ' entry fields and the pending edit row.
                RollAgentOverride(txtCovenantCode.Text)

                LoadGridRecipient()
            Else
                MessageBox.Show("Please enter Covenant Code", "Add New", MessageBoxButtons.OK)
            End If

            LoadGridAgent()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

#Region "Save"
    ''' <summary>
    ''' Saves the covenant header as an insert or an update. It fetches by code. When the first row
    ''' returned carries exactly this code, that row is edited; otherwise a new row is prepared in
    ''' an empty table. bNewRow tells the service which case applies.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If Not String.IsNullOrEmpty(txtCovenantCode.Text) Then
                Dim DT_Covenant As New RS_Lodgement.DsProAgyBo.Lod_CovenantsDataTable

                Dim DT_CovenantDummy As RS_Lodgement.DsProAgyBo.Lod_CovenantsDataTable
                DT_CovenantDummy = LodgementService.Lod_Covenants_GetByFilter(txtCovenantCode.Text, "")

                Dim DR_Covenant As RS_Lodgement.DsProAgyBo.Lod_CovenantsRow
                Dim bNewRow As Boolean = False

                ' Only the first row is compared. If the fetch for "A1" returned "A10" first, the
                ' form would treat "A1" as new.
                If DT_CovenantDummy.Count > 0 AndAlso DT_CovenantDummy.Rows(0)("CovenantCode") = txtCovenantCode.Text Then
                    DT_Covenant = DT_CovenantDummy
                    DR_Covenant = DT_Covenant.Rows(0)
                    bNewRow = False
                Else
                    DR_Covenant = DT_Covenant.NewLod_CovenantsRow()
                    bNewRow = True
                End If

                DR_Covenant.CovenantCode = txtCovenantCode.Text

                With DR_Covenant
                    ' An empty lookup or text is stored as an empty string. An empty date picker
                    ' falls back to a fixed date of 3000-01-01.
                    .CovBusinessCode = If(cmbBusinessCode.EditValue, "")
                    .ContractId = If(cmbContractId.EditValue, "")
                    .CovenantSignedDate = If(dtpSignedDate.EditValue, New Date(3000, 1, 1))
                    .CovenantEffectiveFrom = If(dtpEffectiveDate.EditValue, New Date(3000, 1, 1))
                    .Branch = If(txtBranch.Text, "")
                    .Deleted = chkDeleted.Checked
                    .LastKeyInBy = SecurityManager.CurrentUser.U_ID
                    .LastKeyInDate = UtilityService.g_dtSysNow()
                End With

                ' The row is added only when a new row was prepared. A fetched row already
                ' belongs to DT_Covenant.
                If bNewRow Then
                    DT_Covenant.Rows.Add(DR_Covenant)
                End If

                LodgementService.Lod_Covenants_Update(DT_Covenant, bNewRow)
                ' Once saved, the code is locked so later saves and grid actions all target the
                ' same covenant.
                txtCovenantCode.Enabled = False

                ' The code is taken from the saved row rather than the text box; both hold the
                ' same value at this point.
                refreshCommissionSharingRate(DR_Covenant.CovenantCode)

                MessageBox.Show("Data Save successfully", "Success Saved", MessageBoxButtons.OK)

            Else
                MessageBox.Show("Please enter Covenant Code", "Add New", MessageBoxButtons.OK)
            End If

            ' Both grids are reloaded even when the code was missing and only a message was shown.
            LoadGridAgent()
            LoadGridRecipient()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs the service's agent master step only for a covenant the service confirms exists. Both
    ''' the header save and the breakdown save call it.
    ''' </summary>
    Private Sub refreshCommissionSharingRate(covenantCode As String)
        Try
            If LodgementService.CheckIfCovenantCodeExist(covenantCode) Then
                LodgementService.Lod_InsertAgentMasterSpecialSdf(covenantCode)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless sRollOvr is "True". Otherwise it shows the wait form and, for an
    ''' existing covenant, generates override history from dtBizDate for this covenant alone. A
    ''' False result asks the user to roll manually.
    ''' </summary>
    Private Sub RollAgentOverride(covenantCode As String)
        Try
            If sRollOvr = "True" Then
                ShowWaitForm(True)
                SetWaitFormText("Roll Agent Override", "Rolling Covenant Code " & covenantCode & ".")
                If LodgementService.CheckIfCovenantCodeExist(covenantCode) Then
                    If SDFCPService.GenerateAgentOverrideHistory(dtBizDate, CDate("01-JAN-1900"), "%%", False, "%%", "%%", covenantCode) = False Then
                        ' The wait form is closed before either message box so the dialog is not
                        ' hidden behind it.
                        ShowWaitForm(False)
                        MessageBox.Show("Rolling Agent Override failed! Please roll manually!", "Process Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ShowWaitForm(False)
                        MessageBox.Show("Rolling Done!", "Roll Agent Override", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        Catch ex As Exception
            ' Closing here means a failed service call does not leave the splash screen open.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Delete Recipient/Agent Mapping"
    ''' <summary>
    ''' Deletes the focused breakdown row on the server, keyed by covenant, level and effective
    ''' date, and then reloads. Any unsaved in-memory edits are dropped by that reload.
    ''' </summary>
    Private Sub BtnRecipientDelete_Click(sender As Object, e As EventArgs) Handles BtnRecipientDelete.Click
        Try
            ' Negative handles, meaning no focused row or a group row, have no data row to delete.
            If GridViewRecipient.FocusedRowHandle > -1 Then

                Dim covLvl As Int16 = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("Level")
                Dim effDate As Date = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("EffectiveDate")

                If MessageBox.Show("Confirm Delete Level = " & covLvl.ToString & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    LodgementService.Lod_CovenantBreakdown_Delete(txtCovenantCode.Text, covLvl, effDate)
                    LoadGridRecipient()
                    MessageBox.Show("Data Deleted successfully", "Success Saved", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show("Please select a row to delete", "Delete", MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes one agent mapping on the server, keyed by covenant and the focused row's agent code,
    ''' after confirmation. It then reloads the grid.
    ''' </summary>
    Private Sub btnAgentDelete_Click(sender As Object, e As EventArgs) Handles btnAgentDelete.Click
        Try
            If GridViewAgent.FocusedRowHandle > -1 Then

                Dim agentCode As String = GridViewAgent.GetDataRow(GridViewAgent.FocusedRowHandle)("AgentCode")

                If MessageBox.Show("Confirm Delete " & agentCode & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    LodgementService.Lod_CovenantsAdvisorRefMapping_Delete(txtCovenantCode.Text, agentCode)
                    LoadGridAgent()
                    MessageBox.Show("Data Deleted successfully", "Success Saved", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show("Please select the Agent Code to delete", "Delete", MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnAgentMapRefresh_Click(sender As Object, e As EventArgs) Handles btnAgentMapRefresh.Click
        LoadGridAgent()
    End Sub

#End Region

    Private Sub BtnRecipientRefresh_Click(sender As Object, e As EventArgs) Handles BtnRecipientRefresh.Click
        LoadGridRecipient()
    End Sub

    ''' <summary>
    ''' Copies the focused row into the entry fields and keeps a reference in DR_CovBreakdown, so
    ''' the next Add updates that row in place. The level is locked because the Add branch that
    ''' edits leaves Level unchanged. The filter hides the level being edited until Add clears it.
    ''' </summary>
    Private Sub BtnRecipientEdit_Click(sender As Object, e As EventArgs) Handles BtnRecipientEdit.Click
        Try

            If GridViewRecipient.FocusedRowHandle > -1 Then

                Dim covLvl As Int16 = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("Level")
                Dim agentCode As String = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("AgentCode")
                Dim commission As Decimal = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("Commission")
                Dim effDate As Date = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("EffectiveDate")
                txtBreakdownLevel.Text = covLvl
                cmbRecipientAgent.SetMyValue(agentCode)
                txtRecipientCommission.Text = commission
                dtpReceipientEffectiveDate.EditValue = effDate

                DR_CovBreakdown = CType(GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle), RS_Lodgement.DsProAgyBo.Lod_CovenantBreakdownRow)

                'Filter Breakdown Level of edited Row
                DT_CovBreakdown.DefaultView.RowFilter = "Level <> " & covLvl.ToString
                txtBreakdownLevel.Enabled = False

            Else
                MessageBox.Show("Please select a row to Edit", "Edit", MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Edit button, but shows no message when no row is focused.
    ''' </summary>
    Private Sub GridViewRecipient_DoubleClick(sender As Object, e As EventArgs) Handles GridViewRecipient.DoubleClick
        Try

            If GridViewRecipient.FocusedRowHandle > -1 Then

                Dim covLvl As Int16 = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("Level")
                Dim agentCode As String = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("AgentCode")
                Dim commission As Decimal = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("Commission")
                Dim effDate As Date = GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle)("EffectiveDate")
                txtBreakdownLevel.Text = covLvl
                cmbRecipientAgent.SetMyValue(agentCode)
                txtRecipientCommission.Text = commission
                dtpReceipientEffectiveDate.EditValue = effDate

                DR_CovBreakdown = CType(GridViewRecipient.GetDataRow(GridViewRecipient.FocusedRowHandle), RS_Lodgement.DsProAgyBo.Lod_CovenantBreakdownRow)

                'Filter Breakdown Level of edited Row
                DT_CovBreakdown.DefaultView.RowFilter = "Level <> " & covLvl.ToString
                txtBreakdownLevel.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Sums Commission over the rows the view shows and enables Save only when the total is exactly
    ''' 1. For example, 0.7 and 0.2 give a label balance of 0.100000, formatted to six decimals.
    ''' Because the comparison is exact, three rows of 0.333333 leave a balance of 0.000001.
    ''' </summary>
    Private Sub GridViewRecipient_CustomDrawFooter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridViewRecipient.CustomDrawFooter
        Dim sum As Decimal = 0.0

        Dim data As New List(Of Tuple(Of Decimal, DateTime))

        ' Loop through rows and populate list
        For rowHandle As Integer = 0 To GridViewRecipient.RowCount
            data.Add(Tuple.Create(Convert.ToDecimal(GridViewRecipient.GetRowCellValue(rowHandle, "Commission")),
                                  Convert.ToDateTime(GridViewRecipient.GetRowCellValue(rowHandle, "EffectiveDate"))))

        Next

        sum = data.Sum(Function(x) x.Item1)
        If sum <> 1 Then
            btnSaveRecipient.Enabled = False
            lblTotalCommCheck.Text = "Total Commission should equal to 1. Balance : " & (1 - sum).ToString("n6")
        Else
            btnSaveRecipient.Enabled = True
            lblTotalCommCheck.Text = ""
        End If
    End Sub

#Region "Wait Form"
    ''' <summary>
    ''' True closes any open splash before showing FormProcessing over this form, so only one is
    ''' ever shown. False just closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The description always gets " Please wait..." appended. It goes through the default manager,
    ''' so ShowWaitForm(True) must run first.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Functions"
    ''' <summary>
    ''' Works only in memory; nothing is stored until btnSaveRecipient. With a pending edit row, it
    ''' overwrites the agent, commission, date and key-in fields but keeps Level. Otherwise it adds
    ''' a new row at the typed level. After either branch it clears the view filter and resets the
    ''' entry fields.
    ''' </summary>
    Private Sub btnAddRecipient_Click(sender As Object, e As EventArgs) Handles btnAddRecipient.Click

        Try
            Dim tmplvl As Int16 = 0
            ' A level that is not numeric or falls outside Int16, such as "abc" or "70000",
            ' becomes 0.
            If Not Int16.TryParse(txtBreakdownLevel.Text, tmplvl) Then tmplvl = 0
            If DR_CovBreakdown IsNot Nothing Then
                DR_CovBreakdown.BeginEdit()
                With DR_CovBreakdown
                    .AgentCode = cmbRecipientAgent.EditValue
                    ' Decimal.Parse throws on an empty or non-numeric commission. The Catch then
                    ' handles it, and the entry fields and edit row are left as they were.
                    .Commission = Decimal.Parse(txtRecipientCommission.Text)
                    ' An empty date picker stores 1900-01-01 as the effective date.
                    .EffectiveDate = If(dtpReceipientEffectiveDate.EditValue, New Date(1900, 1, 1))
                    .KeyInDate = UtilityService.g_dtSysNow()
                    .KeyInBy = SecurityManager.CurrentUser.U_ID
                End With
                DR_CovBreakdown.EndEdit()
            Else

                DR_CovBreakdown = DT_CovBreakdown.NewLod_CovenantBreakdownRow()

                With DR_CovBreakdown
                    .CovenantCode = txtCovenantCode.Text
                    .AgentCode = cmbRecipientAgent.EditValue
                    .Level = tmplvl
                    .Commission = Decimal.Parse(txtRecipientCommission.Text)
                    .EffectiveDate = If(dtpReceipientEffectiveDate.EditValue, New Date(1900, 1, 1))
                    .KeyInDate = UtilityService.g_dtSysNow()
                    .KeyInBy = SecurityManager.CurrentUser.U_ID
                End With
                DT_CovBreakdown.Rows.Add(DR_CovBreakdown)

            End If

            'Return to unfiltered DT
            DT_CovBreakdown.DefaultView.RowFilter = ""
            ' Clearing DR_CovBreakdown means the next Add creates a new row rather than changing
            ' the one just edited.
            cmbRecipientAgent.SetMyValue("")
            txtBreakdownLevel.Text = ""
            txtRecipientCommission.Text = ""
            dtpReceipientEffectiveDate.EditValue = Today
            DR_CovBreakdown = Nothing
            txtBreakdownLevel.Enabled = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads agent code and name pairs once into a dictionary. ToDictionary throws on a duplicate
    ''' or null code. Because the caller's Catch handles that, AgentNameByCode stays Nothing and the
    ''' next LoadGridRecipient tries again.
    ''' </summary>
    Private Sub BuildAgentMap()
        Dim dt As New DataTable
        dt = UtilityService.GetLookUpData("qAgentCode|AgentName", "dbo._AgentSdf", "", Nothing, Nothing, Nothing)
        AgentNameByCode = dt.AsEnumerable().ToDictionary(Function(r) r.Field(Of String)("qAgentCode"), Function(r) r.Field(Of String)("AgentName"))
    End Sub

    ''' <summary>
    ''' Supplies the unbound AgentName column. It reads AgentCode by list-source index, so sorting
    ''' and the edit filter do not shift the lookup. A missing code, an unbuilt map, or an unknown
    ''' code all show an empty name.
    ''' </summary>
    Private Sub GridViewRecipient_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridViewRecipient.CustomUnboundColumnData
        If e.Column.FieldName <> "AgentName" Then Return
        If Not e.IsGetData Then Return

        ' Get AgentCode from row
        Dim claimOffice As Object = GridViewRecipient.GetListSourceRowCellValue(e.ListSourceRowIndex, "AgentCode")

        Dim claimOfficeCode As String = If(claimOffice Is Nothing, "", claimOffice.ToString())
        Dim claimOfficeName As String = Nothing
        If Not String.IsNullOrEmpty(claimOfficeCode) AndAlso
           AgentNameByCode IsNot Nothing AndAlso
           AgentNameByCode.TryGetValue(claimOfficeCode, claimOfficeName) Then
            e.Value = claimOfficeName
        Else
            e.Value = ""
        End If
    End Sub
#End Region

#Region "Validation"
    ''' <summary>
    ''' Asks the service whether the covenant exists and shows an error when it does not. Callers
    ''' stop their save or add when this returns False.
    ''' </summary>
    Private Function CheckIfCovenantCodeExist(ByVal covenantCode As String) As Boolean
        Try
            Dim bCodeExist As Boolean = LodgementService.CheckIfCovenantCodeExist(covenantCode)

            If bCodeExist = False Then
                MessageBox.Show("Covenant Code does not exist. Please create covenant code first.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Return bCodeExist

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

#End Region

End Class
