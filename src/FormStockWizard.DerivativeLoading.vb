' Clears and fills the derivative-security pages of the stock wizard form. InitializeDer puts
' every derivative input into a blank new-stock state, and reads from services only the default
' valuation method and the global currency. LoadEditDerData fetches the stock chosen in
' CmbStockCode from the SDF derivative service, copies its first row into the same controls, and
' locks the stock code and, depending on the derivative type, the type, currency, issuer and
' counterparty pickers. The rebatable-flag handler keeps the rebate rate editable only for index
' 1, and LoadEditDerData relies on that when it sets the flag before the rate. Every method passes
' exceptions to the "PresentationPolicy" exception policy and rethrows only when the policy
' returns True.
Imports FendarenServiceRef
Imports ObreRo.MainMdl

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeDer()
        Try
            ChkAutoGenStockCode.CheckState = CheckState.Checked
            ChkAutoGenStockCode.Properties.ReadOnly = False
            txtDerStockCode.Text = ""
            txtDerStockName.Text = ""
            txtDerDescription.Text = ""

            CmbDerAssetClass.EditValue = ""
            CmbDerComplianceAssetClass.EditValue = ""
            CmbDerCommAssetClass.EditValue = ""
            CmbDerAccType.EditValue = ""
            CmbDerCurCode.EditValue = ""
            CmbDerCountryID.EditValue = ""
            CmbDerExchange.EditValue = ""
            CmbDerCPCode.EditValue = ""
            CmbDerType.EditValue = ""
            ' The valuation method is looked up with "DEV" and the derivative type, which was
            ' cleared to "" on the line above, so this is the service's default for an empty type;
            ' the clear must stay above this call.
            Me.cmbDerValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("DEV", CmbDerType.EditValue.ToString))

            CmbDerIDSource.EditValue = ""
            ' A new stock starts with the text "N/A" as its ISIN rather than an empty box.
            txtDerISINCode.Text = "N/A"
            CmbDerStockCycle.EditValue = ""
            CmbDerListedFlag.SelectedIndex = -1
            CmbDerIslamicFlag.SelectedIndex = -1
            CmbDerRebatableFlag.SelectedIndex = -1

            cmbDerSPExcelBasis.SelectedIndex = 0
            txtDerSPFrequency.EditValue = 1
            txtDerSPTotalObsPeriod.EditValue = 1

            meDerSPDescription.EditValue = ""

            ' The declare combo is disabled only when the first mode is selected and stock
            ' creation approval is on; every other combination leaves it enabled.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval Then
                'Maker Checker ON
                CmbDerDeclare.Enabled = False
            Else
                'Default Mode
                CmbDerDeclare.Enabled = True
            End If

            ' The selection is cleared whether or not the combo was just disabled.
            CmbDerDeclare.SelectedIndex = -1

            dtpDerFAMaturityDate.DateTime = Today

            ' These dates default to 1 January 3000, built without any culture-dependent parsing.
            dtpDerSPIssueDate.DateTime = New Date(3000, 1, 1)
            dtpDerSPGuaranteedDate.DateTime = New Date(3000, 1, 1)
            dtpDerSPMaturityDate.DateTime = New Date(3000, 1, 1)
            dtDerLNLCD.DateTime = Today
            dtDerLNNCD.DateTime = Today

            cmbDerMultipleContract.SelectedIndex = 0
            calDerSMDPaid.EditValue = 0.0
            calDerBMDPaid.EditValue = 0.0
            calDerSpreadDeposit.EditValue = 0.0
            calDerClearingFee.EditValue = 0.0
            calcDerMaxContractLimit.EditValue = 0.0
            CmbDerOptPC.SelectedIndex = 0
            CmbDerOptAE.SelectedIndex = 0
            calcDerFAStrikePrice.EditValue = 0.0
            txtDerLinkedAsset.EditValue = ""

            calDerLNInterestRate.EditValue = 0.0
            CmbDerCFFloatCurr.SetMyValue("")
            cmbDerIssuerCode.SetMyValue("")
            calDerLNInterestRate.EditValue = 0.0
            calDerSpreadDeposit.EditValue = 0.0
            calcDerFAStrikePrice.EditValue = 0.0
            CalcDerOPStrikePrice.EditValue = 0.0
            ' The multiplier defaults to 1.0, while the other amounts start at 0.0.
            CalcMultiplier.EditValue = 1.0
            txtDerStockCode.Properties.ReadOnly = False
            cmbDerDCIBasis.SelectedIndex = 0
            CmbDerCPCode.Enabled = True
            ' For a new stock the DCI alternate currency starts disabled, while its base currency,
            ' cash counterparty and pair are enabled.
            cmbDerDCIAltCurr.Enabled = False
            cmbDerDCIBaseCurr.Enabled = True
            cmbDerDCICshCp.Enabled = True
            cmbDerDCICurrPair.Enabled = True
            cmbDerIssuerCode.Enabled = True
            CmbDerType.Enabled = True

            Dim strBaseCurrency As String
            ' The global currency is fetched once and becomes the starting value of both the float
            ' and the fixed rate-swap currency combos below.
            strBaseCurrency = FendarenServices.UtilityService.GetGlobalCurrency()
            ' The rate-swap inputs and their IRS labels are hidden, yet the lines below still
            ' reset their values, so they hold defaults if they are shown later.
            cmbDerRSBasis.Visible = False
            cmbDerRSFloatCurr.Visible = False
            cmbDerRSFixCurr.Visible = False
            CalcDerRSFrecuency.Visible = False
            dtpDerRSLCD.Visible = False
            dtpDerRSNCD.Visible = False
            lblIRSBasis.Visible = False
            lblIRSFixCurrency.Visible = False
            lblIRSFloatCurrency.Visible = False
            lblIRSFrequency.Visible = False
            lblIRSNCDDate.Visible = False
            lblIRSLCDDate.Visible = False

            RadioDerRSRateIndex.SelectedIndex = 0
            cmbDerRSBasis.SelectedIndex = 0
            dtpDerRSLCD.EditValue = Today
            dtpDerRSNCD.EditValue = Today
            CalcDerRSFrecuency.Value = 0.0
            cmbDerRSFloatCurr.SetMyValue(strBaseCurrency)
            cmbDerRSFixCurr.SetMyValue(strBaseCurrency)
            ' These form-level currency fields are cleared so no base or quote currency carries
            ' over from an earlier entry.
            sBaseCurr = ""
            sQuoteCurr = ""
            ' Captions are reset to plain titles; LoadEditDerData adds the stock code and name to
            ' them.
            DerMain.Text = MYLanguage.Str_DerivativeSecurity
            DerP2.Text = MYLanguage.Str_DevSecOtherDetails
        Catch ex As Exception
            ' If the policy returns False the exception is swallowed, and the controls after the
            ' failing line keep their previous values.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub


    Private Sub CmbDerRebatableFlag_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbDerRebatableFlag.SelectedIndexChanged
        Try
            ' Index 1 enables the rate; any other index, including -1, disables it and sets it to
            ' 0, so the rate is cleared whenever the flag is set to any other index.
            If CmbDerRebatableFlag.SelectedIndex = 1 Then
                calDerRebatableRate.Enabled = True
            Else
                calDerRebatableRate.Enabled = False
                calDerRebatableRate.EditValue = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the derivative pages for the stock in CmbStockCode; it needs a non-null EditValue and
    ''' at least one returned row, otherwise the exception goes to the policy.
    ''' </summary>
    Private Sub LoadEditDerData()
        Try
            'Load data for selected stock
            Dim adwDerSecFilter As New RS_SDFDer.dsSDFDer.pvaaDerSecurityPDFSelectDataTable
            ' The empty table created above is replaced by the service result, and only row 0 is
            ' read.
            adwDerSecFilter = FendarenServices.SDFDerService.GetDerSecurityByStockCodeView(Me.CmbStockCode.EditValue.ToString)

            'Prepopulate Details Tab
            chkAutoGenStockCode.CheckState = CheckState.Unchecked
            ' An existing stock keeps its code, so auto-generation is switched off and locked.
            chkAutoGenStockCode.Properties.ReadOnly = True

            Me.CmbDerType.SetMyValue(adwDerSecFilter(0).qDerType)
            ' DRS and DCI stocks cannot change type; every other type stays changeable.
            Select Case adwDerSecFilter(0).qDerType
                Case "DRS", "DCI"
                    CmbDerType.Enabled = False
                Case Else
                    CmbDerType.Enabled = True
            End Select

            ' The valuation method comes from a separate security lookup by the same code, taking
            ' the ValMethod of its first row.
            Me.cmbDerValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(Me.CmbStockCode.EditValue.ToString)(0).ValMethod)

            Me.CmbDerAssetClass.SetMyValue(adwDerSecFilter(0).qAssetClass)
            Me.CmbDerComplianceAssetClass.SetMyValue(adwDerSecFilter(0).ComplianceAssetClass)
            Me.CmbDerCommAssetClass.SetMyValue(adwDerSecFilter(0).qCommAssetClass)
            Me.CmbDerAccType.SetMyValue(adwDerSecFilter(0).qAssetAccType)
            Me.CmbDerCurCode.SetMyValue(adwDerSecFilter(0).StockCurrency)
            Me.CmbDerCountryID.SetMyValue(adwDerSecFilter(0).qCountryID)
            Me.CmbDerExchange.SetMyValue(adwDerSecFilter(0).Exchange)
            Me.CmbDerCPCode.SetMyValue(adwDerSecFilter(0).qCPCode)
            Me.CmbDerIDSource.SetMyValue(adwDerSecFilter(0).IDSource)
            txtDerISINCode.Text = adwDerSecFilter(0).ISINCode
            Me.CmbDerStockCycle.SetMyValue(adwDerSecFilter(0).StockCycle)
            ' The stored listed and Islamic flag values are used directly as combo indexes.
            Me.CmbDerListedFlag.SelectedIndex = adwDerSecFilter(0).ListedFlag
            Me.CmbDerIslamicFlag.SelectedIndex = adwDerSecFilter(0).IslamicFlag
            ' The flag goes to 0 first, which can zero the rate through the handler, then to 1
            ' below when RebatableFlag is True; the stored rate is written after both steps, so
            ' the handler cannot overwrite it.
            Me.CmbDerRebatableFlag.SelectedIndex = 0
            ' An Inactive value of 99 disables and clears the declare combo; any other value is
            ' used directly as its index.
            If adwDerSecFilter(0).Inactive = 99 Then
                CmbDerDeclare.Enabled = False
                CmbDerDeclare.SelectedIndex = -1
            Else
                CmbDerDeclare.Enabled = True
                CmbDerDeclare.SelectedIndex = adwDerSecFilter(0).Inactive
            End If
            Me.cmbDerIssuerCode.SetMyValue(adwDerSecFilter(0).qIssuerCode)
            If adwDerSecFilter(0).RebatableFlag = True Then
                Me.CmbDerRebatableFlag.SelectedIndex = 1
            End If

            Me.calDerRebatableRate.EditValue = adwDerSecFilter(0).RebateFeeRate
            ' The code box shows qDerLink, while the captions below use qStockCode.
            Me.txtDerStockCode.Text = adwDerSecFilter(0).qDerLink
            Me.txtDerStockName.Text = adwDerSecFilter(0).StockName

            Me.txtDerDescription.Text = adwDerSecFilter(0).Description
            Me.txtDerStockCode.Properties.ReadOnly = True

            Me.CalcMultiplier.EditValue = adwDerSecFilter(0).fPriceMultiple

            DerMain.Text = MYLanguage.Str_DerivativeSecurity & " :  " & adwDerSecFilter(0).qStockCode & " - " & adwDerSecFilter(0).StockName
            DerP2.Text = MYLanguage.Str_DevSecOtherDetails & " :    " & adwDerSecFilter(0).qStockCode

            '-----------------------otherdetail
            GetDerObj("LCD").EditValue = adwDerSecFilter(0).dtLCD
            GetDerObj("NCD").EditValue = adwDerSecFilter(0).dtNCD
            GetDerObj("ICONTRACTMULTIPLE").SelectedIndex = adwDerSecFilter(0).iContractMultiple
            GetDerObj("MNSPOTMTHDEP").EditValue = adwDerSecFilter(0).mnSpotMthDep
            GetDerObj("MNBACKMTHDEP").EditValue = adwDerSecFilter(0).mnBackMthDep
            GetDerObj("MNSPREADDEP").EditValue = adwDerSecFilter(0).mnSpreadDep
            GetDerObj("MNCLEARINGFEE").EditValue = adwDerSecFilter(0).mnClearingFee
            GetDerObj("IMAXCONTRACTLIMIT").EditValue = adwDerSecFilter(0).iMaxContractLimit

            ' Put/call is cleared first, so a value other than CAL or PUT leaves it unselected;
            ' the comparison ignores case through UCase, for example "cal" selects index 1 and
            ' "put" index 0.
            GetDerObj("PUTCALL").SelectedIndex = -1
            GetDerObj("MaturityDate").EditValue = adwDerSecFilter(0).MaturityDate
            GetDerObj("GuaranteedDate").EditValue = adwDerSecFilter(0).GuaranteedEndDate
            GetDerObj("IssueDate").EditValue = adwDerSecFilter(0).IssueDate

            If UCase(adwDerSecFilter(0).vaOptType_PutCall) = "CAL" Then
                GetDerObj("PUTCALL").SelectedIndex = 1
            ElseIf UCase(adwDerSecFilter(0).vaOptType_PutCall) = "PUT" Then
                GetDerObj("PUTCALL").SelectedIndex = 0
            End If

            ' Option style defaults to index 1 and becomes 0 only for exactly "A", which is
            ' compared case-sensitively, unlike put/call.
            GetDerObj("OPTTYPE").SelectedIndex = 1
            If adwDerSecFilter(0).vaOptType_AE = "A" Then
                GetDerObj("OPTTYPE").SelectedIndex = 0
            End If

            GetDerObj("STRIKEPRICE").EditValue = adwDerSecFilter(0).fStrikePrice
            GetDerObj("LINKEDASSET").EditValue = adwDerSecFilter(0).vaLinkedAsset
            GetDerObj("RATE").EditValue = adwDerSecFilter(0).fIntRate

            GetDerObj("FIXCURRENCY").SetMyValue(adwDerSecFilter(0).qCurrencyCode)
            GetDerObj("FLOATCURRENCY").SetMyValue(adwDerSecFilter(0).qFloatCurrency)

            ' Basis is used here as an index, while for DCI below the same value is assigned as
            ' the EditValue of the DCI basis combo.
            GetDerObj("BASIS").SelectedIndex = adwDerSecFilter(0).Basis
            GetDerObj("FREQ").EditValue = adwDerSecFilter(0).iFrecuency
            GetDerObj("SP_OBSPERIOD").EditValue = adwDerSecFilter(0).iTotalObsPeriod
            GetDerObj("SP_DESCRIPTION").EditValue = adwDerSecFilter(0).DerDescription

            GetDerObj("INDEX").EditValue = adwDerSecFilter(0).vaFloatIndex

            ' For DCF the issuer and both currencies are locked; DCI locks the currencies,
            ' counterparty, cash counterparty and pair; DRS locks the counterparty; any other type
            ' re-enables the issuer and both currencies.
            If adwDerSecFilter(0).qDerType = "DCF" Then
                Me.cmbDerIssuerCode.Enabled = False
                GetDerObj("FIXCURRENCY").Enabled = False
                GetDerObj("FLOATCURRENCY").Enabled = False
            ElseIf adwDerSecFilter(0).qDerType = "DCI" Then
                GetDerObj("FIXCURRENCY").Enabled = False
                GetDerObj("FLOATCURRENCY").Enabled = False
                Me.CmbDerCPCode.Enabled = False
                cmbDerDCICshCp.Enabled = False
                cmbDerDCICurrPair.Enabled = False
                Me.cmbDerDCICurrPair.SetMyValue(adwDerSecFilter(0).qCurrencyPair)
                GetDerObj("FIXCURRENCY").SetMyValue(adwDerSecFilter(0).qCurrencyCode)
                GetDerObj("FLOATCURRENCY").SetMyValue(adwDerSecFilter(0).qFloatCurrency)
                Me.cmbDerDCIBasis.EditValue = adwDerSecFilter(0).Basis
                ' The cash counterparty description is looked up by the counterparty code that was
                ' loaded into CmbDerCPCode earlier in this method.
                Me.cmbDerDCICshCp.EditValue = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CStr(Me.CmbDerCPCode.EditValue), "")
            ElseIf adwDerSecFilter(0).qDerType = "DRS" Then
                Me.CmbDerCPCode.Enabled = False
                ' The stock code must contain at least one "*", otherwise words(1) throws and the
                ' policy handles it; for example "ABC*KLIB*1" gives words(1) = "KLIB", which
                ' selects rate index 0.
                Dim words As String() = adwDerSecFilter(0).qStockCode.Split(New Char() {"*"c})
                If words(1) = "KLIB" Then
                    Me.RadioDerRSRateIndex.SelectedIndex = 0
                End If
            Else
                Me.cmbDerIssuerCode.Enabled = True
                GetDerObj("FIXCURRENCY").Enabled = True
                GetDerObj("FLOATCURRENCY").Enabled = True
            End If
        Catch ex As Exception
            ' Like the other handlers, a swallowed exception leaves the pages partly filled from
            ' this stock.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
