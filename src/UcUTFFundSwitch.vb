' Records, edits and cancels fund switches, each a pair of unit-trust transactions sharing one
' group ID: a switch-out row (code UO) from a source stock and a switch-in row (code UI) into a
' target stock. The constructor wires the combo handlers, sets captions and calls Init, which
' resets the editors and calls LoadGrid to show the current user's switch transactions. An Edit
' click copies a group's UO and UI rows into the editors and keeps their IDs in sSwitchOutID,
' sSwitchInID and sSwitchGrpID, so the next save updates that group instead of creating a new one.
' BtnSave_Click validates the entries, builds the two rows in DTFundSwitch and sends them to the
' service in one call. The editors' change handlers keep the shared fields current: iBreachFlag
' from ComplianceCheck, sSwitchGrp from the source stock (it filters the target list), and the
' unit rounding digits.
Imports DevExpress.XtraEditors

Public Class UcUTFFundSwitch

#Region "Declaration"
    ''' <summary>
    ''' Work table whose columns come from sGridColList in the constructor. Each save clears it and
    ''' fills it with the UO row and then the UI row, in that order.
    ''' </summary>
    Private DTFundSwitch As New DataTable
    ''' <summary>
    ''' In-grid editor that supplies the Edit and Cancel buttons. LoadGrid replaces it on every
    ''' call, and it removes the old click handler first, so one click never fires the handler more
    ''' than once.
    ''' </summary>
    Private _RIButton As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Private gSwitchLimit As Integer = 20

    ''' <summary>
    ''' Read once, when the control is created. Every Init resets all six date pickers to this
    ''' value, and it is not read again while the control stays open.
    ''' </summary>
    Private dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holding totals from the last redemption lookup. They are used only to build the availability
    ''' labels.
    ''' </summary>
    Private TotalUnit As Double = 0
    Private TotalValue As Double = 0
    ''' <summary>
    ''' Fund company of the selected fund. The fund-code change handler sets it, and Init clears it.
    ''' </summary>
    Private sFundCoID As String = ""
    ''' <summary>
    ''' Set to 1 when ComplianceCheck returns any breach row, or when an edited group's UO row has
    ''' Uploaded status AB, AA or AX. BtnSave_Click reads it to choose the confirmation text, the
    ''' Uploaded value and the BreachFlag column.
    ''' </summary>
    Private iBreachFlag As Integer = 0
    Private sGridColList As String = ""

    ''' <summary>
    ''' An empty ID means the next save asks for a new run number. An Edit click fills these three
    ''' IDs so the save reuses them, and Init clears them again.
    ''' </summary>
    Private sSwitchInID As String = ""
    Private sSwitchOutID As String = ""
    Private sSwitchGrpID As String = ""
    ''' <summary>
    ''' Decimal places for rounding units. iUnitRoundingTo is reloaded from the target stock's
    ''' UnitRounding value. The shown code only ever sets iUnitRoundingFrom to 2.
    ''' </summary>
    Private iUnitRoundingTo As Integer = 2
    Private iUnitRoundingFrom As Integer = 2
    ''' <summary>
    ''' Switch group of the source stock, set when the source stock changes. LoadCmb uses it to
    ''' limit the target-stock list, and it also selects the switch fee.
    ''' </summary>
    Private sSwitchGrp As String = ""
#End Region

#Region "Form Events"
    ''' <summary>
    ''' The order matters here. Handlers are attached before Init runs, and Init (through LoadGrid)
    ''' binds the grid before the work table is built.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        'Use Customise ButtonPressed, insteaded of Delete
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockFrom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockTo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Text the user types becomes the search key, and the list is reloaded for that key.
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockFrom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ApplyUIText()
        Init()
        ' Column spec for the work table, split on '|'. Each entry is a column name, optionally
        ' followed by a type and a default, such as "GrossProceed,Double,0". The names must match
        ' the keys BtnSave_Click writes, or assigning to the row fails.
        sGridColList = "qUTFTrnID|qUTFGroupID|qTrnCode|TradeDate,Date|ValueDate,Date|SettleDate,Date|qFundCode|qAgentCode"
        sGridColList &= "|qStockCode|GrossProceed,Double,0|TranUnit,Double,0|Uploaded|SwitchFee,Double,0|UpfrontCharge,Double,0|FullRedemption,Boolean,False"
        sGridColList &= "|NetProceed,Double,0|BaseCommRate,Double,0|BaseCommAmt,Double,0|ExchgRateSF,Double,0|UpfrontRate,Double,0|Remarks|qCPCode"
        sGridColList &= "|BreachFlag,Double,0|NetInvAmt,Double,0|"
        DTFundSwitch = ModClientUtility.QuickDTColumn(DTFundSwitch, sGridColList)
        DTFundSwitch.TableName = "SwitchPadWrk"
    End Sub

    ''' <summary>
    ''' Handles the Reset button. It is also called from the constructor, after a save and after a
    ''' cancel, so every finished action returns the form to new-entry state.
    ''' </summary>
    Private Sub Init() Handles btnReset.Click
        Try
            dtpAccDate.DateTime = dtBizDate
            dtpValueDate.DateTime = dtBizDate
            dtpAccDateTo.DateTime = dtBizDate
            dtpValueDateTo.DateTime = dtBizDate
            dtpSettleDate.DateTime = dtBizDate
            dtpSettleDateTo.DateTime = dtBizDate

            CmbFundCode.SetMyValue("")
            CmbAgentCode.SetMyValue("")
            cmbStockFrom.SetMyValue("")
            CmbStockTo.SetMyValue("")

            CalcEditUnitFrom.Value = 0
            CalcEditUnitFrom.Enabled = False
            CalcEditUnitTo.Value = 0
            CalcEditUnitTo.Enabled = False
            calcUpfChargeRate.Value = 0
            CalcEditSwitchFee.Value = 0
            CalcEditValueFrom.Value = 0
            CalcEditValueFrom.Enabled = False
            ' Clearing the IDs ends edit mode. If they were left set, the next save would write
            ' over the group edited last.
            sSwitchInID = ""
            sSwitchOutID = ""
            sSwitchGrpID = ""
            iUnitRoundingFrom = 2
            iUnitRoundingTo = 2

            ' BtnSave_Click compares the button text with "Update" to detect edit mode, so this
            ' literal "Save" switches edit mode off. It overrides the localized caption set in
            ' ApplyUIText.
            btnSave.Text = "Save"
            LblAvailableUnit.Visible = True
            LblAvailableValue.Visible = True
            LblAvailableUnit.Text = ""
            LblAvailableValue.Text = ""
            GridControlFundSwitch.DataSource = Nothing
            sFundCoID = ""
            sSwitchGrp = ""
            ceSwitchAll.Checked = False
            ListBreachDetails.Items.Clear()
            iBreachFlag = 0

            LoadGrid()
        Catch ex As Exception
            ' The presentation policy decides what happens to the exception. When it returns True
            ' the exception is rethrown; otherwise it is absorbed and the reset stops at the step
            ' that failed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions from the MYLanguage resources. Some fields specific to this screen use fixed
    ''' English text instead.
    ''' </summary>
    Private Sub ApplyUIText()
        'CommonLabel
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblAgentCode.Text = MYLanguage.Lbl_AgentCode
        lblStockFrom.Text = MYLanguage.Lbl_StockCode
        lblAccDateFrom.Text = MYLanguage.Lbl_AccountDate
        lblValueDateFrom.Text = MYLanguage.Lbl_ValueDate
        lblSettleDateFrom.Text = MYLanguage.Lbl_SettleDate
        lblStockTo.Text = MYLanguage.Lbl_StockCode
        lblAccDateTo.Text = MYLanguage.Lbl_AccountDate
        lblValueDateTo.Text = MYLanguage.Lbl_ValueDate
        lblSettleDateTo.Text = MYLanguage.Lbl_SettleDate
        lblUnitFrom.Text = "Unit From:"
        lblValueFrom.Text = "Value From:"
        lblUnitTo.Text = "Unit To:"
        lblSwitchingFee.Text = "Switching Fee:"
        lblUpfCharge.Text = "Upfront Rate:"
        'WF Field 
        btnReset.Text = MYLanguage.Btn_Reset
        btnSave.Text = MYLanguage.Btn_Save
        ceSwitchAll.Text = "Switch ALL"
        'Grid Fields
        gccEdit.Caption = MYLanguage.Col_Edit
        gccStatusDesc.Caption = MYLanguage.Col_Status
        gccUTFTrnID.Caption = MYLanguage.Col_TranID
        gccTrnCode.Caption = MYLanguage.Col_TranCode
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccAgentCode.Caption = MYLanguage.Col_Agent
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccValueDate.Caption = MYLanguage.Col_ValueDate
        gccSettleDate.Caption = MYLanguage.Col_SettleDate
        gccUnit.Caption = MYLanguage.Col_Unit
        gccValue.Caption = MYLanguage.Col_Value
        gccSwitchFee.Caption = "Switch Fee"
        gccUpfrontCharge.Caption = "Upfront Rate"
        gccFullSwitch.Caption = "Full Switch"
        gccUTFGrpID.Caption = "Group ID"
    End Sub

    Private Sub LoadGrid()
        Try
            Dim v_sAFundCode As String = IIf(CmbFundCode.EditValue = "ALL", "%%", CmbFundCode.EditValue)
            Dim v_sAAgentCode As String = IIf(CmbAgentCode.EditValue = "ALL", "%%", CmbAgentCode.EditValue)
            Dim v_sStockFrom As String = IIf(cmbStockFrom.EditValue = "ALL", "%%", cmbStockFrom.EditValue)
            Dim v_sStockTo As String = IIf(CmbStockTo.EditValue = "ALL", "%%", CmbStockTo.EditValue)

            ' Unbinding first means that if the fetch throws, the grid stays empty rather than
            ' still showing the previous rows.
            GridControlFundSwitch.DataSource = Nothing
            Dim v_tblData As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.pFoUTFSwitchTrnDataTable
            ' Replaces the empty table created above with the current user's switch transactions
            ' from the service.
            v_tblData = FendarenServiceRef.FendarenServices.RadarUTFService.GetFOUTFSwitchTrnByUser()
            GridControlFundSwitch.DataSource = v_tblData

            ' Any grouped rows are shown expanded, so every transaction is visible without
            ' clicking.
            GridViewFundSwitch.ExpandAllGroups()

            'To remove the 3dots button at edit button
            'Edit Button
            Dim CancelButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton
            ' The old editor's handler is detached and the editor removed before a new one is
            ' made, so repeated reloads leave neither duplicate handlers nor unused repository
            ' items.
            RemoveHandler _RIButton.ButtonClick, AddressOf RBtnEdit_ButtonClick
            GridControlFundSwitch.RepositoryItems.Remove(_RIButton)
            _RIButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            CancelButton.Width = 50
            CancelButton.Caption = "Cancel"
            CancelButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            CancelButton.IsLeft = True
            With _RIButton
                .Name = "RBtnEdit"
                .Buttons.Item(0).Width = 50
                ' The default button, index 0, becomes Edit, and the added button becomes Cancel.
                ' RBtnEdit_ButtonClick runs the edit path only for the caption "Edit" and treats
                ' any other caption as Cancel.
                .Buttons.Item(0).Caption = "Edit"
                .Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
                .Buttons.Item(0).IsLeft = True
                .ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
                .Buttons.Add(CancelButton)
            End With
            GridControlFundSwitch.RepositoryItems.Add(_RIButton)
            ' The designer grid must contain a column named "Edit". ShowAlways draws the buttons
            ' without the cell needing focus.
            GridViewFundSwitch.Columns("Edit").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            GridViewFundSwitch.Columns("Edit").ColumnEdit = _RIButton
            AddHandler _RIButton.ButtonClick, AddressOf RBtnEdit_ButtonClick
            GridViewFundSwitch.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gathers every row whose group ID matches the focused row, comparing as strings. Only the UO
    ''' rows' Uploaded status is checked. Status A, C, X, T or F blocks both Edit and Cancel, while
    ''' AB, AA and AX only mark a breach, which blocks Edit but still allows Cancel.
    ''' </summary>
    Private Sub RBtnEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim v_tblData As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.pFoUTFSwitchTrnDataTable = CType(GridControlFundSwitch.DataSource, FendarenServiceRef.RS_RadarUTF.DsProUTFFo.pFoUTFSwitchTrnDataTable)
        Dim v_iCurrentRow As Integer = GridViewFundSwitch.GetFocusedDataSourceRowIndex()
        Dim v_rData As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.pFoUTFSwitchTrnRow
        Dim v_lsROWLIST As New List(Of DataRow)

        Dim v_sGrpID As String = GridViewFundSwitch.GetFocusedRowCellValue(gccUTFGrpID)
        'Get the Switch Group
        For Each dr As DataRow In v_tblData.Rows
            If dr("qUTFGroupID").ToString = v_sGrpID Then
                v_lsROWLIST.Add(dr)
            End If
        Next
        Dim v_sErr As String = ""
        iBreachFlag = 0
        ' Trim lets padded status values such as "A " match. If a group held more than one
        ' blocking UO row, the message from the last one checked would be shown.
        For Each dr As DataRow In v_lsROWLIST
            If dr("qTrnCode") = "UO" Then
                Select Case Trim(dr("Uploaded"))
                    Case "A"
                        v_sErr = "Transaction Approved! Unable to Edit|Cancel! Please Reject at Transaction Approval Screen."
                    Case "C"
                        v_sErr = "Transaction Cancelled! Unable to Edit|Cancel!"
                    Case "X"
                        v_sErr = "Transaction Rejected! Unable to Edit|Cancel!"
                    Case "T"
                        v_sErr = "Transaction Uploaded! Unable to Edit|Cancel!"
                    Case "F"
                        v_sErr = "Transaction Matched! Unable to Edit|Cancel! Please Reject at Transaction Approval Screen."
                    Case "AB", "AA", "AX"
                        iBreachFlag = 1
                End Select
            End If
        Next
        If v_sErr <> "" Then
            MsgBox(v_sErr)
            Exit Sub
        End If
        Try

            If e.Button.Caption = "Edit" Then
                If iBreachFlag = 1 Then
                    MsgBox("Breach Transaction! Unable to Edit|Cancel! Please Reject at Transaction Approval Screen.")
                    Exit Sub
                End If
                ' Keeping the group ID makes the next save write to this group rather than asking
                ' for a new group number.
                sSwitchGrpID = v_sGrpID
                For Each dr As DataRow In v_lsROWLIST
                    If dr("qTrnCode") = "UO" Then
                        CmbFundCode.SetMyValue(dr("qFundCode"))
                        CmbAgentCode.SetMyValue(dr("qAgentCode"))
                        cmbStockFrom.SetMyValue(dr("qStockCode"))
                        dtpAccDate.DateTime = dr("TradeDate")
                        dtpValueDate.DateTime = dr("ValueDate")
                        dtpSettleDate.DateTime = dr("SettleDate")
                        ' UO units are stored as negative numbers (BtnSave_Click negates them), so
                        ' the sign is flipped for display; a stored -150.25 shows as 150.25.
                        CalcEditUnitFrom.Value = -dr("TranUnit")
                        CalcEditValueFrom.Value = dr("GrossProceed")
                        CalcEditSwitchFee.Value = dr("SwitchFee")
                        ceSwitchAll.Checked = dr("FullRedemption")
                        ' This ID is also passed to the redemption lookup in CheckHolding and
                        ' BtnSave_Click.
                        sSwitchOutID = dr("qUTFTrnID")
                    ElseIf dr("qTrnCode") = "UI" Then
                        CmbStockTo.SetMyValue(dr("qStockCode"))
                        dtpAccDateTo.DateTime = dr("TradeDate")
                        dtpValueDateTo.DateTime = dr("ValueDate")
                        dtpSettleDateTo.DateTime = dr("SettleDate")
                        CalcEditUnitTo.Value = dr("TranUnit")
                        calcUpfChargeRate.Value = dr("UpfrontRate")
                        sSwitchInID = dr("qUTFTrnID")
                    End If
                    ' Edited rows are removed from the bound table only, so they leave the grid
                    ' while in the editors. The next LoadGrid fetches them again. Looping over the
                    ' separate list is what allows the removal, since changing v_tblData.Rows
                    ' inside its own For Each would break the loop.
                    v_rData = v_tblData.FindByqUTFTrnIDqUTFOrderID(dr("qUTFTrnID"), "")
                    v_tblData.RemovepFoUTFSwitchTrnRow(v_rData)
                Next
                GridControlFundSwitch.DataSource = v_tblData
                btnSave.Text = "Update"
                ' At this point iBreachFlag is 0, because a breach status would have exited above.
                ' If ComplianceCheck finds a breach for the loaded units, the flag becomes 1 and
                ' BtnSave_Click later refuses the Update.
                CheckHolding()
                ComplianceCheck()
            Else
                ' Cancel fetches every position row of the group, marks each Uploaded = "C" with
                ' the current user and system time, and saves them in one call. Init then clears
                ' the editors and loads the grid again.
                If MsgBox("Do you wish to cancel this Switch Transaction?", MsgBoxStyle.OkCancel, "Cancel Switch") = MsgBoxResult.Ok Then
                    Dim v_dtData As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                    v_dtData = FendarenServiceRef.FendarenServices.RadarUTFService.GetFOUTFTrnByGrpID(v_sGrpID)
                    For Each dtRow As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow In v_dtData
                        dtRow.Uploaded = "C"
                        dtRow.CancelBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        dtRow.CancelDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                    Next
                    FendarenServiceRef.FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(v_dtData)
                    MsgBox("Cancel Done")
                    LoadGrid()
                    Init()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every column except Edit loses AllowEdit, and all columns become read-only. Each column
    ''' named in v_sCol then gets numeric "{0:n}" formatting and a Sum footer. A name not found in
    ''' v_GV gives Nothing, so the next line throws and the exception goes to the policy.
    ''' </summary>
    Private Sub FormatColumn(v_GV As DevExpress.XtraGrid.Views.Grid.GridView, v_sCol() As String)
        Try
            'Readonly to only Column Edit
            For Each Col In GridViewFundSwitch.Columns
                If Col.ToString <> "Edit" Then
                    Col.OptionsColumn.AllowEdit = False
                End If
                Col.OptionsColumn.ReadOnly = True
            Next

            'Format Columns
            Dim v_Col As DevExpress.XtraGrid.Columns.GridColumn
            For Each v_sStr In v_sCol
                v_Col = v_GV.Columns(v_sStr)
                v_Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                v_Col.DisplayFormat.FormatString = "{0:n}"
                v_Col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                v_Col.SummaryItem.FieldName = v_sStr
                v_Col.SummaryItem.DisplayFormat = "{0:n}"
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is loaded fresh each time it opens, so the target-stock list reflects the
            ' current source stock and switch group. The sender is late-bound and must provide
            ' ShowPopup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Private Methods"
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            ' Picks a source by the control's upper-cased name; any other name does nothing. The
            ' target list leaves out the chosen source stock and keeps only stocks in the same
            ' switch group.
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBAGENTCODE"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "Status = 'A'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKFROM"
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, "SwitchFlag = 1", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKTO"
                    ' Single quotes are doubled so the values stay literal in the filter; for
                    ' example, AB'C becomes 'AB''C'.
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, "a.qUTFLink <> '" & Replace(Convert.ToString(cmbStockFrom.EditValue), "'", "''") & "' And qSwitchGroup = '" & Replace(sSwitchGrp, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the source stock, fund and agent are all set; otherwise the labels and
    ''' editors stay as they are. No row, or both totals zero, shows "No Units Available." and
    ''' disables the three amount editors. Otherwise it shows the totals and enables the editors.
    ''' </summary>
    Private Sub CheckHolding()
        If cmbStockFrom.EditValue <> "" And CmbFundCode.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
            Dim v_sp As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
            v_sp = FendarenServiceRef.FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundCode.EditValue, cmbStockFrom.EditValue, sSwitchOutID, CmbAgentCode.EditValue, g_CurrentCompanyID)
            If v_sp.Rows.Count < 1 Then
                LblAvailableUnit.Text = "No Units Available."
                LblAvailableValue.Text = "No Units Available."
                CalcEditUnitFrom.Enabled = False
                CalcEditValueFrom.Enabled = False
                CalcEditUnitTo.Enabled = False
                Exit Sub
            End If
            ' Units and value must both be zero to count as none. CmbAgentCode_EditValueChanged
            ' instead treats either one being zero as none.
            If v_sp(0).TotalUnits = 0 And v_sp(0).TotalValues = 0 Then
                LblAvailableUnit.Text = "No Units Available."
                LblAvailableValue.Text = "No Units Available."
                CalcEditUnitFrom.Enabled = False
                CalcEditValueFrom.Enabled = False
                CalcEditUnitTo.Enabled = False
                Exit Sub
            Else
                TotalUnit = v_sp(0).TotalUnits
                TotalValue = v_sp(0).TotalValues

                ' Units use iUnitRoundingFrom digits and value uses 2. With the default grouping,
                ' 1234.5678 shows as 1,234.57.
                LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRoundingFrom)
                LblAvailableValue.Text = "Total Value Available: " & FormatNumber(TotalValue, 2)
                LblAvailableUnit.Visible = True
                LblAvailableValue.Visible = True
                CalcEditUnitFrom.Enabled = True
                CalcEditValueFrom.Enabled = True
                CalcEditUnitTo.Enabled = True
            End If
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region "Control Events"
    ''' <summary>
    ''' Validates in this order: all four combos set, a compliance refresh, a holding re-query with
    ''' overridable warnings, a non-zero amount unless Switch ALL is checked, and the edit-mode
    ''' breach refusal. After the user confirms, it builds and saves the two rows.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim v_sMsg As String
        If cmbStockFrom.EditValue <> "" AndAlso CmbFundCode.EditValue <> "" AndAlso CmbAgentCode.EditValue <> "" AndAlso CmbStockTo.EditValue <> "" Then
            ComplianceCheck()
            Dim v_sp As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
            v_sp = FendarenServiceRef.FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundCode.EditValue, cmbStockFrom.EditValue, sSwitchOutID, CmbAgentCode.EditValue, g_CurrentCompanyID)
            ' Only the first matching warning is shown. With 100 units and 500 value available,
            ' entering 120 units raises the unit warning, and the value is not checked even if it
            ' also exceeds 500.
            If v_sp.Rows.Count > 0 Then
                If v_sp(0).TotalUnits = 0 Then
                    If MessageBox.Show("System detected no available Units for the moment." & vbCrLf & "User may roll UTF transaction before save or click YES to continue.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                        Exit Sub
                    End If
                ElseIf CalcEditUnitFrom.Value > v_sp(0).TotalUnits Then
                    If MessageBox.Show("Unit From more than Available Unit. Are you sure to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                        Exit Sub
                    End If
                ElseIf CalcEditValueFrom.Value > v_sp(0).TotalValues Then
                    If MessageBox.Show("Value From more than Available Value. Are you sure to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            Else
                If MessageBox.Show("System detected no available Units for the moment." & vbCrLf & "User may roll AccountByFund before save or click YES to continue.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    Exit Sub
                End If
            End If
        Else
            MessageBox.Show("Please insert all details(yellow textbox) before Save.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A full switch may be saved with zero amounts. With Switch ALL checked, ComplianceCheck
        ' has also reset the breach flag to 0.
        If CalcEditValueFrom.Value = 0 AndAlso CalcEditUnitFrom.Value = 0 AndAlso ceSwitchAll.Checked = False Then
            MessageBox.Show("Kindly key in Unit From Or Value From before save.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The "Update" caption, set by the Edit click, marks edit mode. Reloading the grid brings
        ' back the rows removed on Edit; the editor contents and stored IDs are left as they are.
        If iBreachFlag = 1 And sender.Text = "Update" Then
            MessageBox.Show("Unable to Edit Breach Transaction. Please Cancel and Recreate!", "Unable to Edit", MessageBoxButtons.OK, MessageBoxIcon.Information)
            iBreachFlag = 0
            LoadGrid()
            Exit Sub
        End If

        Try
            v_sMsg = "Do you wish to SAVE|UPDATE this Fund Switch Transaction?"
            If iBreachFlag = 1 Then
                v_sMsg = "Breach Detected. Are you sure to continue to add this Fund Switch Transaction??"
            End If
            If MsgBox(v_sMsg, MsgBoxStyle.OkCancel, "SAVE|UPDATE") = MsgBoxResult.Ok Then
                ' Clearing the table ensures each save sends exactly the two rows built below.
                DTFundSwitch.Rows.Clear()
                Dim v_Row As DataRow = DTFundSwitch.NewRow
                ' New run numbers are requested only for empty IDs: a group number from "UTG" and
                ' transaction numbers from "UTF" tagged UO and UI. In edit mode the stored IDs are
                ' sent unchanged.
                If sSwitchGrpID = "" Then
                    sSwitchGrpID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("UTG")
                End If
                If sSwitchOutID = "" Then
                    sSwitchOutID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UO")
                End If
                If sSwitchInID = "" Then
                    sSwitchInID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UI")
                End If
                ' Looks up the source security's CP code by its qUTFLink. The UI row looks up its
                ' own code from the target stock further down.
                Dim v_sCPCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", cmbStockFrom.EditValue, "")

                v_Row("qUTFTrnID") = sSwitchOutID
                v_Row("qUTFGroupID") = sSwitchGrpID
                v_Row("qTrnCode") = "UO"
                v_Row("TradeDate") = dtpAccDate.DateTime
                v_Row("ValueDate") = dtpValueDate.DateTime
                v_Row("SettleDate") = dtpSettleDate.DateTime
                v_Row("qFundCode") = CmbFundCode.EditValue
                v_Row("qAgentCode") = CmbAgentCode.EditValue
                v_Row("qStockCode") = cmbStockFrom.EditValue
                ' Gross, net and net investment all take the entered value. The switch fee is
                ' stored separately on this row and is not deducted from these amounts here.
                v_Row("GrossProceed") = CalcEditValueFrom.Value
                v_Row("NetProceed") = CalcEditValueFrom.Value
                v_Row("NetInvAmt") = CalcEditValueFrom.Value
                ' Rounds half away from zero and then negates, so 150.255 becomes 150.26 and is
                ' stored as -150.26, the sign the Edit path reverses.
                v_Row("TranUnit") = -Math.Round(CalcEditUnitFrom.Value, iUnitRoundingFrom, MidpointRounding.AwayFromZero)
                ' "AB" is one of the three statuses the Edit click treats as a breach, so a breach
                ' saved here cannot be edited later, only cancelled.
                v_Row("Uploaded") = IIf(iBreachFlag = 1, "AB", "N")
                v_Row("SwitchFee") = CalcEditSwitchFee.Value
                v_Row("FullRedemption") = ceSwitchAll.Checked
                v_Row("ExchgRateSF") = 0
                v_Row("qCPCode") = v_sCPCode
                v_Row("Remarks") = ""
                v_Row("BreachFlag") = iBreachFlag
                DTFundSwitch.Rows.Add(v_Row)

                v_Row = DTFundSwitch.NewRow
                Dim v_sInCPCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", CmbStockTo.EditValue, "")
                v_Row("qUTFTrnID") = sSwitchInID
                v_Row("qUTFGroupID") = sSwitchGrpID
                v_Row("qTrnCode") = "UI"
                v_Row("TradeDate") = dtpAccDateTo.DateTime
                v_Row("ValueDate") = dtpValueDateTo.DateTime
                v_Row("SettleDate") = dtpSettleDateTo.DateTime
                v_Row("qFundCode") = CmbFundCode.EditValue
                v_Row("qAgentCode") = CmbAgentCode.EditValue
                v_Row("qStockCode") = CmbStockTo.EditValue
                ' The UI row has no amounts. Its size is given only by the positive TranUnit,
                ' rounded to the target stock's digits; with 4 digits, 10.12345 becomes 10.1235.
                v_Row("GrossProceed") = 0 'this is GrossAmt originally
                v_Row("NetProceed") = 0
                v_Row("NetInvAmt") = 0
                v_Row("TranUnit") = Math.Round(CalcEditUnitTo.Value, iUnitRoundingTo, MidpointRounding.AwayFromZero)
                v_Row("Uploaded") = IIf(iBreachFlag = 1, "AB", "N")

                ' The upfront rate goes only on the UI row; it is usually filled by the
                ' target-stock change handler. The switch fee is carried only on the UO row.
                v_Row("UpfrontRate") = calcUpfChargeRate.Value
                v_Row("FullRedemption") = ceSwitchAll.Checked
                v_Row("UpfrontCharge") = 0
                v_Row("BaseCommRate") = 0
                v_Row("BaseCommRate") = 0
                v_Row("ExchgRateSF") = 0
                v_Row("qCPCode") = v_sInCPCode
                v_Row("Remarks") = ""
                v_Row("BreachFlag") = iBreachFlag
                DTFundSwitch.Rows.Add(v_Row)

                ' Both rows go to the service in one call. Init then clears the IDs so the next
                ' entry starts a new group.
                FendarenServiceRef.FendarenServices.RadarUTFService.SaveUTFSwitchTrn(DTFundSwitch)
                MsgBox("Fund Switch Created", MsgBoxStyle.OkOnly, "Successful")
                Init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' When the source stock is cleared, the target stock is cleared too, because the target list
    ''' depends on it. Otherwise the switch group is loaded and its fee converted to Double and then
    ''' Decimal; a non-numeric result throws and goes to the policy. The same event is also handled
    ''' by dtpValueDate_EditValueChanged.
    ''' </summary>
    Private Sub cmbStockFrom_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockFrom.EditValueChanged
        Try
            If cmbStockFrom.Text = "" Then
                CmbStockTo.SetMyValue("")
            Else
                sSwitchGrp = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qSwitchGroup", "aaUTFSecurityPdf", "qUTFLink", cmbStockFrom.EditValue, "")
                CalcEditSwitchFee.Value = CDec(CDbl(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("SwitchFee", "aaUTFSwitchGroupSdf", "qSwitchGroup", sSwitchGrp, "")))
            End If
            CheckHolding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates both settle dates and then the availability. When a required field is missing,
    ''' it hides the labels and disables and zeroes the source amounts. When no units are found it
    ''' only updates the labels and leaves the editors enabled or disabled as before.
    ''' </summary>
    Private Sub CmbAgentCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbAgentCode.EditValueChanged
        Try
            ' The date bounds stop an unset or out-of-range picker value, such as
            ' DateTime.MinValue, from reaching the settle-date lookup.
            If dtpValueDate.DateTime > "1-Jan-1900" And dtpValueDate.DateTime < "1-Jan-3000" And cmbStockFrom.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
                Dim v_dSettleDate = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFSettDate(cmbStockFrom.Text, CmbAgentCode.Text, "UO", dtpValueDate.DateTime, 1)
                dtpSettleDate.DateTime = v_dSettleDate
            End If

            If dtpValueDateTo.DateTime > "1-Jan-1900" And dtpValueDateTo.DateTime < "1-Jan-3000" And CmbStockTo.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
                Dim v_dSettleDate = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFSettDate(CmbStockTo.Text, CmbAgentCode.Text, "UI", dtpValueDateTo.DateTime, 1)
                dtpSettleDateTo.DateTime = v_dSettleDate
            End If


            If cmbStockFrom.EditValue <> "" And CmbFundCode.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
                Dim v_sp As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                v_sp = FendarenServiceRef.FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundCode.EditValue, cmbStockFrom.EditValue, sSwitchOutID, CmbAgentCode.EditValue, g_CurrentCompanyID)
                If v_sp.Rows.Count < 1 Then
                    LblAvailableUnit.Text = "No Units Available."
                    LblAvailableValue.Text = "No Units Available."
                    Exit Sub
                End If
                ' Units or value being zero is enough to count as none here, unlike CheckHolding,
                ' which needs both to be zero.
                If v_sp(0).TotalUnits = 0 Or v_sp(0).TotalValues = 0 Then
                    LblAvailableUnit.Text = "No Units Available."
                    LblAvailableValue.Text = "No Units Available."
                    Exit Sub
                Else
                    TotalUnit = v_sp(0).TotalUnits
                    TotalValue = v_sp(0).TotalValues

                    LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRoundingFrom)
                    LblAvailableValue.Text = "Total Value Available: " & FormatNumber(TotalValue, 2)
                    LblAvailableUnit.Visible = True
                    LblAvailableValue.Visible = True
                    CalcEditUnitFrom.Enabled = True
                    CalcEditValueFrom.Enabled = True
                    CalcEditUnitTo.Enabled = True
                End If
            Else
                LblAvailableUnit.Visible = False
                LblAvailableValue.Visible = False
                CalcEditUnitFrom.Enabled = False
                CalcEditValueFrom.Enabled = False
                CalcEditUnitTo.Enabled = False
                CalcEditUnitFrom.Value = 0
                CalcEditValueFrom.Value = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rounds entered units to the source digits, so 12.345 becomes 12.35 with 2 digits. Assigning
    ''' the rounded value raises this event again, but the value then rounds to itself, so it goes
    ''' no further.
    ''' </summary>
    Private Sub CalcEditUnitFrom_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEditUnitFrom.EditValueChanged
        Try
            CalcEditUnitFrom.Value = Math.Round(CalcEditUnitFrom.Value, iUnitRoundingFrom, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same rounding for target units. The digits come from the target stock and are reloaded when
    ''' it changes; a value already entered is not rounded again until it is next edited.
    ''' </summary>
    Private Sub CalcEditUnitTo_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEditUnitTo.EditValueChanged
        Try
            CalcEditUnitTo.Value = Math.Round(CalcEditUnitTo.Value, iUnitRoundingTo, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Also fires on a source-stock change. It sets the UO settle date from the stock, agent, value
    ''' date and trade code.
    ''' </summary>
    Private Sub dtpValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValueDate.EditValueChanged, cmbStockFrom.EditValueChanged
        Try
            If dtpValueDate.DateTime > "1-Jan-1900" And dtpValueDate.DateTime < "1-Jan-3000" And cmbStockFrom.Text <> "" And CmbAgentCode.Text <> "" Then
                Dim v_dSettleDate = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFSettDate(cmbStockFrom.Text, CmbAgentCode.Text, "UO", dtpValueDate.DateTime, 1)
                dtpSettleDate.DateTime = v_dSettleDate
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpValueDateTo_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValueDateTo.EditValueChanged, CmbStockTo.EditValueChanged
        Try
            ' The sender's name tells a target-stock change apart from a date change. Only a stock
            ' change reloads the rounding digits, which are converted from the lookup text, and
            ' the upfront rate.
            If sender.name = "CmbStockTo" Then
                iUnitRoundingTo = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("UnitRounding", "aaUTFSecurityPdf", "qUTFLink", CmbStockTo.EditValue, "")
                If CmbStockTo.EditValue <> "" Or CmbStockTo.EditValue IsNot Nothing Then
                    Dim v_sp As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.sp_GetCommisionChargesRateDataTable
                    v_sp = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFCommisionChargesRate(CDate(dtpValueDateTo.EditValue), CmbStockTo.EditValue, CmbAgentCode.EditValue, CmbFundCode.EditValue, "N/A", 0, "UI", False, 0)
                    ' The upfront rate is filled only when exactly one rate row comes back. No
                    ' rows, or several, leave the current rate in place.
                    If v_sp.Rows.Count = 1 Then
                        calcUpfChargeRate.Value = v_sp(0).UpfrontRate
                    End If
                End If
            End If

            ' Sets the UI settle date, using the same date bounds as the switch-out side.
            If dtpValueDateTo.DateTime > "1-Jan-1900" And dtpValueDateTo.DateTime < "1-Jan-3000" And CmbStockTo.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
                Dim v_dSettleDate = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFSettDate(CmbStockTo.EditValue, CmbAgentCode.EditValue, "UI", dtpValueDateTo.DateTime, 1)
                dtpSettleDateTo.DateTime = v_dSettleDate
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' CheckHolding runs first because it can enable the amount editors. When the box is checked,
    ''' the editors are then disabled and Unit From zeroed. When it is unchecked, CheckHolding
    ''' re-enables them if units are available. Value From is not zeroed here.
    ''' </summary>
    Private Sub ceSwitchAll_CheckedChanged(sender As Object, e As EventArgs) Handles ceSwitchAll.CheckedChanged
        Try
            CheckHolding()
            If ceSwitchAll.Checked Then
                CalcEditUnitFrom.EditValue = 0
                CalcEditUnitFrom.Enabled = False
                CalcEditValueFrom.Enabled = False
                CalcEditUnitTo.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub calcEdit_Enter(sender As Object, e As EventArgs) Handles CalcEditSwitchFee.Enter, CalcEditUnitFrom.Enter,
        CalcEditValueFrom.Enter, CalcEditUnitTo.Enter

        ' Queues the select-all so it runs after the Enter event has finished.
        BeginInvoke(New EditorSelectAllProc(AddressOf EditorSelectAll), CType(sender, Control))
    End Sub

    Delegate Sub EditorSelectAllProc(ByVal c As Control)
    Private Sub EditorSelectAll(ByVal c As Control)
        ' Assumes the editor's first child control is a TextBox; any other child makes the cast
        ' fail.
        CType(c.Controls(0), TextBox).SelectAll()
    End Sub

    Private Sub CmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFundCode.EditValueChanged
        Try
            If CmbFundCode.EditValue <> "" Or CmbFundCode.EditValue IsNot Nothing Then
                ' Fills in the fund's agent and records the fund's company ID, both looked up by
                ' fund code.
                CmbAgentCode.SetMyValue(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", CmbFundCode.EditValue, ""))
                sFundCoID = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", CmbFundCode.EditValue, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Leaving Unit From re-runs the limit check for the amount just entered.
    ''' </summary>
    Private Sub calcEdit_LostFocus(sender As Object, e As EventArgs) Handles CalcEditUnitFrom.LostFocus
        ComplianceCheck()
    End Sub

    ''' <summary>
    ''' With Switch ALL checked, the breach flag is reset and the list cleared. Otherwise, once
    ''' fund, agent and source stock are set, it checks the UO units against limits on the value
    ''' date; any returned row means a breach, and each row's BreachDesc is listed. If a field is
    ''' missing, the flag and list are left unchanged.
    ''' </summary>
    Private Sub ComplianceCheck()
        If ceSwitchAll.Checked = False Then
            If cmbStockFrom.EditValue <> "" And CmbFundCode.EditValue <> "" And CmbAgentCode.EditValue <> "" Then
                Dim v_dt As New DataTable
                v_dt = FendarenServiceRef.FendarenServices.LimitEngineService.UTFComplianceCheck(CmbFundCode.EditValue, cmbStockFrom.EditValue, "UO", dtpValueDate.EditValue, 0, CalcEditUnitFrom.Value)
                ListBreachDetails.Items.Clear()
                If v_dt.Rows.Count > 0 Then
                    iBreachFlag = 1
                    For v_iCount = 0 To v_dt.Rows.Count - 1
                        ListBreachDetails.Items.Add(v_dt(v_iCount)("BreachDesc"))
                    Next
                Else
                    iBreachFlag = 0
                End If
            End If
        Else
            iBreachFlag = 0
            ListBreachDetails.Items.Clear()
        End If
    End Sub
#End Region
End Class
