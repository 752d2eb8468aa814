' Drives a screen that adjusts existing holdings: it localizes captions and tooltips, resets the
' entry fields, fills lookup combos on demand, loads the current holdings for a value date, fund
' and stock, and builds a projected "after" grid from the rows the user selects. State is shared
' through fields: bCalc gates reloading, DTHolBef holds the fetched holdings and DTHolAft the
' projection, and sEditType picks which entered figures apply. ReCalc needs LoadMstHstData to have
' filled DTHolBef and needs DTHolAft to already exist, because it clears that table without a null
' check. Init holds bCalc False while it resets, so LoadMstHstData does nothing during that time.
Imports FendarenServiceRef
Imports FendarenControls
Partial Public Class UcRPMultipurposeTran
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Function"
    ''' <summary>
    ''' Reads every caption, grid heading and tooltip from MYLanguage. The before and after grids
    ''' get the same column headings so their rows line up when compared. Each tooltip pairs a title
    ''' string with a content string through GetSuperTips.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            gcMP.Text = .Hdr_FilterInformation
            grpHolBefore.Text = .Hdr_HolBefore
            grpHolAfter.Text = .Hdr_HolAfter
            xtpMPValue.Text = .Col_Value
            xtpMPRate.Text = .Col_Rate
            xtpMPDateNOther.Text = .Hdr_DateNOthers
            LabelFundCode.Text = .Lbl_FundCode
            LabelStockCode.Text = .Lbl_StockCode
            LabelValueDate.Text = .Lbl_ValueDate
            LabelEditType.Text = .Lbl_EditType
            LabelCPCode.Text = .Lbl_CounterPartyCode
            LabelRemarks.Text = .Lbl_Remarks
            LabelVoucherID.Text = .Lbl_ReferenceNo
            LabelAccDate.Text = .Lbl_AccountingDate
            LabelUnit.Text = .Lbl_UnitFaceValue
            LabelExFaceValue.Text = .Lbl_ExFaceValue
            LabelPrice.Text = .Lbl_Price
            LabelCost.Text = .Lbl_Cost
            LabelPreAcq.Text = .Lbl_PreAcq
            LabelIncome.Text = .Lbl_Income
            LabelExpenses.Text = .Lbl_Expenses
            LabelAmorAccre.Text = .Lbl_AmortAccre
            LabelGains.Text = .Lbl_GainsOnly
            LabelNetProceed.Text = .Lbl_NetProceed
            LabelExchgRate.Text = .Lbl_ExchangeRate
            chkImpairment.Text = .Str_Impairment
            LabelPurchaseYield.Text = .Lbl_Yield
            LabelAmortYTM.Text = .Lbl_AmortYTM
            LabelRefPrice.Text = .Lbl_RefPrice
            LabelMaturityDate.Text = .Lbl_MaturityDate
            LabelValMethod.Text = .Lbl_ValuationMethod
            LabelCashAcrVal.Text = .Lbl_CshAccruedValuationMethod

            chkMatDate.Text = .Str_ChangeMaturityDate
            chkValMethod.Text = .Str_ChangeValMethod
            chkCashAcrVal.Text = .Str_ChangeCshAcrValMethod


            btnSave.Text = .Btn_Save
            btnReset.Text = .Btn_Reset
            btnSearch.Text = .Btn_Search

            gccSelect.Caption = .Col_Select
            gccMasterID.Caption = .Col_MasterID
            gccFundCode.Caption = .Col_FundCode
            gccStockCode.Caption = .Col_StockCode
            gccProductType.Caption = .Col_ProductType
            gccUnit.Caption = .Col_UnitFaceValue
            gccCostSC.Caption = .Col_CostSC
            gccCostFC.Caption = .Col_CostFC
            gccPreAcqSC.Caption = .Col_PreAcqSC
            gccPreAcqFC.Caption = .Col_PreAcqFC
            gccMaturityDate.Caption = .Col_MaturityDate
            gccPurchaseytm.Caption = .Col_PurchaseYield
            gccAmortYTM.Caption = .Col_AmortYTM
            gccValMethod.Caption = .Stt_ValuationMethod
            gccCshMstAcrVal.Caption = .Col_CshAccVal
            gccExFaceValue.Caption = .Col_ExFaceValue
            gccRefPrice.Caption = .Col_RefPrice

            gccAFMasterID.Caption = .Col_MasterID
            gccAFFundCode.Caption = .Col_FundCode
            gccAFStockCode.Caption = .Col_StockCode
            gccAFUnit.Caption = .Col_UnitFaceValue
            gccAFCostSC.Caption = .Col_CostSC
            gccAFCostFC.Caption = .Col_CostFC
            gccAFPreAcqSC.Caption = .Col_PreAcqSC
            gccAFPreAcqFC.Caption = .Col_PreAcqFC
            gccAFMaturityDate.Caption = .Col_MaturityDate
            gccAFPurchaseYTM.Caption = .Col_PurchaseYield
            gccAFAmortYTM.Caption = .Col_AmortYTM
            gccAFValMethod.Caption = .Stt_ValuationMethod
            gccAFCshMstAcrVal.Caption = .Col_CshAccVal
            gccAFExFaceValue.Caption = .Col_ExFaceValue
            gccAFRefPrice.Caption = .Col_RefPrice

            cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            cmbStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            dtpValDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            cmbCPCode.SuperTip = GetSuperTips(.Stt_CounterPartyCode, .Stc_CounterPartyCode)
            lstRemarks.SuperTip = GetSuperTips(.Stt_Remarks, .Stc_RemarksRequest)
            btnSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
            btnReset.SuperTip = GetSuperTips(.Stt_Reset, .Stc_Reset)
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_SaveRecord)

            rgEditType.SuperTip = GetSuperTips(.Stt_EditType, .Stc_EditType)
            txtVoucherID.SuperTip = GetSuperTips(.Stt_ReferenceNo, .Stc_ReferenceNo)
            dtpAccDate.SuperTip = GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)

            txtUnit.SuperTip = GetSuperTips(.Stt_UnitFaceValue, .Stc_UnitFaceValue)
            txtExFaceValue.SuperTip = GetSuperTips(.Col_ExFaceValue, .Stc_ExFaceValue)
            txtPrice.SuperTip = GetSuperTips(.Stt_Price, .Stc_Price)
            txtCost.SuperTip = GetSuperTips(.Stt_Cost, .Stc_Cost)
            txtPreAcq.SuperTip = GetSuperTips(.Stt_PreAcq, .Stc_PreAcq)
            txtIncome.SuperTip = GetSuperTips(.Stt_Income, .Stt_Income)
            txtExpenses.SuperTip = GetSuperTips(.Stt_Expenses, .Stc_Expenses)
            txtAmortAccre.SuperTip = GetSuperTips(.Stt_AmortAccre, .Stc_AmortAccre)
            txtGains.SuperTip = GetSuperTips(.Stt_Gains, .Stc_Gains)
            txtSCNetProceed.SuperTip = GetSuperTips(.Stt_NetProceed, .Stc_NetProceed)
            txtExchgRate.SuperTip = GetSuperTips(.Stt_ExchangeRate, .Stc_ExchangeRate)
            chkImpairment.SuperTip = GetSuperTips(.Str_Impairment, .Stc_CheckToDoImpairment)

            txtPurchaseYield.SuperTip = GetSuperTips(.Stt_PurchaseYield, .Stc_PurchaseYield)
            txtAmortYTM.SuperTip = GetSuperTips(.Col_AmortYTM, .Stc_AmortYTM)
            txtRefPrice.SuperTip = GetSuperTips(.Stt_RefPrice, .Stc_RefPrice)

            dtpMaturityDate.SuperTip = GetSuperTips(.Stt_MaturityDate, .Stc_MaturityDate)
            cmbValMethod.SuperTip = GetSuperTips(.Stt_ValuationMethod, .Stc_ValuationMethod)
            cmbCshAcrVal.SuperTip = GetSuperTips(.Stt_CshAccruedValuation, .Stc_CshAccruedValuation)

            chkMatDate.SuperTip = GetSuperTips(.Str_ChangeMaturityDate, .Stc_CheckToChgMatDate)
            chkValMethod.SuperTip = GetSuperTips(.Str_ChangeValMethod, .Stc_CheckToChgValMethod)
            chkCashAcrVal.SuperTip = GetSuperTips(.Str_ChangeCshAcrValMethod, .Stc_CheckToChgCshAcrValMethod)


        End With
    End Sub

    ''' <summary>
    ''' Resets the screen to a blank entry state. bCalc stays False until the last line, so
    ''' LoadMstHstData returns without querying while the combos and dates are cleared.
    ''' </summary>
    Private Sub Init()
        bCalc = False
        bMultiSelect = False

        cmbFundCode.SetMyValue("")
        cmbStockCode.SetMyValue("")
        ' The value date is set before InitDateNOthers runs, because that method copies it into
        ' the maturity date's minimum.
        dtpValDate.EditValue = dtBizDate
        dtpAccDate.EditValue = dtBizDate
        rgEditType.SelectedIndex = 0
        chkImpairment.Checked = False

        InitRate()
        ' False also zeroes the exchange rate, which a full reset needs.
        InitValue(False)
        InitDateNOthers()

        cmbCPCode.SetMyValue("")
        txtVoucherID.Text = ""
        lstRemarks.Text = ""

        gcHolBefore.DataSource = Nothing
        gcHolAfter.DataSource = Nothing

        ' Clears validation marks left by an earlier save or search attempt, so a fresh form shows
        ' no stale errors.
        RemoveControlError(dvpFilter, New Object() {cmbFundCode, cmbStockCode, dtpValDate})
        RemoveControlError(dvpSave, New Object() {cmbCPCode})
        RemoveControlError(dvpValMethod, New Object() {cmbValMethod})
        RemoveControlError(dvpCshAcrVal, New Object() {cmbCshAcrVal})

        bCalc = True
    End Sub

    ''' <summary>
    ''' Passes each control in the array to the given validation provider, so one call can clear
    ''' several controls on the same provider.
    ''' </summary>
    Private Sub RemoveControlError(v_dvp As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider, v_Obj() As Object)
        For Each obj In v_Obj
            v_dvp.RemoveControlError(obj)
        Next
    End Sub

    ''' <summary>
    ''' Zeroes the amount fields. A caller that passes True keeps the exchange rate, so changing
    ''' other inputs does not discard a rate already entered.
    ''' </summary>
    Private Sub InitValue(v_bExExchgRate As Boolean)
        txtUnit.Text = 0.0
        txtExFaceValue.Text = 0.0
        txtPrice.Text = 0.0
        txtCost.Text = 0.0
        txtIncome.Text = 0.0
        txtExpenses.Text = 0.0
        txtAmortAccre.Text = 0.0
        txtPreAcq.Text = 0.0
        txtGains.Text = 0.0
        txtSCNetProceed.Text = 0.0

        If v_bExExchgRate = False Then
            txtExchgRate.Text = 0.0
        End If

        ' Brings the impairment-related controls in objXImp into line with the checkbox: they are
        ' disabled when it is ticked and enabled when it is not.
        If chkImpairment.Checked Then
            EnableCtl(objXImp, Nothing)
        Else
            EnableCtl(Nothing, objXImp)
        End If
    End Sub

    Private Sub InitRate()
        txtPurchaseYield.Text = 0.0
        txtAmortYTM.Text = 0.0
        txtRefPrice.Text = 0.0
    End Sub

    ''' <summary>
    ''' Unticks the three change options and disables their editors, so no maturity date, valuation
    ''' method or accrued valuation change reaches ReCalc until the user ticks one again.
    ''' </summary>
    Private Sub InitDateNOthers()
        chkMatDate.Checked = False
        chkValMethod.Checked = False
        chkCashAcrVal.Checked = False
        dtpMaturityDate.Enabled = False
        cmbValMethod.Enabled = False
        cmbCshAcrVal.Enabled = False
        dtpMaturityDate.DateTime = dtBizDate
        cmbValMethod.SetMyValue("")
        cmbCshAcrVal.SelectedIndex = -1
        ' Stops a maturity date earlier than the value date from being picked; it reads
        ' dtpValDate, so that control must be set before this runs.
        dtpMaturityDate.Properties.MinValue = CDate(dtpValDate.EditValue)
    End Sub

    ''' <summary>
    ''' Picks the lookup source from the control's upper-cased name, so a renamed control or an
    ''' unlisted name loads nothing. The value, header and width strings are pipe-separated lists
    ''' that match position by position. A non-null v_skey is passed as the search key; Nothing
    ''' loads the full list.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing)
        Dim myProperties As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties

        Dim strValue, strDisplay, strDisplayWidth As String

        Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

        Try
            Select Case UCase(v_ObjCtrl.Name)
                Case "CMBFUNDCODE"
                    strValue = "qFundCode|FundName"
                    strDisplay = MYLanguage.Str_FundCode & "|" & MYLanguage.Str_FundName
                    strDisplayWidth = "100|250"

                    ' The current company ID is formatted into the source text, so the fund list
                    ' is limited to that company's funds.
                    dt = FendarenServices.UtilityService.GetLookUpData(strValue, String.Format("dbo.fn_GetFundListByCompany('{0}')", MdlGlobalVariable.g_CurrentCompanyID), v_skey, Nothing, Nothing, Nothing)

                    ' A synthetic row with value "%%" and the label "ALL Funds" is put at index 0,
                    ' but only in the unfiltered list, so a typed search never adds it.
                    If v_skey = Nothing Then
                        dr = dt.NewGeneralLookUpRow
                        dr("qFundCode") = "%%"
                        dr("FundName") = "ALL Funds"
                        dt.Rows.InsertAt(dr, 0)
                    End If

                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strValue, strDisplay, strDisplayWidth, 0, 0)

                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, " Inactive =0", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    strValue = "qCPCode|CPName"
                    strDisplay = "Counter Party Code|Counter Party Name"
                    strDisplayWidth = "100|250"

                    ' Only active counterparties whose type is 2, 3 or 4 are listed.
                    dt = FendarenServices.UtilityService.GetLookUpData(strValue, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dt, strValue, strDisplay, strDisplayWidth, 0, 0)

                Case "CMBVALMETHOD"
                    ModClientUtility.QuickCMBLoad("VALMETHODSDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch exp As Exception
            ' HandleException decides the outcome: a True result rethrows, while False swallows
            ' the error and leaves the combo with whatever it held before.
            If ExceptionPolicy.HandleException(exp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only the dropdown (Combo) button reloads the list. The reload passes no key, so opening the
    ''' dropdown always shows the full list, after which the popup is opened through a late-bound
    ''' call.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
        Catch exp As Exception
            If ExceptionPolicy.HandleException(exp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list becomes the search key, and the matching list is opened.
    ''' Empty text is skipped, so clearing the box triggers no query.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.showpopup()
            End If
        Catch exp As Exception
            If ExceptionPolicy.HandleException(exp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Locks are applied before unlocks, so a control that appears in both arrays ends up enabled.
    ''' Either array may be Nothing. Setting enabled is a late-bound call, so each element must
    ''' expose that property at run time.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObjLock As Object(), ByVal v_arObjUnlock As Object())
        Try
            If IsNothing(v_arObjLock) = False Then
                For Each Obj In v_arObjLock
                    Obj.enabled = False
                Next
            End If

            If IsNothing(v_arObjUnlock) = False Then
                For Each Obj In v_arObjUnlock
                    Obj.enabled = True
                Next
            End If
        Catch exp As Exception
            If ExceptionPolicy.HandleException(exp, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while bCalc is False. Both grids are emptied first, so an empty result leaves
    ''' no stale rows on screen alongside the "No data found!" message.
    ''' </summary>
    Private Sub LoadMstHstData()
        If bCalc = True Then
            gcHolBefore.DataSource = Nothing
            gcHolAfter.DataSource = Nothing
            DTHolBef = New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
            DTHolBef = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpValDate.EditValue, cmbFundCode.EditValue, cmbStockCode.EditValue)
            If DTHolBef.Rows.Count = 0 Then
                MsgBox("No data found!", MsgBoxStyle.Information, "No Record")
                Exit Sub
            Else
                ' The service table has no selection column, so a Boolean "Select" column is added
                ' once. The loop then sets every row to False, so each reload starts with nothing
                ' selected.
                If DTHolBef.Columns.Contains("Select") = False Then
                    DTHolBef.Columns.Add("Select", GetType(Boolean))
                    DTHolBef.Columns("Select").DefaultValue = False
                End If

                For i As Integer = 0 To DTHolBef.Rows.Count - 1
                    DTHolBef(i)("Select") = False
                Next

                gcHolBefore.DataSource = DTHolBef
                gvHolBefore.BestFitColumns()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one projected row in DTHolAft for each selected row of DTHolBef. Amount columns add
    ''' the entered figures only when sEditType is "V" (iEditType 1); for any other edit type the
    ''' multiplier is 0 and the amounts are copied unchanged. Example: UnitFaceValue 1000 with
    ''' txtUnit 200 gives 1200 under "V" and stays at 1000 otherwise.
    ''' </summary>
    Private Sub ReCalc()
        If Not DTHolBef Is Nothing Then
            Dim dr As DataRow
            Dim iEditType As Integer = 0

            gcHolAfter.DataSource = Nothing
            DTHolAft.Clear()

            If sEditType = "V" Then iEditType = 1
            For i As Integer = 0 To DTHolBef.Rows.Count - 1
                If DTHolBef(i)("Select") = True Then
                    dr = DTHolAft.NewRow
                    dr("qMasterID") = DTHolBef(i).qMasterID
                    dr("qFundCode") = DTHolBef(i).qFundCode
                    dr("qStockCode") = DTHolBef(i).qStockCode
                    dr("qProductType") = DTHolBef(i).qProductType
                    dr("UnitFaceValue") = DTHolBef(i).UnitFaceValue + (CDec(txtUnit.Text) * iEditType)
                    dr("CostSC") = DTHolBef(i).CostSC + (CDec(txtCost.Text) * iEditType)
                    ' Turns the entered cost into the other currency by dividing by the exchange
                    ' rate, rounded to 2 places with halves rounded away from zero. For example, a
                    ' cost of 1000 at a rate of 3 adds 333.33. A zero rate adds 0 instead of
                    ' dividing.
                    dr("CostFC") = DTHolBef(i).CostFC + (IIf(txtExchgRate.Text = 0D, 0, Math.Round(CDec(txtCost.Text) / txtExchgRate.Text, 2, MidpointRounding.AwayFromZero)) * iEditType)
                    dr("PreAcqSC") = DTHolBef(i).PreAcqSC + (CDec(txtPreAcq.Text) * iEditType)
                    dr("LastMarketValue") = DTHolBef(i).LastMarketValue + (IIf(txtExchgRate.Text = 0D, 0, Math.Round(CDec(txtPreAcq.Text) / txtExchgRate.Text, 2, MidpointRounding.AwayFromZero)) * iEditType)

                    dr("ExFaceValue") = DTHolBef(i).ExFaceValue + (CDec(txtExFaceValue.Text) * iEditType)
                    ' Under edit type "R" the entered rates replace the holding's values; for
                    ' every other type the holding's own values are kept.
                    dr("PurchaseYTM") = IIf(sEditType = "R", CDbl(txtPurchaseYield.Text), DTHolBef(i).PurchaseYTM)
                    dr("fRefPrice") = IIf(sEditType = "R", CDbl(txtRefPrice.Text), DTHolBef(i).fRefPrice)
                    dr("AmortYTM") = IIf(sEditType = "R", CDbl(txtAmortYTM.Text), DTHolBef(i).PurchaseYTM)
                    ' Each date or method change applies only when sEditType is "D" and its own
                    ' checkbox is ticked, so the three options act independently of each other.
                    dr("MaturityDate") = IIf(chkMatDate.Checked = True And sEditType = "D", dtpMaturityDate.EditValue, DTHolBef(i).MaturityDate)
                    dr("ValMethod") = IIf(chkValMethod.Checked = True And sEditType = "D", cmbValMethod.EditValue, DTHolBef(i).ValMethod)
                    ' Stores the combo's position rather than its text. That position is -1 when
                    ' nothing is chosen, the state InitDateNOthers sets.
                    dr("CshMstAccruedValuation") = IIf(chkCashAcrVal.Checked = True And sEditType = "D", cmbCshAcrVal.SelectedIndex, DTHolBef(i).CshMstAccruedValuation)

                    DTHolAft.Rows.Add(dr)
                End If
            Next
            ' Marks the built rows as unchanged before binding them to the grid, so the projection
            ' carries no pending row states.
            DTHolAft.AcceptChanges()

            gcHolAfter.DataSource = DTHolAft
            gvHolAfter.BestFitColumns()
        End If
    End Sub
#End Region
End Class
