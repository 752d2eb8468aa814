' Checks whether a stock code typed for a duplicated security is free, builds that code from the
' cash combo boxes, resets the UTF security pages to defaults, and fills them from a stored UTF
' security for editing. TxtDupNewCode_Validated picks a lookup service by the RadioGrpStep1 index,
' checks the type's own security table and then the shared security table, and shows the result on
' lblDupNewCodeStatus. cmbDupNewCshStockCode_EditValueChanged writes the composed cash code into
' TxtDupNewCode, and the LostFocus of those same combos reruns the availability check. LoadUTF
' runs InitializeUTF to set defaults, while LoadEditUTFData overwrites most of those controls with
' the values stored for CmbStockCode. Every method passes exceptions to ExceptionPolicy under
' "PresentationPolicy" and rethrows only when the policy asks for it.
Imports FendarenCommonLib.ExceptionHandling
Imports FendarenCommonLib.Logging
Imports System.ServiceModel
Imports ObreRo.MainMdl
Imports ObreRo.MyHelper
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The wizard's mode, as RadioGrpMode numbers its items: 0 new security, 1 edit, 2 duplicate.
    ''' </summary>
    Private Enum EnuRadioGrpMode
        ''' <summary>
        ''' InitializeUTF compares RadioGrpMode.SelectedIndex with this member, while
        ''' cmbDupNewCshStockCode_EditValueChanged tests the literal 2 for Duplicate, so reordering
        ''' the radio items would break both.
        ''' </summary>
        NewSecurity = 0
        Edit = 1
        Duplicate = 2
    End Enum

    ''' <summary>
    ''' Handles the text box's Validated event and the LostFocus of the three cash combos, so the
    ''' check reruns after the combos have composed a code. Each branch makes two lookups. A code is
    ''' shown as available only when both the type's own table and the shared security table return
    ''' zero rows. Only the row count of each result is read, never its contents.
    ''' </summary>
    Private Sub TxtDupNewCode_Validated(sender As Object, e As EventArgs) Handles TxtDupNewCode.Validated, cmbDupNewCshType.LostFocus, cmbDupNewCshCurr.LostFocus, cmbDupNewCshCP.LostFocus
        Try
            ' An empty code skips all lookups, so the label and bCshDupValidate keep whatever the
            ' previous check left there.
            If Me.TxtDupNewCode.Text.Length = 0 Then
            Else
                ' Index 0 checks the code against the bond service's security table.
                If Me.RadioGrpStep1.SelectedIndex() = 0 Then
                    Dim _dtSecurity As New RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable
                    _dtSecurity = FendarenServiceRef.FendarenServices.SDFBondService.GetBndSecurityByStockCode(Me.TxtDupNewCode.Text)
                    If _dtSecurity.Rows.Count > 0 Then
                        Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblDupNewCodeStatus.ForeColor = Color.Red
                        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        ' Returning focus to the code box lets the user retype straight away after
                        ' a clash.
                        Me.TxtDupNewCode.Focus()
                    Else
                        ' The second lookup against the shared security table refuses a code that
                        ' is free in the bond table but already used by any security there.
                        Dim _dtSecurity_Tran As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                        _dtSecurity_Tran = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtDupNewCode.Text)
                        If _dtSecurity_Tran.Rows.Count > 0 Then
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                            Me.lblDupNewCodeStatus.ForeColor = Color.Red
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                            Me.TxtDupNewCode.Focus()
                        Else
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                            Me.lblDupNewCodeStatus.ForeColor = Color.Green
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                        End If
                    End If
                ElseIf Me.RadioGrpStep1.SelectedIndex() = 1 Then
                    Dim _dtSecurity As New RS_SDFCash.dsSDFCash.aaCshSecurityPdfDataTable
                    _dtSecurity = FendarenServiceRef.FendarenServices.SDFCashService.GetCshSecurityByStockCode(Me.TxtDupNewCode.Text)
                    If _dtSecurity.Rows.Count > 0 Then
                        Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblDupNewCodeStatus.ForeColor = Color.Red
                        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        ' The flag becomes False on a hit in either table. It becomes True only
                        ' when both lookups come back empty.
                        bCshDupValidate = False
                    Else
                        Dim _dtSecurity_Tran As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                        _dtSecurity_Tran = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtDupNewCode.Text)
                        If _dtSecurity_Tran.Rows.Count > 0 Then
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                            Me.lblDupNewCodeStatus.ForeColor = Color.Red
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                            bCshDupValidate = False
                        Else
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                            Me.lblDupNewCodeStatus.ForeColor = Color.Green
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                            bCshDupValidate = True
                        End If
                    End If
                ElseIf Me.RadioGrpStep1.SelectedIndex() = 4 Then
                    Dim _dtSecurity As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
                    _dtSecurity = FendarenServiceRef.FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(Me.TxtDupNewCode.Text)
                    If _dtSecurity.Rows.Count > 0 Then
                        Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblDupNewCodeStatus.ForeColor = Color.Red
                        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.TxtDupNewCode.Focus()
                    Else
                        Dim _dtSecurity_Tran As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                        _dtSecurity_Tran = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtDupNewCode.Text)
                        If _dtSecurity_Tran.Rows.Count > 0 Then
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                            Me.lblDupNewCodeStatus.ForeColor = Color.Red
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                            Me.TxtDupNewCode.Focus()
                        Else
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                            Me.lblDupNewCodeStatus.ForeColor = Color.Green
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                        End If
                    End If

                ElseIf Me.RadioGrpStep1.SelectedIndex() = 8 Then
                    Dim _dtSecurity As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
                    _dtSecurity = FendarenServiceRef.FendarenServices.RadarUTFService.getUTFSecurity(Me.TxtDupNewCode.Text)
                    If _dtSecurity.Rows.Count > 0 Then
                        Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblDupNewCodeStatus.ForeColor = Color.Red
                        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.TxtDupNewCode.Focus()
                    Else
                        Dim _dtSecurity_Tran As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                        _dtSecurity_Tran = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtDupNewCode.Text)
                        If _dtSecurity_Tran.Rows.Count > 0 Then
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                            Me.lblDupNewCodeStatus.ForeColor = Color.Red
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                            Me.TxtDupNewCode.Focus()
                        Else
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                            Me.lblDupNewCodeStatus.ForeColor = Color.Green
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                        End If
                    End If
                Else
                    Dim _dtSecurity As New RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable
                    _dtSecurity = FendarenServiceRef.FendarenServices.SDFDerService.GetDerSecurityByStockCode(Me.TxtDupNewCode.Text)
                    If _dtSecurity.Rows.Count > 0 Then
                        Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblDupNewCodeStatus.ForeColor = Color.Red
                        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.TxtDupNewCode.Focus()
                    Else
                        Dim _dtSecurity_Tran As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                        _dtSecurity_Tran = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtDupNewCode.Text)
                        If _dtSecurity_Tran.Rows.Count > 0 Then
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                            Me.lblDupNewCodeStatus.ForeColor = Color.Red
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                            Me.TxtDupNewCode.Focus()
                        Else
                            Me.lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                            Me.lblDupNewCodeStatus.ForeColor = Color.Green
                            Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the error to propagate. The bare
            ' Throw then rethrows it with its original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Composes the new cash stock code from the three combos, joined by "*". It does this only in
    ''' Duplicate mode (RadioGrpMode 2) with the cash step selected (RadioGrpStep1 1). For example,
    ''' type "T", currency "C" and counterparty "P" give "T*C*P". If the counterparty is empty, the
    ''' result is "T*C".
    ''' </summary>
    Private Sub cmbDupNewCshStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDupNewCshType.EditValueChanged, cmbDupNewCshCurr.EditValueChanged, cmbDupNewCshCP.EditValueChanged
        Try
            ' Plain And evaluates both index reads, which is harmless here. In any other mode or
            ' step the code box is left untouched.
            If Me.RadioGrpMode.SelectedIndex() = 2 And Me.RadioGrpStep1.SelectedIndex() = 1 Then
                If cmbDupNewCshCP.Text <> "" Then
                    ' Writing the text does not run the availability check by itself. The check
                    ' runs when one of these combos loses focus or the code box is validated.
                    Me.TxtDupNewCode.Text = cmbDupNewCshType.Text & "*" & cmbDupNewCshCurr.Text & "*" & cmbDupNewCshCP.Text
                Else
                    Me.TxtDupNewCode.Text = cmbDupNewCshType.Text & "*" & cmbDupNewCshCurr.Text
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' InitializeUTF has its own Try/Catch, so an exception from it reaches this handler only if
    ''' the inner policy call rethrows it. In that case the same exception goes through the policy a
    ''' second time.
    ''' </summary>
    Private Sub LoadUTF()
        Try
            InitializeUTF()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Puts every UTF control into its new-security default. LoadEditUTFData later overwrites the
    ''' controls it reads, and any control it does not set keeps the value given here.
    ''' </summary>
    Private Sub InitializeUTF()
        Try
            txtUTFCode.Enabled = True
            ' The code box is enabled here because LoadEditUTFData disables it after loading a
            ' record. Reinitialising therefore makes it editable again.
            txtUTFCode.Text = ""
            cmbUTFType.SetMyValue("")
            cmbUTFProcessGrpID.SetMyValue("DF")
            txtUTFFeedManager.Text = "N/A"
            ' Numeric literals are assigned to Text here and converted to strings by the
            ' language's implicit conversion.
            txtUTFFeedComm.Text = 0
            txtUTFFeedTrailRate.Text = 0
            cmbUTFMngFeeRate.Value = 0.0
            cmbUTFPerfFeeRate.Value = 0.0
            cmbUTFHurdleRate.Value = 0.0
            txtUTFALTUTFCode.Text = ""
            cmbUTFBankAccCode.SetMyValue("N/A")
            cmbUTFBenchmark.SetMyValue("KLSE")
            txtUTFDistPolicy.Text = ""
            txtUTFInvestPolicy.Text = "N/A"
            txtUTFMaxUnits.Text = "1000000"
            txtUTFMinUTFSize.Text = "100"
            txtUTFMinAccBalance.Text = "1"
            txtUTFMinInitInvAmount.Text = "0"
            txtUTFMinAddInvAmount.Text = "0"
            ' Unit rounding index 0 pairs with the "n2" mask on the minimum redeem unit, and index
            ' 1 pairs with "n4". LoadEditUTFData uses the same pairing when it maps a stored
            ' UnitRounding of 2 to index 0.
            cmbUTFUnitRounding.SelectedIndex = 0
            txtUTFPriceRounding.Text = 0
            ' These combo defaults are item positions, so they depend on the order of items
            ' defined on each combo.
            cmbUTFUpfrontCalMethod.SelectedIndex = 1
            txtUTFFXSource.Text = "1"
            txtUTFSettLagR.Text = 1
            cmbUTFMaxSettLagR.SetMyValue("CD")
            txtUTFMaxSettLagR.Text = 99

            cmbUTFEPFApproved.SelectedIndex = 0
            cmbUTFEPFSchemeFlag.SelectedIndex = 0
            cmbUTFSwitchFlag.SelectedIndex = 1
            cmbUTFInternalFlag.SelectedIndex = 0
            cmbUTFPRSSchemeFlag.SelectedIndex = 1
            cmbUTFSwitchGrp.SetMyValue("DF")
            cmbUTFRedeemMethod.SelectedIndex = 0
            cmbUTFTrailerFlag.SelectedIndex = 0
            ' All five UTF dates default to today, so a new fund starts with equal start,
            ' maturity, year-end and offer dates until the user edits them.
            dtUTFStartDate.DateTime = Today
            dtUTFMaturityDate.DateTime = Today
            dtUTFFinYearEnd.DateTime = Today
            dtUTFIniOfferPeriod.DateTime = Today
            dtUTFEndofIOP.DateTime = Today
            cmbUTFClearBasis.SelectedIndex = 1
            cmbUTFUpfrontInCost.SelectedIndex = 1
            cmbUTFReInvWithCost.SelectedIndex = 0

            txtUTFMinRedeemUnit.Text = "0"
            txtUTFMinSwitchUnit.Text = "0"
            If cmbUTFUnitRounding.SelectedIndex = 0 Then
                txtUTFMinRedeemUnit.Properties.MaskSettings.MaskExpression = "n2"
            Else
                txtUTFMinRedeemUnit.Properties.MaskSettings.MaskExpression = "n4"
            End If
            txtUTFCrSettLag.Text = 0
            txtUTFCoolingOffDay.Text = 0
            cmbUTFAnnualExpRatio.Value = 0.0

            txtUTFStockName.Text = ""
            txtUTFDescription.Text = ""
            txtUTFIssuedSize.Text = 0

            cmbUTFIssuerCode.SetMyValue("")
            cmbUTFKLSESector.SetMyValue("")
            cmbUTFIntSector.SetMyValue("")
            cmbUTFAssetAccType.SetMyValue("")
            cmbUTFStockCurr.SetMyValue("")
            cmbUTFAssetClass.SetMyValue("")
            cmbUTFCompAssetClass.SetMyValue("")
            cmbUTFCommAssetClass.SetMyValue("")
            cmbUTFValMethod.SetMyValue(FendarenServiceRef.FendarenServices.SDFTranService.GetValuationMethod("UTF", cmbUTFType.EditValue.ToString))
            cmbUTFStockCycle.SetMyValue("")
            cmbUTFCountryID.SetMyValue("")
            cmbUTFIDSource.SetMyValue("")
            cmbUTFStockCycle.SetMyValue("")
            txtUTFISINCode.Text = ""
            ' Index -1 leaves these flag combos with no selection rather than a default item.
            cmbUTFListedFlag.SelectedIndex = -1
            cmbUTFIslamicFlag.SelectedIndex = -1
            ' When a new security is being created and m_bStockCreationApproval is set, the
            ' Inactive combo is disabled. In every other case it is enabled. Either way, its
            ' selection is cleared on the next line.
            If RadioGrpMode.SelectedIndex = EnuRadioGrpMode.NewSecurity And m_bStockCreationApproval = True Then
                cmbUTFInactive.Enabled = False
            Else
                cmbUTFInactive.Enabled = True
            End If
            cmbUTFInactive.SelectedIndex = -1
            cmbUTFLowCostMV.SelectedIndex = -1

            cmbUTFRebatableFlag.SelectedIndex = -1
            cmbUTFRebateFeeRate.Value = 0.0
            ' The rebate fee rate starts disabled at zero, and nothing in this code enables it
            ' again.
            cmbUTFRebateFeeRate.Enabled = False

            ' The captions carry no code suffix here. LoadEditUTFData appends the UTF link code
            ' when it loads a record.
            UTFSec.Text = MYLanguage.Str_UTFSecurity
            UTFMain.Text = MYLanguage.Str_UTFSecOtherDetails
            UTFP2.Text = MYLanguage.Str_UTFSecOtherDetails
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads the UTF security named in CmbStockCode into the UTF pages. It first disables the EPF
    ''' scheme flag if the position service returns any rows for that code. It then fills the
    ''' controls from row 0 of the UTF table and row 0 of the shared security table. When either
    ''' table is empty, no control is changed, so the pages keep their earlier values.
    ''' </summary>
    Private Sub LoadEditUTFData()
        Try
            Dim _dtPosition As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            _dtPosition = FendarenServices.RadarPortFolioService.GetDataByStockCodeWithdrawalFlag(CmbStockCode.Text)
            ' Any position row for the code is enough to lock the EPF scheme flag. The flag is not
            ' re-enabled here when there are no rows.
            If _dtPosition.Rows.Count > 0 Then
                cmbUTFEPFSchemeFlag.Enabled = False
            End If
            Dim _dtSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            _dtSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
            Dim _dtPRS As New RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable
            _dtPRS = FendarenServices.RadarUTFService.getUTFSecurity(CmbStockCode.Text)
            ' Both lookups must return a row, because controls are filled from both _dtPRS(0) and
            ' _dtSecurity(0). Extra rows are ignored.
            If _dtPRS.Rows.Count > 0 And _dtSecurity.Rows.Count > 0 Then
                txtUTFCode.Text = _dtPRS(0).qUTFLink
                cmbUTFCPCode.SetMyValue(_dtPRS(0).qCPCode)
                cmbUTFCompanyID.SetMyValue(_dtPRS(0).qCompanyID)
                txtUTFALTUTFCode.Text = _dtPRS(0).AltUTFCode 'Alternative UTF Code
                cmbUTFCommission.SetMyValue(_dtPRS(0).qUTFComCategory)
                cmbUTFClass.SetMyValue(_dtPRS(0).qUTFClassCode)
                cmbUTFType.SetMyValue(_dtPRS(0).qUTFType)
                cmbUTFStructure.SetMyValue(_dtPRS(0).qUTFStructure)
                cmbUTFUniverse.Text = _dtPRS(0).UTFUniverse
                txtUTFTenure.Text = _dtPRS(0).UTFTenure
                txtUTFManager.Text = _dtPRS(0).Manager
                txtUTFTrustee.Text = _dtPRS(0).Trustee
                txtUTFFeedManager.Text = _dtPRS(0).FeederManager
                txtUTFFeedComm.Text = _dtPRS(0).FeederCom
                txtUTFFeedTrailRate.Text = _dtPRS(0).FeederTrailerRate
                cmbUTFBankAccCode.SetMyValue(_dtPRS(0).qBankAccountCode)

                ' A stored UnitRounding of 2 selects index 0 with the "n2" mask. Any other value,
                ' for example 4, selects index 1 with "n4".
                If _dtPRS(0).UnitRounding = 2 Then
                    cmbUTFUnitRounding.SelectedIndex = 0
                    txtUTFMinRedeemUnit.Properties.MaskSettings.MaskExpression = "n2"
                Else
                    cmbUTFUnitRounding.SelectedIndex = 1
                    txtUTFMinRedeemUnit.Properties.MaskSettings.MaskExpression = "n4"
                End If
                cmbUTFBenchmark.SetMyValue(_dtPRS(0).Benchmark)
                txtUTFDistPolicy.Text = _dtPRS(0).DistributionPolicy
                txtUTFInvestPolicy.Text = _dtPRS(0).InvestmentPolicy
                txtUTFMaxUnits.Text = _dtPRS(0).MaxUnits
                txtUTFMinUTFSize.Text = _dtPRS(0).MinUTFSize
                txtUTFMinInitInvAmount.Text = _dtPRS(0).MinInitInvAmt
                txtUTFMinAddInvAmount.Text = _dtPRS(0).MinAddInvAmt
                txtUTFMinAccBalance.Text = _dtPRS(0).MinAccBalance
                cmbUTFMngFeeRate.Value = _dtPRS(0).MngFeeRate
                cmbUTFPerfFeeRate.Value = _dtPRS(0).PerfFeeRate
                cmbUTFHurdleRate.Value = _dtPRS(0).HurdleRate
                txtUTFPriceRounding.Text = _dtPRS(0).PriceRounding
                txtUTFSettLagR.Text = _dtPRS(0).SettlementLag
                txtUTFMaxSettLagR.Text = _dtPRS(0).MaxSettLag
                cmbUTFMaxSettLagR.SetMyValue(_dtPRS(0).MaxSettLagType)
                ' RedeemMethod, UpFrontCalcMethod and InternalFlag are used directly as item
                ' positions. The stored numbers must match the combo item order.
                cmbUTFRedeemMethod.SelectedIndex = _dtPRS(0).RedeemMethod
                cmbUTFUpfrontCalMethod.SelectedIndex = _dtPRS(0).UpFrontCalcMethod
                ' SwitchFlag, PRSSchemeFlag and TrailerFlag are set through Text rather than
                ' SelectedIndex, so the stored value must match an item's display text.
                cmbUTFSwitchFlag.Text = _dtPRS(0).SwitchFlag
                cmbUTFInternalFlag.SelectedIndex = _dtPRS(0).InternalFlag
                cmbUTFPRSSchemeFlag.Text = _dtPRS(0).PRSSchemeFlag
                cmbUTFSwitchGrp.SetMyValue(_dtPRS(0).qSwitchGroup)
                ' For the EPF flags, False maps to index 0 and True to index 1.
                If _dtPRS(0).EPFSchemeFlag = False Then
                    cmbUTFEPFSchemeFlag.SelectedIndex = 0
                Else
                    cmbUTFEPFSchemeFlag.SelectedIndex = 1
                End If
                If _dtPRS(0).EPFApproved = False Then
                    cmbUTFEPFApproved.SelectedIndex = 0
                Else
                    cmbUTFEPFApproved.SelectedIndex = 1
                End If
                cmbUTFTrailerFlag.Text = _dtPRS(0).TrailerFlag
                dtUTFStartDate.DateTime = _dtPRS(0).StartDate
                dtUTFMaturityDate.DateTime = _dtPRS(0).MaturityDate
                dtUTFFinYearEnd.DateTime = _dtPRS(0).FinancialYearEnd
                dtUTFIniOfferPeriod.DateTime = _dtPRS(0).InitialOfferPeriod
                dtUTFEndofIOP.DateTime = _dtPRS(0).EndofIOP

                ' Clear basis, upfront-in-cost and reinvest-with-cost map the other way round from
                ' the EPF flags: True gives index 0 and False gives index 1.
                If _dtPRS(0).UTFClearBasis = True Then
                    cmbUTFClearBasis.SelectedIndex = 0
                Else
                    cmbUTFClearBasis.SelectedIndex = 1
                End If
                If _dtPRS(0).UpfrontInCost = True Then
                    cmbUTFUpfrontInCost.SelectedIndex = 0
                Else
                    cmbUTFUpfrontInCost.SelectedIndex = 1
                End If
                If _dtPRS(0).ReInvWithCost = True Then
                    cmbUTFReInvWithCost.SelectedIndex = 0
                Else
                    cmbUTFReInvWithCost.SelectedIndex = 1
                End If
                txtUTFFXSource.Text = _dtPRS(0).FXSource
                cmbUTFProcessGrpID.SetMyValue(_dtPRS(0).qUTFProcessGrpID)
                txtUTFMinRedeemUnit.Text = _dtPRS(0).MinRedeemAmt
                txtUTFMinSwitchUnit.Text = _dtPRS(0).MinSwitchUnit
                txtUTFCrSettLag.Text = _dtPRS(0).CrSettlementLag
                txtUTFCoolingOffDay.Text = _dtPRS(0).CoolingOffDay
                cmbUTFAnnualExpRatio.Value = _dtPRS(0).AnnualExpRatio
                ' The valuation method is set through Text here, whereas InitializeUTF sets it
                ' with SetMyValue.
                cmbUTFValMethod.Text = _dtSecurity(0).ValMethod
                txtUTFStockName.Text = _dtSecurity(0).StockName
                txtUTFDescription.Text = _dtSecurity(0).Description
                txtUTFIssuedSize.Text = _dtSecurity(0).IssuedSize
                cmbUTFIssuerCode.SetMyValue(_dtSecurity(0).qIssuerCode)
                cmbUTFKLSESector.SetMyValue(_dtSecurity(0).qKLSESector)
                cmbUTFIntSector.SetMyValue(_dtSecurity(0).qIntSector)
                cmbUTFAssetAccType.SetMyValue(_dtSecurity(0).qAssetAccType)
                cmbUTFStockCurr.SetMyValue(_dtSecurity(0).StockCurrency)
                cmbUTFAssetClass.SetMyValue(_dtSecurity(0).qAssetClass)
                cmbUTFCompAssetClass.SetMyValue(_dtSecurity(0).ComplianceAssetClass)
                cmbUTFCommAssetClass.SetMyValue(_dtSecurity(0).qCommAssetClass)

                cmbUTFStockCycle.SetMyValue(_dtSecurity(0).StockCycle)
                cmbUTFCountryID.SetMyValue(_dtSecurity(0).qCountryID)
                cmbUTFIDSource.SetMyValue(_dtSecurity(0).IDSource)
                txtUTFISINCode.Text = _dtSecurity(0).ISINCode
                cmbUTFListedFlag.SelectedIndex = _dtSecurity(0).ListedFlag
                cmbUTFIslamicFlag.SelectedIndex = _dtSecurity(0).IslamicFlag

                ' An Inactive value of 99 disables the combo and clears its selection. Any other
                ' value is used directly as the selected item position.
                If _dtSecurity(0).Inactive = 99 Then
                    cmbUTFInactive.Enabled = False
                    cmbUTFInactive.SelectedIndex = -1
                Else
                    cmbUTFInactive.Enabled = True
                    cmbUTFInactive.SelectedIndex = _dtSecurity(0).Inactive
                End If
                ' The rebatable flag maps True to index 1 and False to index 0, the same direction
                ' as the EPF flags.
                If _dtSecurity(0).RebatableFlag = True Then
                    cmbUTFRebatableFlag.SelectedIndex = 1
                Else
                    cmbUTFRebatableFlag.SelectedIndex = 0
                End If
                cmbUTFRebateFeeRate.Text = _dtSecurity(0).RebateFeeRate
                cmbUTFLowCostMV.SelectedIndex = _dtSecurity(0).LowCostMV

                ' Runs the validation provider over the page after it has been filled, so
                ' validation markers reflect the loaded values.
                dvpUTFP1.Validate()
                ' The UTF code box is locked once a record is loaded. InitializeUTF enables it
                ' again.
                txtUTFCode.Enabled = False

                ' The captions now show the loaded record's UTF link code after the base caption.
                ' UTFP2 uses wider spacing before the code than the other two captions.
                UTFSec.Text = MYLanguage.Str_UTFSecurity & " :  " & _dtPRS(0).qUTFLink
                UTFMain.Text = MYLanguage.Str_UTFSecOtherDetails & " :  " & _dtPRS(0).qUTFLink
                UTFP2.Text = MYLanguage.Str_UTFSecOtherDetails & " :    " & _dtPRS(0).qUTFLink
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
