' Maintains the special sharing-rate rows for one combination of base agent, commission asset
' class and account commission category. Once all three keys are chosen, or passed in through
' setCode before the form loads, the existing rows are fetched into the shared table DT and shown
' in the grid. Add appends a row from the entry fields, and a double-click pulls a row back into
' the fields for editing. Save sends the whole table to the service, but only when the override
' rates sum to exactly 1. Lookup combos are filled on demand, when their dropdown button is
' pressed or when new text is typed.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors

Public Class FormRAGAgentMasterSpecialSdf
    ''' <summary>
    ''' The three key values given by setCode; Load treats an empty base agent as new-entry mode.
    ''' </summary>
    Dim m_BaseAgent As String = ""
    Dim m_CommAssetClass As String = ""
    Dim m_FundCommCat As String = ""
    ''' <summary>
    ''' The working table bound to the grid. LoadData replaces it, Add and double-click change its
    ''' rows, and Save posts it whole.
    ''' </summary>
    Dim DT As New RS_SDFCP.DsProAgyBo._AgentMasterSpecialSdfDataTable
    ''' <summary>
    ''' Call this before the form is shown, because Load reads these fields to decide whether to
    ''' lock the keys and load existing rows.
    ''' </summary>
    Public Sub setCode(ByVal v_sBaseAgent As String, ByVal v_sCommAssetClass As String, ByVal v_sFundCommCat As String)
        m_BaseAgent = v_sBaseAgent
        m_CommAssetClass = v_sCommAssetClass
        m_FundCommCat = v_sFundCommCat
    End Sub

    Dim objValidate() As Object
    Dim sFields As String
    Dim tempFields As String
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim bNew As Boolean = True
    ''' <summary>
    ''' True while a double-clicked row has been taken out of DT and sits in the entry fields. It
    ''' blocks a second double-click until Add or LoadData resets it.
    ''' </summary>
    Dim bRowInEdit As Boolean = False
    ''' <summary>
    ''' A LIKE pattern used to filter the entitled-agent lookup; it is reset to "%%" whenever the
    ''' base agent changes.
    ''' </summary>
    Dim sAgencyCode As String = ""
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.CenterToScreen()
        ' The controls whose validation marks RemoveControlError clears. This must be built before
        ' Initialise runs, because Initialise calls RemoveControlError.
        objValidate = {cmbEntitledAgent, cmbBaseAgent, cmbCommAssetClass, cmbFundCommCat, cmbCalcBasis, CalcOvrRate}
        ApplyUIText()
        Initialise()

        ' Every lookup combo shares the same two handlers, which dispatch on the control's name in
        ' LoadCMB.
        AddHandler cmbBaseAgent.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbBaseAgent.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbEntitledAgent.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbEntitledAgent.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCalcBasis.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCalcBasis.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCommAssetClass.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCommAssetClass.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbFundCommCat.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCommCat.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' Full reset: clears all entry fields, unlocks the three key combos and detaches the grid.
    ''' </summary>
    Private Sub Initialise()
        cmbEntitledAgent.SetMyValue("")
        cmbBaseAgent.SetMyValue("")
        cmbCalcBasis.SetMyValue("")
        cmbCommAssetClass.SetMyValue("")
        cmbFundCommCat.SetMyValue("")
        CalcOvrRate.Text = 0.0
        calcAgencyRate.Text = 0.0
        cmbBaseAgent.Enabled = True
        cmbCommAssetClass.Enabled = True
        cmbFundCommCat.Enabled = True
        gcAgentMstSpecial.DataSource = Nothing
        RemoveControlError()
    End Sub

    ''' <summary>
    ''' Partial reset after Add: clears only the entitled agent and sharing rate, so the keys,
    ''' calculation basis and agency rate carry over to the next row.
    ''' </summary>
    Private Sub Initialise2()
        cmbEntitledAgent.SetMyValue("")
        CalcOvrRate.Text = 0.0
        RemoveControlError()
    End Sub

    Private Sub ApplyUIText()
        Dim v As FendarenMultilingual.Class_EN_US = MYLanguage
        Me.Text = v.Hdr_AgentCommChartSDF
        grpEntry.Text = v.Hdr_Entry
        grpComChartDetails.Text = v.Hdr_AgentCommChartSDFDetails
        lblEntitledAgent.Text = "Entitled Agent:"
        lblBaseAgent.Text = "Base Agent Code"
        lblCommAssetClass.Text = "Comm. Asset Class:"
        lblFundCommCat.Text = "Account Comm. CAT:"
        lblOvrRate.Text = "Sharing Rate:"
        lblCalcBasis.Text = v.Lbl_CalcBasis
        lblAgencyRate.Text = "Agency Sharing Rate:"
        gccOvrCalcBasis.Caption = v.Col_CalcBasis
        gccOvrRate.Caption = "Sharing Rate"
        gccProductType.Caption = "Comm. Asset Class:"
        gccEntitledAgent.Caption = "Entitled Agent:"
        gccBaseAgent.Caption = "Base Agent"
        gccAgencySharingRate.Caption = "Agency Sharing Rate:"
        btnAdd.Text = v.Btn_Add
        btnClear.Text = v.Btn_Clear
        btnSave.Text = v.Btn_Save
        cmbCommAssetClass.SuperTip = GetSuperTips("Comm. Asset Class", "Please select Commission Asset Class")
        cmbFundCommCat.SuperTip = GetSuperTips("Account Comm. CAT", "Please select Account Commission Category")
        CalcOvrRate.SuperTip = GetSuperTips(v.Col_OvrRate, v.Stc_OvrRate)
        cmbCalcBasis.SuperTip = GetSuperTips(v.Col_CalcBasis, v.Stc_CalcBasis)
        btnAdd.SuperTip = GetSuperTips(v.Stt_Add, v.Stc_AddDetails2Grid)
        btnSave.SuperTip = GetSuperTips(v.Stt_Save, v.Stc_Save)
        btnClear.SuperTip = GetSuperTips(v.Stt_Clear, v.Stc_Clear)

        v = Nothing
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list, and it is re-fetched on every press so the
            ' list stays current.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text typed that is not in the list becomes the lookup key, narrowing the popup to
            ' matching entries.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Try
            Dim dtLookUp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim row As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
            Dim v_sName As String
            ' The name falls back to Properties.Name when the control's Name is empty; the match
            ' is upper-cased, and unmatched names load nothing.
            v_sName = v_ObjCmb.name
            If Len(v_sName) = 0 Then v_sName = v_ObjCmb.properties.name
            Select Case UCase(v_sName)
                Case "CMBBASEAGENT"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBENTITLEDAGENT"
                    ' After any base-agent change sAgencyCode is "%%", so this filter matches
                    ' every agency code.
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "qAgencyCode Like '" & sAgencyCode & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCALCBASIS"
                    QuickCMBLoad("AGENTCOMMCALCBASIS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOMMASSETCLASS"
                    dtLookUp = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, dtLookUp, "qCommAssetClass|CommAssetClassDesc", "Commission Asset Class|Description", "100|250", 0, 0)
                Case "CMBFUNDCOMMCAT"
                    dtLookUp = FendarenServices.UtilityService.GetLookUpData("CommissionCat|Description", "_AgencyFundCommCatSdf", v_sKey, "", Nothing, Nothing)
                    ' The ALL row is added only to the unfiltered list and inserted at index 0, so
                    ' it appears first.
                    If v_sKey = Nothing Then
                        row = dtLookUp.NewGeneralLookUpRow
                        row("CommissionCat") = "ALL"
                        row("Description") = "ALL"
                        dtLookUp.Rows.InsertAt(row, 0)
                    End If
                    SetCMB(v_ObjCmb, dtLookUp, "CommissionCat|Description", "Account Comm. CAT|Description", "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub LoadData()
        ' All three keys must be set; until then the grid is left as it is.
        If cmbBaseAgent.EditValue <> "" And cmbCommAssetClass.EditValue <> "" And cmbFundCommCat.EditValue <> "" Then
            DT.Clear()
            gcAgentMstSpecial.DataSource = Nothing
            ' DT is replaced by the service's result for the three keys, so the grid is bound to
            ' the new instance below.
            DT = FendarenServices.SDFCPService.GetMasterAgentSpecialByBaseAgent(cmbBaseAgent.EditValue, cmbCommAssetClass.EditValue, cmbFundCommCat.EditValue)
            bRowInEdit = False
            ' The agency rate and calculation basis are taken from the first row only and shown as
            ' values for the whole group.
            If DT.Rows.Count > 0 Then
                calcAgencyRate.EditValue = DT(0).AgencySharingRate
                cmbCalcBasis.SetMyValue(DT(0).OvrCalcBasis)
            End If
            gcAgentMstSpecial.DataSource = DT
            gvAgentMstSpecial.BestFitColumns()
            cmbEntitledAgent.Focus()
        End If
    End Sub

    Private Sub RemoveControlError()
        For Each ctrl As Object In objValidate
            Me.dvpMstAgentSpecial.RemoveControlError(ctrl)
        Next
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If Me.dvpMstAgentSpecial.Validate() Then
            ' Looks up the exact four-part key in storage, which decides whether the new row is
            ' saved as an update or an insert.
            Dim data2No As RS_SDFCP.DsProAgyBo._AgentMasterSpecialSdfDataTable = FendarenServices.SDFCPService.GetMasterAgentSpecialByPrimaryKey(cmbBaseAgent.EditValue, cmbEntitledAgent.EditValue, cmbCommAssetClass.EditValue, cmbFundCommCat.EditValue)
            Dim row As RS_SDFCP.DsProAgyBo._AgentMasterSpecialSdfRow = DT.New_AgentMasterSpecialSdfRow()
            row.qCommAssetClass = cmbCommAssetClass.EditValue
            row.FundCommCat = cmbFundCommCat.EditValue
            row.qAgentCode = cmbEntitledAgent.EditValue
            row.qSubAgentCode = cmbBaseAgent.EditValue
            row.AgencySharingRate = calcAgencyRate.EditValue
            row.OverrideRate = CalcOvrRate.EditValue
            row.OvrCalcBasis = cmbCalcBasis.EditValue
            row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
            row.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            DT.Add_AgentMasterSpecialSdfRow(row)
            bRowInEdit = False
            ' AcceptChanges clears the Added state so it can be set explicitly. If the key already
            ' exists (count 1) the row is marked Modified; otherwise (count 0) it is marked Added.
            row.AcceptChanges()
            If data2No.Rows.Count = 1 Then
                row.SetModified()
            Else
                row.SetAdded()
            End If
            Initialise2()
            ' The keys are locked after the first row, so every row in DT shares the same base
            ' agent, asset class and category.
            cmbFundCommCat.Enabled = False
            cmbCommAssetClass.Enabled = False
            cmbBaseAgent.Enabled = False
            DT.GetChanges()
        End If
    End Sub

    Private Sub gvAgentMstSpecial_DoubleClick(sender As Object, e As EventArgs) Handles gvAgentMstSpecial.DoubleClick
        Try
            ' Uses the data-source index, not the visible row handle, so a sorted or filtered grid
            ' still maps to the right DT row.
            Dim intIndex As Integer = gvAgentMstSpecial.GetFocusedDataSourceRowIndex
            If intIndex >= 0 AndAlso Not bRowInEdit Then
                cmbCommAssetClass.SetMyValue(DT(intIndex).qCommAssetClass)
                cmbFundCommCat.SetMyValue(DT(intIndex).FundCommCat)
                cmbBaseAgent.SetMyValue(DT(intIndex).qSubAgentCode)
                cmbEntitledAgent.SetMyValue(DT(intIndex).qAgentCode)
                calcAgencyRate.EditValue = DT(intIndex).AgencySharingRate
                CalcOvrRate.EditValue = DT(intIndex).OverrideRate
                cmbCalcBasis.SetMyValue(DT(intIndex).OvrCalcBasis)
                ' The row is taken out of DT; pressing Add puts it back with the edited values and
                ' a state chosen from storage.
                DT.Remove_AgentMasterSpecialSdfRow(DT(intIndex))
                bRowInEdit = True
                cmbFundCommCat.Enabled = False
                cmbBaseAgent.Enabled = False
                cmbCommAssetClass.Enabled = False
                RemoveControlError()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRAGAgentMasterSpecial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' An empty base agent means new entry. Otherwise the keys are fixed, Clear is hidden
            ' and the existing rows are loaded.
            If m_BaseAgent = "" Then
                bNew = True
            Else
                bNew = False
                cmbBaseAgent.Enabled = False
                cmbCommAssetClass.Enabled = False
                cmbFundCommCat.Enabled = False
                cmbBaseAgent.SetMyValue(m_BaseAgent)
                cmbFundCommCat.SetMyValue(m_FundCommCat)
                cmbCommAssetClass.SetMyValue(m_CommAssetClass)
                btnClear.Visible = False
                LoadData()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click_1(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Rates are stored as fractions, so 0.6 + 0.4 = 1 passes. If DT has no rows, Sum
            ' yields DBNull, CDbl throws, and the catch below handles it.
            If CDbl(DT.Compute("Sum(OverrideRate)", "")) <> 1 Then
                MessageBox.Show("Total Agent's Sharing Rate NOT EQUAL to 100%. Please Check!", MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The whole table is sent, and each row's Added or Modified state, set in Add, tells
            ' the service whether to insert or update.
            FendarenServices.SDFCPService.UpdateMasterAgentSpecialSdf(DT)
            MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbBaseAgent_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseAgent.EditValueChanged
        Try
            ' Any base-agent change widens the entitled-agent lookup to all agencies.
            sAgencyCode = "%%"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A change to any of the three keys reloads the grid. cmbBaseAgent is handled both here and in
    ''' the handler above.
    ''' </summary>
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseAgent.EditValueChanged, cmbCommAssetClass.EditValueChanged, cmbFundCommCat.EditValueChanged
        Try
            LoadData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
