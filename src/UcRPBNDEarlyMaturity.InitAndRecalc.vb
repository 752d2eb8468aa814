' Sets up and drives an early-maturity entry form for fixed-income holdings. ApplyUIText fills
' every caption and tooltip from the current language object, and Init returns the form to
' business-date defaults. LoadMstHstData fetches the holding rows for the chosen date, fund and
' stock into DTHolBef with an added Select flag. ReCalc turns the ticked rows plus the typed
' amounts into DTHolAft for the second grid. The bCalc flag, the edit-type code sEditType and the
' two tables are shared, so a holding must be loaded before ReCalc can produce any after-rows.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenControls
Imports FendarenMultilingual
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu


Partial Public Class UcRPBNDEarlyMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub ApplyUIText()
        ' Every label, grid column caption and tooltip is read from this one language object, so
        ' switching MainMdl.MYLanguage and calling this again relabels the whole form.
        Dim objMyLang = MainMdl.MYLanguage

        Me.gcMP.Text = objMyLang.Hdr_FilterInformation
        Me.grpHolBefore.Text = objMyLang.Hdr_HolBefore
        Me.grpHolAfter.Text = objMyLang.Hdr_HolAfter

        Me.xtpMPValue.Text = objMyLang.Col_Value
        Me.xtpMPRate.Text = objMyLang.Col_Rate
        Me.xtpMPDateNOther.Text = objMyLang.Hdr_DateNOthers

        'Switch Language
        Me.LabelFundCode.Text = objMyLang.Lbl_FundCode
        Me.LabelStockCode.Text = objMyLang.Lbl_StockCode
        Me.LabelValueDate.Text = objMyLang.Lbl_ValueDate
        Me.LabelEditType.Text = objMyLang.Lbl_EditType
        Me.LabelCPCode.Text = objMyLang.Lbl_CounterPartyCode
        Me.LabelRemarks.Text = objMyLang.Lbl_Remarks
        Me.LabelVoucherID.Text = objMyLang.Lbl_ReferenceNo
        Me.LabelAccDate.Text = objMyLang.Lbl_AccountingDate

        Me.LabelUnit.Text = objMyLang.Lbl_UnitFaceValue
        Me.LabelExFaceValue.Text = objMyLang.Lbl_ExFaceValue
        Me.LabelPrice.Text = objMyLang.Lbl_Price
        Me.LabelCost.Text = objMyLang.Lbl_Cost
        Me.LabelPreAcq.Text = objMyLang.Lbl_PreAcq
        Me.LabelIncome.Text = objMyLang.Lbl_Income
        Me.LabelExpenses.Text = objMyLang.Lbl_Expenses
        Me.LabelAmorAccre.Text = objMyLang.Lbl_AmortAccre
        Me.LabelGains.Text = objMyLang.Lbl_GainsOnly
        Me.LabelNetProceed.Text = objMyLang.Lbl_NetProceed
        Me.LabelExchgRate.Text = objMyLang.Lbl_ExchangeRate
        Me.chkImpairment.Text = objMyLang.Str_Impairment

        Me.LabelMaturityDate.Text = objMyLang.Lbl_MaturityDate
        Me.chkMatDate.Text = objMyLang.Str_ChangeMaturityDate

        Me.LabelPurchaseYield.Text = objMyLang.Lbl_Yield
        Me.LabelAmortYTM.Text = objMyLang.Lbl_AmortYTM
        Me.LabelRefPrice.Text = objMyLang.Lbl_RefPrice

        Me.LabelValMethod.Text = objMyLang.Lbl_ValuationMethod
        Me.LabelCashAcrVal.Text = objMyLang.Lbl_CshAccruedValuationMethod
        Me.chkValMethod.Text = objMyLang.Str_ChangeValMethod
        Me.chkCashAcrVal.Text = objMyLang.Str_ChangeCshAcrValMethod

        Me.btnSave.Text = objMyLang.Btn_Save
        Me.btnReset.Text = objMyLang.Btn_Reset
        Me.btnSearch.Text = objMyLang.Btn_Search


        'Grid Label
        Me.gccSelect.Caption = objMyLang.Col_Select
        ' The before grid and the after grid share the same caption keys, so each column pair
        ' always shows the same heading in both grids.
        Me.gccMasterID.Caption = objMyLang.Col_MasterID
        Me.gccFundCode.Caption = objMyLang.Col_FundCode
        Me.gccStockCode.Caption = objMyLang.Col_StockCode
        Me.gccProductType.Caption = objMyLang.Col_ProductType
        Me.gccUnit.Caption = objMyLang.Col_UnitFaceValue
        Me.gccCostSC.Caption = objMyLang.Col_CostSC
        Me.gccCostFC.Caption = objMyLang.Col_CostFC
        Me.gccPreAcqSC.Caption = objMyLang.Col_PreAcqSC
        Me.gccPreAcqFC.Caption = objMyLang.Col_PreAcqFC
        Me.gccMaturityDate.Caption = objMyLang.Col_MaturityDate
        Me.gccPurchaseytm.Caption = objMyLang.Col_PurchaseYield
        Me.gccAmortYTM.Caption = objMyLang.Col_AmortYTM
        Me.gccValMethod.Caption = objMyLang.Stt_ValuationMethod
        Me.gccCshMstAcrVal.Caption = objMyLang.Col_CshAccVal
        Me.gccExFaceValue.Caption = objMyLang.Col_ExFaceValue
        Me.gccRefPrice.Caption = objMyLang.Col_RefPrice

        Me.gccAFMasterID.Caption = objMyLang.Col_MasterID
        Me.gccAFFundCode.Caption = objMyLang.Col_FundCode
        Me.gccAFStockCode.Caption = objMyLang.Col_StockCode
        Me.gccAFUnit.Caption = objMyLang.Col_UnitFaceValue
        Me.gccAFCostSC.Caption = objMyLang.Col_CostSC
        Me.gccAFCostFC.Caption = objMyLang.Col_CostFC
        Me.gccAFPreAcqSC.Caption = objMyLang.Col_PreAcqSC
        Me.gccAFPreAcqFC.Caption = objMyLang.Col_PreAcqFC
        Me.gccAFMaturityDate.Caption = objMyLang.Col_MaturityDate
        Me.gccAFPurchaseYTM.Caption = objMyLang.Col_PurchaseYield
        Me.gccAFAmortYTM.Caption = objMyLang.Col_AmortYTM
        Me.gccAFValMethod.Caption = objMyLang.Stt_ValuationMethod
        Me.gccAFCshMstAcrVal.Caption = objMyLang.Col_CshAccVal
        Me.gccAFExFaceValue.Caption = objMyLang.Col_ExFaceValue
        Me.gccAFRefPrice.Caption = objMyLang.Col_RefPrice

        ' Each tooltip is built from a title string and a content string passed to GetSuperTips in
        ' that order.
        Me.cmbFundCode.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_FundCode, objMyLang.Stc_FundCode)
        Me.cmbStockCode.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_StockCode, objMyLang.Stc_StockCode)
        Me.dtpValDate.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_ValueDate, objMyLang.Stc_ValueDate)
        Me.cmbCPCode.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_CounterPartyCode, objMyLang.Stc_CounterPartyCode)
        Me.lstRemarks.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Remarks, objMyLang.Stc_RemarksRequest)
        Me.btnSearch.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Search, objMyLang.Stc_Search)
        Me.btnReset.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Reset, objMyLang.Stc_Reset)
        Me.btnSave.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Save, objMyLang.Stc_SaveRecord)

        Me.rgEditType.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_EditType, objMyLang.Stc_EditType)
        Me.txtVoucherID.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_ReferenceNo, objMyLang.Stc_ReferenceNo)
        Me.dtpAccDate.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_AccountDate, objMyLang.Stc_AccountDate)

        Me.txtUnit.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_UnitFaceValue, objMyLang.Stc_UnitFaceValue)
        Me.txtExFaceValue.superTip = ModClientUtility.GetSuperTips(objMyLang.Col_ExFaceValue, objMyLang.Stc_ExFaceValue)
        Me.txtPrice.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Price, objMyLang.Stc_Price)
        Me.txtCost.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Cost, objMyLang.Stc_Cost)
        Me.txtPreAcq.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_PreAcq, objMyLang.Stc_PreAcq)
        Me.txtIncome.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Income, objMyLang.Stt_Income)
        Me.txtExpenses.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Expenses, objMyLang.Stc_Expenses)
        Me.txtAmortAccre.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_AmortAccre, objMyLang.Stc_AmortAccre)
        Me.txtGains.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_Gains, objMyLang.Stc_Gains)
        Me.txtSCNetProceed.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_NetProceed, objMyLang.Stc_NetProceed)
        Me.txtExchgRate.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_ExchangeRate, objMyLang.Stc_ExchangeRate)
        Me.chkImpairment.superTip = ModClientUtility.GetSuperTips(objMyLang.Str_Impairment, objMyLang.Stc_CheckToDoImpairment)

        Me.txtPurchaseYield.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_PurchaseYield, objMyLang.Stc_PurchaseYield)
        Me.txtAmortYTM.superTip = ModClientUtility.GetSuperTips(objMyLang.Col_AmortYTM, objMyLang.Stc_AmortYTM)
        Me.txtRefPrice.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_RefPrice, objMyLang.Stc_RefPrice)

        Me.dtpMaturityDate.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_MaturityDate, objMyLang.Stc_MaturityDate)
        Me.cmbValMethod.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_ValuationMethod, objMyLang.Stc_ValuationMethod)
        Me.cmbCshAcrVal.superTip = ModClientUtility.GetSuperTips(objMyLang.Stt_CshAccruedValuation, objMyLang.Stc_CshAccruedValuation)
        Me.chkMatDate.superTip = ModClientUtility.GetSuperTips(objMyLang.Str_ChangeMaturityDate, objMyLang.Stc_CheckToChgMatDate)
        Me.chkValMethod.superTip = ModClientUtility.GetSuperTips(objMyLang.Str_ChangeValMethod, objMyLang.Stc_CheckToChgValMethod)
        Me.chkCashAcrVal.superTip = ModClientUtility.GetSuperTips(objMyLang.Str_ChangeCshAcrValMethod, objMyLang.Stc_CheckToChgCshAcrValMethod)

        ' Only the local reference is dropped here; the shared MainMdl.MYLanguage object is left
        ' as it is.
        objMyLang = Nothing
    End Sub


