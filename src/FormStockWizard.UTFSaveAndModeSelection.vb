' Backs the stock wizard form: it saves a unit trust fund (UTF) security, checks whether a typed
' code is free, and updates labels and control visibility as the user picks a security type or a
' new/edit mode. SaveUTF reads RadioGrpMode (index 0 new, 1 edit) to decide whether to fetch
' existing rows by the code in txtUTFCode or build new ones. It fills a Radar UTF row and an SDF
' security row from the controls, then sends both to AddUTFStockSecurityWizard in one call. Each
' handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when
' that call returns True.
Imports System.ComponentModel
Imports DevExpress.XtraSplashScreen
Imports FendarenCommonLib.Fendaren.CommonLib
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_ATMGeneral.Waqaf
Imports FendarenServiceRef.RS_RadarTran.rptRadarTran
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports FendarenServiceRef.RS_SDFTran.DsProUTFFo
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The result is set to False first, so an exception that the policy handles without rethrowing
    ''' makes the function return False and nothing is saved.
    ''' </summary>
    Private Function SaveUTF() As Boolean
        Try
            SaveUTF = False

            ' aasdfTable stays empty until the Radar UTF table is merged into it just before the
            ' service call.
            Dim aasdfTable As New RS_SDFTran.DsProUTFFo.aaUTFSecurityPdfDataTable
            Dim aaradarTable As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
            Dim aaradarRow As RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfRow

            ' In edit mode the row is taken from the service's table and changed in place. If the
            ' service returns no rows, indexing 0 throws and the Catch block handles it.
            If RadioGrpMode.SelectedIndex = 1 Then 'EDIT MODE
                aaradarTable = FendarenServices.RadarUTFService.getUTFSecurity(txtUTFCode.EditValue.ToString)
                aaradarRow = aaradarTable(0)
            Else 'NEW MODE
                ' In new mode the row has the table's schema but is detached until it is added
                ' further down.
                aaradarRow = aaradarTable.NewaaUTFSecurityPdfRow
            End If

            aaradarRow.qUTFLink = txtUTFCode.Text ' StockCode
            aaradarRow.qCPCode = cmbUTFCPCode.Text ' CP Code
            aaradarRow.qCompanyID = cmbUTFCompanyID.Text ' Company ID
            aaradarRow.AltUTFCode = txtUTFALTUTFCode.Text ' Alt UTF Code

            aaradarRow.qUTFComCategory = cmbUTFCommission.Text ' Commission Category
            aaradarRow.qUTFClassCode = cmbUTFClass.Text ' Class Code
            aaradarRow.qUTFType = cmbUTFType.Text ' UTF Type
            aaradarRow.qUTFStructure = cmbUTFStructure.Text ' Structure


            aaradarRow.UTFUniverse = cmbUTFUniverse.Text ' Universe
            ' CInt, CDec and CDbl on a text box throw when it is empty or not numeric. Any such
            ' field ends the save in the Catch block before the service is called.
            aaradarRow.UTFTenure = CInt(txtUTFTenure.Text) ' Tenure
            aaradarRow.Manager = txtUTFManager.Text ' Manager
            aaradarRow.Trustee = txtUTFTrustee.Text ' Trustee
            aaradarRow.FeederManager = txtUTFFeedManager.Text ' Feeder Manager
            aaradarRow.FeederCom = CDec(txtUTFFeedComm.Text) ' Feeder Commission
            aaradarRow.FeederTrailerRate = CDbl(txtUTFFeedTrailRate.Text) ' Feeder Trailer Rate

            aaradarRow.qBankAccountCode = cmbUTFBankAccCode.Text ' Bank Acc Code
            ' Index 0 stores 2. Any other index, including -1 when nothing is selected, stores 4.
            If cmbUTFUnitRounding.SelectedIndex = 0 Then ' Unit Rounding
                aaradarRow.UnitRounding = 2
            Else
                aaradarRow.UnitRounding = 4
            End If
            aaradarRow.Benchmark = cmbUTFBenchmark.Text ' Benchmark
            aaradarRow.DistributionPolicy = txtUTFDistPolicy.Text ' Distribution Policy
            aaradarRow.InvestmentPolicy = txtUTFInvestPolicy.Text ' Investment Policy
            aaradarRow.MaxUnits = CDec(txtUTFMaxUnits.Text) ' Max Units
            aaradarRow.MinUTFSize = CDec(txtUTFMinUTFSize.Text) ' Min UTF Size
            aaradarRow.MinInitInvAmt = CDec(txtUTFMinInitInvAmount.Text) ' Min Init Inv Amount
            aaradarRow.MinAddInvAmt = CDec(txtUTFMinAddInvAmount.Text) ' Min Add Inv Amount
            aaradarRow.MinAccBalance = CDec(txtUTFMinAccBalance.Text) ' Min Acc Balance
            aaradarRow.MinRedeemAmt = CDec(txtUTFMinRedeemUnit.Text) ' Min Redeem Unit
            aaradarRow.MinSwitchUnit = CDec(txtUTFMinSwitchUnit.Text) ' Min Switch Unit
            aaradarRow.MngFeeRate = cmbUTFMngFeeRate.Value ' Mng Fee Rate
            aaradarRow.PerfFeeRate = cmbUTFPerfFeeRate.Value ' Perf Fee Rate
            aaradarRow.HurdleRate = cmbUTFHurdleRate.Value ' Hurdle Rate
            ' These fields store the combo position rather than its text, so reordering the combo
            ' items changes the stored codes.
            aaradarRow.RedeemMethod = cmbUTFRedeemMethod.SelectedIndex ' Redeem Index
            aaradarRow.UpFrontCalcMethod = cmbUTFUpfrontCalMethod.SelectedIndex ' Upfront Cal Method

            aaradarRow.PriceRounding = CInt(txtUTFPriceRounding.Text)  ' Price Rounding
            aaradarRow.SettlementLag = CInt(txtUTFSettLagR.Text)  ' Settlement Lag R
            aaradarRow.MaxSettLag = CInt(txtUTFMaxSettLagR.Text)  ' Max Settlement Lag R
            aaradarRow.MaxSettLagType = cmbUTFMaxSettLagR.EditValue ' Max Settlement Lag Type R
            ' SwitchFlag, PRSSchemeFlag and TrailerFlag parse the combo text with CBool, so the
            ' text must read as a Boolean or a number. EPFSchemeFlag and EPFApproved below use
            ' CBool on the index instead: index 0 gives False and any other index, including -1,
            ' gives True.
            aaradarRow.SwitchFlag = CBool(cmbUTFSwitchFlag.Text) 'SwitchCategory
            aaradarRow.InternalFlag = cmbUTFInternalFlag.SelectedIndex 'InternalFlag Program Change
            aaradarRow.PRSSchemeFlag = CBool(cmbUTFPRSSchemeFlag.Text) 'PRSSchemeFlag Program Change
            aaradarRow.qSwitchGroup = cmbUTFSwitchGrp.Text ' Switch Group
            aaradarRow.TrailerFlag = CBool(cmbUTFTrailerFlag.Text)
            aaradarRow.EPFSchemeFlag = CBool(cmbUTFEPFSchemeFlag.SelectedIndex)
            aaradarRow.EPFApproved = CBool(cmbUTFEPFApproved.SelectedIndex)
            aaradarRow.StartDate = dtUTFStartDate.DateTime 'StartDate
            aaradarRow.MaturityDate = dtUTFMaturityDate.DateTime 'MaturityDate
            aaradarRow.FinancialYearEnd = dtUTFFinYearEnd.DateTime 'FinancialYearEnd
            aaradarRow.InitialOfferPeriod = dtUTFIniOfferPeriod.DateTime 'IOP
            aaradarRow.EndofIOP = dtUTFEndofIOP.DateTime 'End of IOP
            ' This flag and the next two follow one pattern: index 0 stores True and any other
            ' index stores False.
            If cmbUTFClearBasis.SelectedIndex = 0 Then
                aaradarRow.UTFClearBasis = True ' Roundup
            Else
                aaradarRow.UTFClearBasis = False ' RoundDown
            End If

            If cmbUTFUpfrontInCost.SelectedIndex = 0 Then
                aaradarRow.UpfrontInCost = True 'UpfrontInCost
            Else
                aaradarRow.UpfrontInCost = False
            End If
            If cmbUTFReInvWithCost.SelectedIndex = 0 Then
                aaradarRow.ReInvWithCost = True 'ReInvestwith_cost
            Else
                aaradarRow.ReInvWithCost = False
            End If
            aaradarRow.FXSource = txtUTFFXSource.EditValue ' FX Source
            aaradarRow.qUTFProcessGrpID = cmbUTFProcessGrpID.Text 'UTF ProcessGroup ID
            aaradarRow.CrSettlementLag = CInt(txtUTFCrSettLag.Text)
            aaradarRow.CoolingOffDay = CInt(txtUTFCoolingOffDay.Text)
            aaradarRow.AnnualExpRatio = cmbUTFAnnualExpRatio.Value 'AnnualExpenseRatio
            ' The Radar row takes its key-in time from the server through UtilityService. The SDF
            ' row below uses the local date with no time part.
            aaradarRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
            aaradarRow.KeyInBy = SecurityManager.CurrentUser.U_ID

            ' Only a new row is added. An edited row already belongs to the fetched table, and
            ' adding it again would throw.
            If RadioGrpMode.SelectedIndex = 0 Then
                aaradarTable.Rows.Add(aaradarRow)
            End If


            Dim aasdfSecurityTable As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim aaSDFSecurityRow As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
            If RadioGrpMode.SelectedIndex = 1 Then 'EDIT MODE
                ' Edit mode again takes the first row returned for the stock code. An empty result
                ' throws and is handled in the Catch block.
                aasdfSecurityTable = FendarenServices.SDFTranService.GetSecurityByStockCode(txtUTFCode.Text)
                aaSDFSecurityRow = aasdfSecurityTable(0)
            Else 'NEW MODE
                aaSDFSecurityRow = aasdfSecurityTable.NewaaAAASecuritySdfRow
            End If

            ' The security row names the UTF code as both its stock code and its UTF link. The
            ' equity, bond, cash and derivative links are fixed to "N/A" because the row describes
            ' a UTF.
            aaSDFSecurityRow.qStockCode = Trim(txtUTFCode.EditValue.ToString)
            aaSDFSecurityRow.qEqtLink = "N/A"
            aaSDFSecurityRow.qBndLink = "N/A"
            aaSDFSecurityRow.qCshLink = "N/A"
            aaSDFSecurityRow.qDerLink = "N/A"
            aaSDFSecurityRow.qUTFLink = Trim(txtUTFCode.EditValue.ToString)
            aaSDFSecurityRow.ISINCode = txtUTFISINCode.Text
            ' Calling ToString on EditValue throws when the combo holds no value, which ends the
            ' save. The two sector fields below take EditValue directly, without that conversion.
            aaSDFSecurityRow.qAssetClass = cmbUTFAssetClass.EditValue.ToString
            aaSDFSecurityRow.ComplianceAssetClass = cmbUTFCompAssetClass.EditValue.ToString
            aaSDFSecurityRow.qCommAssetClass = cmbUTFCommAssetClass.EditValue.ToString
            aaSDFSecurityRow.StockName = txtUTFStockName.EditValue.ToString
            aaSDFSecurityRow.Description = txtUTFDescription.Text
            aaSDFSecurityRow.qProductType = "UTF"
            aaSDFSecurityRow.IssuedSize = CDbl(txtUTFIssuedSize.Text)
            aaSDFSecurityRow.qIssuerCode = cmbUTFIssuerCode.EditValue.ToString
            aaSDFSecurityRow.qKLSESector = cmbUTFKLSESector.EditValue
            aaSDFSecurityRow.qIntSector = cmbUTFIntSector.EditValue
            aaSDFSecurityRow.qAssetAccType = cmbUTFAssetAccType.EditValue.ToString
            aaSDFSecurityRow.StockCurrency = cmbUTFStockCurr.EditValue.ToString
            aaSDFSecurityRow.qCountryID = cmbUTFCountryID.EditValue.ToString
            ' When a new code is created and m_bStockCreationApproval is set, the status is forced
            ' to IXVERIXCodeApproval whatever the Inactive combo shows. Otherwise index 0, 1 or 2
            ' maps to Active, Inactive or Matured. Any other index leaves the fetched value in
            ' edit mode, or the row default in new mode.
            If RadioGrpMode.SelectedIndex = 0 And (m_bStockCreationApproval) Then ' if creating a new code, approval is required
                aaSDFSecurityRow.Inactive = SecuritiesStatus.IXVERIXCodeApproval
            ElseIf cmbUTFInactive.SelectedIndex = 0 Then
                aaSDFSecurityRow.Inactive = SecuritiesStatus.Active
            ElseIf cmbUTFInactive.SelectedIndex = 1 Then
                aaSDFSecurityRow.Inactive = SecuritiesStatus.Inactive
            ElseIf cmbUTFInactive.SelectedIndex = 2 Then
                aaSDFSecurityRow.Inactive = SecuritiesStatus.Matured
            End If
            aaSDFSecurityRow.StockCycle = cmbUTFStockCycle.EditValue
            aaSDFSecurityRow.LowCostMV = cmbUTFLowCostMV.SelectedIndex
            aaSDFSecurityRow.ListedFlag = cmbUTFListedFlag.SelectedIndex
            aaSDFSecurityRow.IslamicFlag = cmbUTFIslamicFlag.SelectedIndex
            aaSDFSecurityRow.KeyInDate = Now.Date
            aaSDFSecurityRow.KeyInBy = SecurityManager.CurrentUser.U_ID
            aaSDFSecurityRow.ValMethod = cmbUTFValMethod.EditValue.ToString
            ' Here index 1 means True, which is the reverse of the index-0 pattern used for the
            ' UTF row flags.
            If cmbUTFRebatableFlag.SelectedIndex = 1 Then
                aaSDFSecurityRow.RebatableFlag = True
            Else
                aaSDFSecurityRow.RebatableFlag = False
            End If
            aaSDFSecurityRow.RebateFeeRate = cmbUTFRebateFeeRate.EditValue
            ' The ID source value is converted to text and then to an integer, so a non-numeric
            ' value throws.
            aaSDFSecurityRow.IDSource = CInt(cmbUTFIDSource.EditValue.ToString)

            If RadioGrpMode.SelectedIndex = 0 Then
                aasdfSecurityTable.Rows.Add(aaSDFSecurityRow)
            End If


            ' Merge copies the Radar UTF rows into the empty SDF-typed table. The service then
            ' receives the UTF row and the security row as two tables in a single call.
            aasdfTable.Merge(aaradarTable) ' To merge Radar UTF into SDFUTF table for Program Change

            ' The service's Boolean result becomes the function result.
            SaveUTF = FendarenServices.SDFTranService.AddUTFStockSecurityWizard(aasdfTable, aasdfSecurityTable)

        Catch ex As Exception
            ' A plain Throw rethrows the original exception with its stack trace. When the policy
            ' returns False, the exception is swallowed and the earlier False stands.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the typed code is free. When the editor holds no value, the status label is
    ''' left unchanged.
    ''' </summary>
    Private Sub txtUTFStockCode_Validated(sender As Object, e As EventArgs) Handles txtUTFCode.Validated
        Try
            If txtUTFCode.EditValue <> Nothing Then
                Dim utfRADARsectable As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
                utfRADARsectable = FendarenServices.RadarUTFService.getUTFSecurity(txtUTFCode.EditValue.ToString)
                ' The Radar UTF table is checked first, and a hit exits early. The SDF security
                ' table is checked only when Radar has no row, so the code shows as available only
                ' when both lookups return nothing.
                If utfRADARsectable.Rows.Count > 0 Then
                    Me.lblUTFNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    Me.lblUTFNewCodeStatus.ForeColor = System.Drawing.Color.Red
                    Me.lblUTFNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_No
                    ' Moving focus back to the code box lets the user correct an unavailable code
                    ' at once.
                    txtUTFCode.Focus()
                    Exit Sub
                End If

                Dim sdftable As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                sdftable = FendarenServices.SDFTranService.GetSecurityByStockCode(txtUTFCode.EditValue.ToString)
                If sdftable.Rows.Count > 0 Then
                    Me.lblUTFNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    Me.lblUTFNewCodeStatus.ForeColor = System.Drawing.Color.Red
                    Me.lblUTFNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_No
                    txtUTFCode.Focus()
                    Exit Sub
                Else
                    Me.lblUTFNewCodeStatus.Text = MYLanguage.Str_Available
                    Me.lblUTFNewCodeStatus.ForeColor = System.Drawing.Color.Green
                    Me.lblUTFNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each change of security type clears the chosen stock code and disables chkDevEvtWiz. Only
    ''' index 3, the derivative type, enables it again.
    ''' </summary>
    Private Sub RadioGrpStep1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpStep1.SelectedIndexChanged
        Try
            CmbStockCode.SetMyValue("")
            chkDevEvtWiz.Enabled = False

            Select Case RadioGrpStep1.SelectedIndex
                Case 0
                    LblType.Text = MYLanguage.Lbl_BondSecurity
                Case 1
                    LblType.Text = MYLanguage.Lbl_CashSecurity
                Case 2
                    LblType.Text = MYLanguage.Lbl_CurrencyForwardSecurity
                Case 3
                    LblType.Text = MYLanguage.Lbl_DerivativeSecurity
                    chkDevEvtWiz.Enabled = True
                Case 4
                    LblType.Text = MYLanguage.Lbl_EquitySecurity
                Case 5
                    LblType.Text = MYLanguage.Lbl_ForexSecurity
                Case 6
                    LblType.Text = MYLanguage.Lbl_SwapSecurity
                Case 7
                    LblType.Text = MYLanguage.Lbl_LNSecurity
                ' Select Case matches by value, so listing 18 before 8 makes no difference. An
                ' index with no Case leaves the label text unchanged.
                Case 18
                    LblType.Text = MYLanguage.Lbl_PropertySecurity
                Case 8
                    LblType.Text = MYLanguage.Lbl_UTFSecurity
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 (new) hides the code picker. Any other index, including -1, shows it with a
    ''' highlighted background so an existing code can be picked for editing.
    ''' </summary>
    Private Sub RadioGrpMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpMode.SelectedIndexChanged
        Try
            Select Case RadioGrpMode.SelectedIndex
                Case 0 'NEW 
                    LblType.Visible = False
                    CmbStockCode.Visible = False
                    CmbStockCode.BackColor = Color.White
                Case Else 'EDIT
                    LblType.Visible = True
                    CmbStockCode.Visible = True
                    CmbStockCode.BackColor = Color.LightGoldenrodYellow
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Cancel closes the form without calling SaveUTF, so nothing entered in the wizard is saved.
    ''' </summary>
    Private Sub Wizard_CancelClick(sender As Object, e As CancelEventArgs) Handles Wizard.CancelClick
        Me.Close()
    End Sub
End Class