#Region "Initialization"

    ''' <summary>
    ''' Puts the whole form back to its starting state: empty filters, business date for value and
    ''' accounting dates, first edit type, zeroed amounts and rates, and both grids cleared.
    ''' </summary>
    Private Sub Init()

        'Reset All Value
        Me.bCalc = False
        ' bCalc stays False until the end of this method, so LoadMstHstData does nothing while the
        ' filter controls are being reset.
        Me.bMultiSelect = False

        Me.cmbFundCode.SetMyValue("")
        Me.cmbStockCode.SetMyValue("")
        Me.dtpValDate.EditValue = dtBizDate
        Me.dtpAccDate.EditValue = dtBizDate
        Me.rgEditType.SelectedIndex = 0
        Me.chkImpairment.Checked = False

        '1 = "N = New/Original"
        '2 = "D = Deleted/Reversal"
        '3 = "R = Replaced/Revised"
        '4 = "V = Variance"
        If Me.sEditType = "N" Then
            Me.dtpValDate.EditValue = dtBizDate
            Me.dtpAccDate.EditValue = dtBizDate
        End If

        ' InitValue is called with False, so the exchange rate is zeroed too; chkImpairment was
        ' just unchecked, so InitValue re-enables the impairment-related controls.
        Me.InitRate()
        Me.InitValue(False)
        Me.InitDateNOthers()

        Me.cmbCPCode.SetMyValue("")
        Me.txtVoucherID.Text = ""
        Me.lstRemarks.Text = ""

        Me.gcHolBefore.DataSource = Nothing
        Me.gcHolAfter.DataSource = Nothing

        'Clear Error Provider
        Me.RemoveControlError(Me.dvpFilter, {Me.cmbFundCode, Me.cmbStockCode, Me.dtpValDate})
        ' Each validation provider only clears the controls passed with it, so a control added to
        ' a provider must also be listed here or its error mark survives a reset.
        Me.RemoveControlError(Me.dvpSave, {Me.cmbCPCode})
        Me.RemoveControlError(Me.dvpValMethod, {Me.cmbValMethod})
        Me.RemoveControlError(Me.dvpCshAcrVal, {Me.cmbCshAcrVal})

        ' Turning bCalc back on last means holding loads are only possible once every control
        ' holds its default.
        Me.bCalc = True
    End Sub

    ''' <summary>
    ''' Clears the validation error mark from each control in the array on the given provider; an
    ''' empty array does nothing.
    ''' </summary>
    Private Sub RemoveControlError(v_dvp As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider, v_Obj() As Object)
        For Each obj In v_Obj
            v_dvp.RemoveControlError(obj)
        Next
    End Sub

    ''' <summary>
    ''' Zeroes the amount boxes and resets the maturity-date picker; pass True to keep the exchange
    ''' rate already typed.
    ''' </summary>
    Private Sub InitValue(Optional v_bExExchgRate As Boolean = False)

        ' Assigning the number 0.00 to Text stores its string form, which is the numeric text that
        ' ReCalc's CDec calls expect.
        Me.txtUnit.Text = 0.00
        Me.txtExFaceValue.Text = 0.00
        Me.txtPrice.Text = 0.00
        Me.txtCost.Text = 0.00
        Me.txtIncome.Text = 0.00
        Me.txtExpenses.Text = 0.00
        Me.txtAmortAccre.Text = 0.00
        Me.txtPreAcq.Text = 0.00
        Me.txtGains.Text = 0.00
        Me.txtSCNetProceed.Text = 0.00

        Me.dtpMaturityDate.Enabled = False
        Me.dtpMaturityDate.DateTime = dtBizDate
        ' The earliest allowed maturity date is tied to the current value date, so a new maturity
        ' cannot be set before it.
        Me.dtpMaturityDate.Properties.MinValue = dtpValDate.EditValue
        Me.chkMatDate.Checked = False

        If v_bExExchgRate = False Then
            Me.txtExchgRate.Text = 0.00
        End If

        ' Which controls in objXImp end up enabled follows the impairment checkbox at the moment
        ' of the call.
        If Me.chkImpairment.Checked = True Then
            'lock all exclude impairment
            Call EnableCtl(objXImp, Nothing)
        Else
            Call EnableCtl(Nothing, objXImp)
        End If

    End Sub

    Private Sub InitRate()
        Me.txtPurchaseYield.Text = 0.00
        Me.txtAmortYTM.Text = 0.00
        Me.txtRefPrice.Text = 0.00
    End Sub

    ''' <summary>
    ''' Unticks both change flags and disables their combos, so ReCalc keeps the before-row
    ''' valuation settings until a flag is ticked again.
    ''' </summary>
    Private Sub InitDateNOthers()
        Me.chkValMethod.Checked = False
        Me.chkCashAcrVal.Checked = False
        Me.cmbValMethod.Enabled = False
        Me.cmbCshAcrVal.Enabled = False
        Me.cmbValMethod.SetMyValue("")
        ' A SelectedIndex of -1 leaves the cash accrued valuation combo with nothing chosen;
        ' ReCalc stores this index value when that change is applied.
        Me.cmbCshAcrVal.SelectedIndex = -1
    End Sub

#End Region

#Region "ComboBox"

    ''' <summary>
    ''' Fills a lookup combo chosen by its control name, compared in upper case; v_skey narrows the
    ''' lookup, and Nothing loads the full list.
    ''' </summary>
    Private Sub LoadCmbCtrl(v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing)
        Dim v_CMB = v_ObjCtrl.Properties

        Dim sDataField As String
        Dim sDisplayCaption As String
        Dim sWidth As String
        Dim oDt As New dsSDFGeneral.GeneralLookUpDataTable

        Try

            ' A control whose name matches none of these cases is left untouched.
            Select Case UCase(v_ObjCtrl.Name)
                Case "CMBFUNDCODE"
                    sDataField = "qFundCode|FundName"
                    sDisplayCaption = MainMdl.MYLanguage.Str_FundCode & "|" & MainMdl.MYLanguage.Str_FundName
                    sWidth = "100|250"

                    ' The fund list comes from a table function filtered by the current company
                    ' ID, so users only see that company's funds.
                    oDt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(sDataField, String.Format("dbo.fn_GetFundListByCompany('{0}')", MdlGlobalVariable.g_CurrentCompanyID), v_skey, Nothing, Nothing, Nothing)
                    ' Only the full list gets the extra row; a keyed search returns matching funds
                    ' without it.
                    If v_skey = Nothing Then
                        Dim oDr As dsSDFGeneral.GeneralLookUpRow
                        oDr = oDt.NewGeneralLookUpRow
                        oDr.Item("qFundCode") = "%%"
                        oDr.Item("FundName") = "ALL Funds"
                        ' Inserting at index 0 puts the all-funds choice, whose code is "%%", at
                        ' the top of the drop-down.
                        oDt.Rows.InsertAt(oDr, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCtrl, oDt, sDataField, sDisplayCaption, sWidth, 0, 0)

                Case "CMBSTOCKCODE"
                    ' Only stocks with Inactive = 0 are offered.
                    Call ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, " Inactive =0", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    sDataField = "qCPCode|CPName"
                    sDisplayCaption = "Counter Party Code|Counter Party Name"
                    sWidth = "100|250"
                    ' Counterparties must be active and have type 2, 3 or 4.
                    oDt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(sDataField, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, oDt, sDataField, sDisplayCaption, sWidth, 0, 0)

                Case "CMBVALMETHOD"
                    Call ModClientUtility.QuickCMBLoad("VALMETHODSDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception policy decides the outcome: when it returns True the error is
            ' rethrown, otherwise it is swallowed and the combo keeps its old list.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full list only when the drop-down button is pressed; other editor buttons are
    ''' ignored.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                Call LoadCmbCtrl(sender, Nothing)
                ' The popup is opened through late binding on sender, so this handler only suits
                ' editors that have a ShowPopup method.
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text typed into the combo that is not in the list becomes the search key, the list is
    ''' reloaded with it and the popup reopens; empty text does nothing.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                Call LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Other function"
    ''' <summary>
    ''' Disables each control in the first array, then enables each in the second, so a control in
    ''' both ends up enabled; either array may be Nothing.
    ''' </summary>
    Private Sub EnableCtl(v_arObjLock() As Object, v_arObjUnlock() As Object)
        Try
            If Not IsNothing(v_arObjLock) Then
                For Each ctrl In v_arObjLock
                    ' Enabled is set through late binding, so each element must be an object with
                    ' that property.
                    ctrl.enabled = False
                Next
            End If

            If Not IsNothing(v_arObjUnlock) Then
                For Each ctrl In v_arObjUnlock
                    ctrl.enabled = True
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Reads the holding rows for the value date, fund and stock in the filter and shows them in
    ''' the before grid, each unticked.
    ''' </summary>
    Private Sub LoadMstHstData()
        ' Skipped entirely while bCalc is False, which is the case during Init.
        If bCalc Then
            Me.gcHolBefore.DataSource = Nothing
            Me.gcHolAfter.DataSource = Nothing

            'Load Multi purpose holding information
            DTHolBef = New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
            ' The table created on the line above is replaced at once by the service result.
            DTHolBef = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetMultiPurposeHolding(dtpValDate.EditValue, cmbFundCode.EditValue, cmbStockCode.EditValue)

            ' With no rows both grids stay empty and DTHolBef keeps the empty table, so a later
            ' ReCalc produces no after-rows.
            If DTHolBef.Rows.Count = 0 Then
                MsgBox("No data found!", MsgBoxStyle.Information, "No Record")
                Return
            End If

            'Add Select Column
            If Not DTHolBef.Columns.Contains("Select") Then
                DTHolBef.Columns.Add("Select", GetType(Boolean))
                DTHolBef.Columns("Select").DefaultValue = False
            End If

            'Tick False for all
            For iRow = 0 To DTHolBef.Rows.Count - 1
                ' Every row is set False explicitly, since DefaultValue only applies to rows added
                ' later and not to rows already loaded.
                DTHolBef.Item(iRow).Item("Select") = False
            Next
            gcHolBefore.DataSource = DTHolBef
            gvHolBefore.BestFitColumns()

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DTHolAft from the ticked before-rows; DTHolAft must already exist with matching
    ''' columns because it is cleared and filled here, never created.
    ''' </summary>
    Private Sub ReCalc()
        If DTHolBef IsNot Nothing Then
            Me.gcHolAfter.DataSource = Nothing
            'Compute Value for part of holding selected
            DTHolAft.Clear()
            Dim iDRow As DataRow
            ' mul is 1 only for edit type V, so for every other type the typed amounts add nothing
            ' and the amount columns equal the before values. Example: before UnitFaceValue 1000
            ' and unit box 200 gives 1200 under V and 1000 otherwise.
            Dim mul As Integer = 0

            'V = Variance
            If sEditType = "V" Then mul = 1

            For iRow = 0 To DTHolBef.Rows.Count - 1
                ' Only rows whose Select flag is True get an after-row; the rest are left out of
                ' the after grid.
                If DTHolBef.Item(iRow).Item("Select") = True Then

                    iDRow = DTHolAft.NewRow
                    iDRow.Item("qMasterID") = DTHolBef(iRow).qMasterID
                    iDRow.Item("qFundCode") = DTHolBef(iRow).qFundCode
                    iDRow.Item("qStockCode") = DTHolBef(iRow).qStockCode
                    iDRow.Item("qProductType") = DTHolBef(iRow).qProductType
                    ' CDec fails on text that is not a number, so each amount box must hold a
                    ' numeric value before this runs. A lone dash in the unit box counts as zero.
                    iDRow.Item("UnitFaceValue") = DTHolBef(iRow).UnitFaceValue + (If(txtUnit.Text = "-", 0, CDec(txtUnit.Text)) * mul)
                    iDRow.Item("CostSC") = DTHolBef(iRow).CostSC + (CDec(txtCost.Text) * mul)
                    ' The foreign-currency cost is the typed cost divided by the exchange rate,
                    ' rounded to 2 places away from zero, then scaled by mul: cost 1000 at rate 3
                    ' adds 333.33 under V; a rate of 0 adds 0.
                    iDRow.Item("CostFC") = DTHolBef(iRow).CostFC + IIf(txtExchgRate.Text = 0, 0, Math.Round(CType(txtCost.Text, Decimal) / txtExchgRate.Text, 2, MidpointRounding.AwayFromZero)) * mul
                    iDRow.Item("PreAcqSC") = DTHolBef(iRow).PreAcqSC + (CDec(txtPreAcq.Text) * mul)
                    ' LastMarketValue takes the foreign-currency share of the pre-acquisition
                    ' amount, worked out the same way as CostFC.
                    iDRow.Item("LastMarketValue") = DTHolBef(iRow).LastMarketValue + IIf(txtExchgRate.Text = 0, 0, Math.Round(CType(txtPreAcq.Text, Decimal) / txtExchgRate.Text, 2, MidpointRounding.AwayFromZero)) * mul
                    iDRow.Item("ExFaceValue") = DTHolBef(iRow).ExFaceValue + (CDec(txtExFaceValue.Text) * mul)
                    ' The new maturity date is used only when its checkbox is ticked; otherwise
                    ' the row keeps its own date.
                    iDRow.Item("MaturityDate") = IIf(chkMatDate.Checked, dtpMaturityDate.EditValue, DTHolBef(iRow).MaturityDate)
                    ' Yields and reference price are taken from the rate boxes only for edit type
                    ' R; other types copy the before-row value.
                    iDRow.Item("PurchaseYTM") = IIf(sEditType = "R", CDbl(txtPurchaseYield.Text), DTHolBef(iRow).PurchaseYTM)
                    iDRow.Item("fRefPrice") = IIf(sEditType = "R", CDbl(txtRefPrice.Text), DTHolBef(iRow).fRefPrice)
                    iDRow.Item("AmortYTM") = IIf(sEditType = "R", CDbl(txtAmortYTM.Text), DTHolBef(iRow).PurchaseYTM)
                    ' Valuation method changes apply only when the flag is ticked and the edit
                    ' type is D; both conditions must hold.
                    iDRow.Item("ValMethod") = IIf(chkValMethod.Checked And sEditType = "D", cmbValMethod.EditValue, DTHolBef(iRow).ValMethod)
                    ' The combo's SelectedIndex, not its text, is stored as the cash accrued
                    ' valuation value.
                    iDRow.Item("CshMstAccruedValuation") = IIf(chkCashAcrVal.Checked And sEditType = "D", cmbCshAcrVal.SelectedIndex, DTHolBef(iRow).CshMstAccruedValuation)

                    DTHolAft.Rows.Add(iDRow)

                End If
            Next
            ' AcceptChanges marks the new rows as unchanged, so the after table reports no pending
            ' additions once it is bound.
            DTHolAft.AcceptChanges()

            Me.gcHolAfter.DataSource = DTHolAft
            Me.gvHolAfter.BestFitColumns()
        End If

    End Sub

#End Region

End Class
