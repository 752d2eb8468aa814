' Drives the linked-note tab and the bond-duplication tab of the stock wizard form. On the
' linked-note tab, choosing a currency pair stores its two sides in sBaseCurr and sQuoteCurr.
' Picking either the round or the settle currency then sets the other side, and read-only text
' boxes mirror the chosen values. SaveLN builds a derivative-security row and a general security
' row from these controls, new or fetched by stock code when RadioGrpMode is at index 1, and
' submits both in one service call. LoadDuplicateSecurity prepares the duplicate panel, and
' DuplicateBond copies a bond's rows under a new code.
Imports FendarenControls

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Derivative"
    ''' <summary>
    ''' Despite its name, this handler runs on EditValueChanged of three combos and chooses its
    ''' branch by the control's upper-cased name through late binding, so a renamed control would
    ''' match no Case and do nothing.
    ''' </summary>
    Private Sub cmbLNRoundCurr_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLNRoundCurr.EditValueChanged, cmbLNCPCode.EditValueChanged, cmbLNSettleCurr.EditValueChanged
        Try
            Select Case UCase(sender.name)
                Case "CMBLNROUNDCURR"
                    txtLNCur1.Text = sender.EditValue
                    ' The opposite side is only filled when a pair and a currency are both chosen.
                    ' With pair "USD/MYR" (base USD, quote MYR), choosing USD sets settle to MYR,
                    ' while any other value, including MYR, sets settle to USD.
                    If cmbLNCurrPair.EditValue <> "" And cmbLNRoundCurr.EditValue <> "" Then
                        If cmbLNRoundCurr.EditValue = sBaseCurr Then
                            cmbLNSettleCurr.SetMyValue(sQuoteCurr)
                        Else
                            cmbLNSettleCurr.SetMyValue(sBaseCurr)
                        End If
                        ' The stock currency always follows the round currency, so SaveLN later
                        ' stores the round side as StockCurrency.
                        cmbLNStockCurrency.SetMyValue(CStr(cmbLNRoundCurr.EditValue))
                    End If
                Case "CMBLNSETTLECURR"
                    ' Mirror of the round-currency branch: a settle value equal to the base puts
                    ' the quote on the round side, anything else puts the base there.
                    If cmbLNCurrPair.EditValue <> "" And cmbLNSettleCurr.EditValue <> "" Then
                        If cmbLNSettleCurr.EditValue = sBaseCurr Then
                            cmbLNRoundCurr.SetMyValue(sQuoteCurr)
                        Else
                            cmbLNRoundCurr.SetMyValue(sBaseCurr)
                        End If
                    End If
                    ' txtLNCur2 takes the settle value even when no pair is chosen. SaveLN reads
                    ' it for the stock code and currency fields.
                    txtLNCur2.Text = sender.EditValue
                    'LNCur2 change, the stock currency also changed
                    cmbLNStockCurrency.SetMyValue(CStr(cmbLNRoundCurr.EditValue))
                Case "CMBLNCPCODE"
                    ' The counterparty's description, not its code, lands in txtLNCshCP, and
                    ' SaveLN uses that text as the last segment of the composed stock code.
                    txtLNCshCP.Text = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sender.EditValue, "")
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbLNRebatableFlag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLNRebatableFlag.SelectedIndexChanged
        Try
            ' The rebate rate can only be edited at index 1. Any other choice disables it and
            ' resets it to 0, so SaveLN then writes RebatableFlag False with a zero RebateFeeRate.
            If cmbLNRebatableFlag.SelectedIndex = 1 Then
                calcLNRebatableRate.Enabled = True
            Else
                calcLNRebatableRate.Enabled = False
                calcLNRebatableRate.EditValue = 0
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbLNCurrPair_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLNCurrPair.EditValueChanged
        ' Both sides and their mirror texts are cleared on every pair change, so a currency from
        ' the previous pair cannot survive into SaveLN.
        cmbLNRoundCurr.SetMyValue("")
        cmbLNSettleCurr.SetMyValue("")
        txtLNCur1.Text = ""
        txtLNCur2.Text = ""
        If cmbLNCurrPair.EditValue <> "" Then
            Dim ICur() As String = Split(cmbLNCurrPair.EditValue, "/")
            ' Base and quote are only replaced when the value splits into exactly two parts.
            ' "EUR/USD" gives EUR and USD, while a value without "/" leaves the previous sBaseCurr
            ' and sQuoteCurr in place.
            If ICur.Length = 2 Then
                sBaseCurr = ICur(0)
                sQuoteCurr = ICur(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the service result, or False if an exception is handled without being rethrown,
    ''' because SaveLN is set to False before any work.
    ''' </summary>
    Private Function SaveLN() As Boolean
        Try
            SaveLN = False
            Dim dtDerSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFDer.aaDerSecurityPdfDataTable
            ' A fresh detached row is the default. In update mode both table and row are replaced
            ' by the fetched ones, which needs the lookup to return at least one row.
            Dim drNewDerSecurity As FendarenServiceRef.RS_SDFTran.dsSDFDer.aaDerSecurityPdfRow = dtDerSecurity.NewaaDerSecurityPdfRow
            Dim qStockCode As String = ""

            If RadioGrpMode.SelectedIndex = 1 Then  'Update
                dtDerSecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetDerSecurityByStockCode(CmbStockCode.EditValue.ToString())
                drNewDerSecurity = dtDerSecurity(0)
            End If

            ' The code joins fields with "*". For a Unit note with type text "LN", settle "MYR"
            ' and counterparty text "ABC" it is "LN*MYR*ABC". For Shares the round currency is
            ' added: "LN*USD*MYR*ABC". Any other index leaves it "".
            If cmbLNType.SelectedIndex = 0 Then 'Unit
                qStockCode = txtLNType.Text & "*" & txtLNCur2.Text & "*" & txtLNCshCP.Text
            ElseIf cmbLNType.SelectedIndex = 1 Then 'Shares
                qStockCode = txtLNType.Text & "*" & txtLNCur1.Text & "*" & txtLNCur2.Text & "*" & txtLNCshCP.Text
            End If

            ' The same composed code is written as both link and stock code, so in update mode an
            ' edited currency or counterparty changes the stored code of the fetched row.
            drNewDerSecurity.qDerLink = qStockCode
            drNewDerSecurity.qStockCode = drNewDerSecurity.qDerLink
            drNewDerSecurity.qDerType = cmbLNType.EditValue.ToString()
            drNewDerSecurity.qCPCode = cmbLNCPCode.EditValue.ToString()
            drNewDerSecurity.Exchange = cmbLNExchange.EditValue.ToString()
            ' From here the row gets the same constant dates, multipliers, deposits and option
            ' fields whether it is new or fetched.
            drNewDerSecurity.IssueDate = "01-JAN-3000"
            drNewDerSecurity.GuaranteedEndDate = "01-JAN-3000"
            drNewDerSecurity.MaturityDate = "01-JAN-3000"
            drNewDerSecurity.fPriceMultiple = 1
            drNewDerSecurity.iContractMultiple = 0
            drNewDerSecurity.mnSpotMthDep = 0
            drNewDerSecurity.mnBackMthDep = 0
            drNewDerSecurity.mnSpreadDep = 0
            drNewDerSecurity.mnClearingFee = 0
            drNewDerSecurity.iMaxContractLimit = 0
            drNewDerSecurity.vaOptType_PutCall = "N/A"
            drNewDerSecurity.vaOptType_AE = "A"
            drNewDerSecurity.fStrikePrice = 0
            drNewDerSecurity.vaLinkedAsset = ""
            drNewDerSecurity.fIntRate = 0
            drNewDerSecurity.dtLCD = "01-JAN-3000"
            drNewDerSecurity.dtNCD = "01-JAN-3000"
            drNewDerSecurity.vaFloatIndex = "N/A"
            drNewDerSecurity.iFrecuency = 0
            drNewDerSecurity.iTotalObsPeriod = 0
            drNewDerSecurity.DerDescription = ""
            drNewDerSecurity.Basis = 0

            ' Unit notes take the settle currency as currency code with no pair. Shares take the
            ' round currency as code, keep the pair, and store the settle side as qFloatCurrency.
            If cmbLNType.SelectedIndex = 0 Then 'Unit
                drNewDerSecurity.qCurrencyCode = txtLNCur2.EditValue
                drNewDerSecurity.iCalcMethod = 1
                drNewDerSecurity.qCurrencyPair = "N/A"
                drNewDerSecurity.qFloatCurrency = ""
            Else
                drNewDerSecurity.qCurrencyCode = txtLNCur1.EditValue
                drNewDerSecurity.qCurrencyPair = cmbLNCurrPair.EditValue
                drNewDerSecurity.qFloatCurrency = txtLNCur2.EditValue

                ' iCalcMethod is only derived on create; in update a Shares row keeps its fetched
                ' value. With pair "USD/MYR", round "USD" gives 1 and round "MYR" gives -1.
                If RadioGrpMode.SelectedIndex = 0 Then 'Except Update
                    If Strings.Left(cmbLNCurrPair.EditValue.ToString, 3) = txtLNCur1.EditValue.ToString Then
                        drNewDerSecurity.iCalcMethod = 1
                    Else
                        drNewDerSecurity.iCalcMethod = -1
                    End If
                End If

            End If

            ' Only the freshly created row is detached; a fetched row already belongs to
            ' dtDerSecurity, and adding it again would throw.
            If drNewDerSecurity.RowState = DataRowState.Detached Then dtDerSecurity.Rows.Add(drNewDerSecurity)

            Dim dtSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim drNewSecurity As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow = dtSecurity.NewaaAAASecuritySdfRow

            ' Same new-or-fetched pattern as the derivative row, keyed by the selected stock code.
            If RadioGrpMode.SelectedIndex = 1 Then  'Update
                dtSecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString())
                drNewSecurity = dtSecurity(0)
            End If

            drNewSecurity.qStockCode = qStockCode
            ' A linked note is tied only through qDerLink; the equity, bond, cash and unit-trust
            ' links are set to "N/A".
            drNewSecurity.qEqtLink = "N/A"
            drNewSecurity.qBndLink = "N/A"
            drNewSecurity.qCshLink = "N/A"
            drNewSecurity.qDerLink = drNewSecurity.qStockCode
            drNewSecurity.qUTFLink = "N/A"

            drNewSecurity.ISINCode = txtLNISINCode.Text
            drNewSecurity.qAssetClass = cmbLNAssetClass.EditValue
            drNewSecurity.ComplianceAssetClass = cmbLNComplianceAssetClass.EditValue
            drNewSecurity.qCommAssetClass = cmbLNCommAssetClass.EditValue
            drNewSecurity.StockName = txtLNStockName.Text
            drNewSecurity.Description = txtLNStockDesc.Text
            drNewSecurity.qProductType = "LNK"
            drNewSecurity.IssuedSize = 0
            drNewSecurity.qIssuerCode = CType(cmbLNIssuerCode.EditValue, String)
            drNewSecurity.qKLSESector = 0
            drNewSecurity.qIntSector = 0
            drNewSecurity.qAssetAccType = CType(cmbLNAccType.EditValue, String)
            drNewSecurity.StockCurrency = cmbLNStockCurrency.EditValue
            drNewSecurity.qCountryID = cmbLNCountryID.EditValue
            ' A new security saved while m_bStockCreationApproval is on gets Inactive 99.
            ' Otherwise the declare combo's index is stored directly.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval Then
                drNewSecurity.Inactive = 99
            Else
                drNewSecurity.Inactive = cmbLNDeclare.SelectedIndex
            End If
            ' CShort throws on a non-numeric cycle. The Catch then hands the error to the policy,
            ' and SaveLN returns False unless it is rethrown.
            drNewSecurity.StockCycle = CShort(cmbLNStockCycle.EditValue.ToString)
            drNewSecurity.LowCostMV = 0
            drNewSecurity.ListedFlag = cmbLNListed.SelectedIndex
            drNewSecurity.IslamicFlag = cmbLNIslamicFlag.SelectedIndex
            drNewSecurity.KeyInDate = Date.Now
            drNewSecurity.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            drNewSecurity.ValMethod = cmbLNValMethod.EditValue.ToString
            If cmbLNRebatableFlag.SelectedIndex = 1 Then
                drNewSecurity.RebatableFlag = True
            Else
                drNewSecurity.RebatableFlag = False
            End If
            drNewSecurity.RebateFeeRate = calcLNRebatableRate.Value
            drNewSecurity.IDSource = cmbLNIDSource.EditValue
            If drNewSecurity.RowState = DataRowState.Detached Then dtSecurity.Rows.Add(drNewSecurity)


            ' Both tables are sent together, and the wizard service's answer becomes the method
            ' result.
            SaveLN = FendarenServiceRef.FendarenServices.SDFTranService.AddDerStockSecurityWizard(dtDerSecurity, dtSecurity)
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
#End Region

#Region "Duplicate"
    Private Sub LoadDuplicateSecurity()
        Try
            ' Every original and new field is blanked and the cash type combo disabled before the
            ' lookup, so a failed or empty lookup leaves a clean panel.
            TxtDupOriCode.Text = ""
            TxtDupOriName.Text = ""
            TxtDupOriDesc.Text = ""
            TxtDupNewCode.Text = ""
            TxtDupNewName.Text = ""
            TxtDupNewDesc.Text = ""
            cmbDupNewCshType.EditValue = ""
            cmbDupNewCshCurr.EditValue = ""
            cmbDupNewCshCP.EditValue = ""
            cmbDupNewCshType.Enabled = False

            Dim dtSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            dtSecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
            ' With no row for CmbStockCode.Text the original fields stay empty; only the first
            ' returned row is shown.
            If dtSecurity.Rows.Count > 0 Then
                TxtDupOriCode.Text = dtSecurity(0).qStockCode
                TxtDupOriName.Text = dtSecurity(0).StockName
                TxtDupOriDesc.Text = dtSecurity(0).Description
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function DuplicateBond() As Boolean
        ' Set before the Try so every early exit, the NCD check or an unrethrown exception,
        ' reports False.
        DuplicateBond = False
        Try
            ' The source rows are looked up by CmbStockCode.Text, while the rating loop below uses
            ' CmbStockCode.EditValue, so both must hold the same code.
            Dim dtSecurity As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
            Dim dtBndSecurity As FendarenServiceRef.RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable = FendarenServiceRef.FendarenServices.SDFBondService.GetBndSecurityByStockCode(CmbStockCode.Text)
            Dim dtReportAttribute As FendarenServiceRef.RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable = FendarenServiceRef.FendarenServices.SDFGeneralService.GetReportAttributeByStockCode(CmbStockCode.Text)
            Dim dtStockComp As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable = FendarenServiceRef.FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStockCode.Text)
            Dim dtBNDSecRatingPDF As New FendarenServiceRef.RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            Dim dtBndSecRating As FendarenServiceRef.RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            Dim dtAllAgency As FendarenServiceRef.RS_SDFBond.dsSDFBond.aaBndRatingAgencySdfDataTable = FendarenServiceRef.FendarenServices.SDFBondService.GetAllAgency
            ' For each known agency the latest-dated rating of the stock is fetched and merged
            ' into one table, which the loop at the end re-keys to the new code.
            For i = 0 To dtAllAgency.Rows.Count - 1
                dtBndSecRating = FendarenServiceRef.FendarenServices.SDFBondService.GetLatestDateRatingByStockCodeNAgency(CmbStockCode.EditValue.ToString(), dtAllAgency.Rows(i)("Agency"))
                dtBNDSecRatingPDF.Merge(dtBndSecRating)
            Next


            'Create Security
            Dim dtNewSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim dtNewBndSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBndSecurityPdfDataTable
            Dim dtNewReportAttribute As New FendarenServiceRef.RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable
            Dim dtNewStockComp As New FendarenServiceRef.RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable
            Dim dtNewBNDSecRatingPDF As New FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBNDSecurityRatingPDFDataTable

            Dim drNewSecurity As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow = dtNewSecurity.NewaaAAASecuritySdfRow
            ' ItemArray copies every column of the first source row. The key, bond link, name,
            ' description and audit fields are then overwritten, and an empty source table throws
            ' here.
            drNewSecurity.ItemArray = dtSecurity(0).ItemArray
            drNewSecurity.qStockCode = Trim(TxtDupNewCode.Text)
            ' The bond link takes the new code, matching qBndLink on the copied bond row, so the
            ' new security points at its own bond data.
            drNewSecurity.qBndLink = Trim(TxtDupNewCode.Text)
            drNewSecurity.StockName = TxtDupNewName.Text
            drNewSecurity.Description = TxtDupNewDesc.Text
            drNewSecurity.KeyInDate = Date.Now
            drNewSecurity.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            dtNewSecurity.Rows.Add(drNewSecurity)

            Dim drNewBndSecurity As FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBndSecurityPdfRow = dtNewBndSecurity.NewaaBndSecurityPdfRow
            drNewBndSecurity.ItemArray = dtBndSecurity(0).ItemArray
            drNewBndSecurity.qBndLink = Trim(TxtDupNewCode.Text)
            ' The copied bond must have its NCD on or after its LCD. Otherwise an error box is
            ' shown and False returned before any table is submitted.
            If drNewBndSecurity.NCD < drNewBndSecurity.LCD Then
                MessageBox.Show(MYLanguage.Str_NCDLessThanLCD, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            dtNewBndSecurity.Rows.Add(drNewBndSecurity)

            ' Report attributes are copied field by field with the new stock code and fresh audit
            ' values; an empty source gives an empty table.
            For i = 0 To dtReportAttribute.Rows.Count - 1
                Dim drNewReportAttribute As FendarenServiceRef.RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfRow = dtNewReportAttribute.NewaaAAARptAttributeSdfRow
                drNewReportAttribute.qRptAttGrp = dtReportAttribute(i).qRptAttGrp
                drNewReportAttribute.qStockCode = Trim(TxtDupNewCode.Text)
                drNewReportAttribute.qFundCode = dtReportAttribute(i).qFundCode
                drNewReportAttribute.Attribute = dtReportAttribute(i).Attribute
                drNewReportAttribute.Value = dtReportAttribute(i).Value
                drNewReportAttribute.KeyInDate = Date.Now
                drNewReportAttribute.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                dtNewReportAttribute.Rows.Add(drNewReportAttribute)
            Next

            ' Only LimitType and Attribute are carried over to the new code's compliance rows.
            For i = 0 To dtStockComp.Rows.Count - 1
                Dim drNewStockComp As FendarenServiceRef.RS_SDFTran.dsSDFCompliance._Limit_StockAttributeRow = dtNewStockComp.New_Limit_StockAttributeRow
                drNewStockComp.qStockCode = Trim(TxtDupNewCode.Text)
                drNewStockComp.LimitType = dtStockComp(i).LimitType
                drNewStockComp.Attribute = dtStockComp(i).Attribute
                drNewStockComp.KeyInDate = Date.Now
                drNewStockComp.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                dtNewStockComp.Rows.Add(drNewStockComp)
            Next

            ' Rating rows take their KeyInDate from the service's g_dtSysNow, while the other
            ' copied rows use the local Date.Now.
            For i = 0 To dtBNDSecRatingPDF.Rows.Count - 1
                Dim drNewBNDSecurityRatingPDF As FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBNDSecurityRatingPDFRow = dtNewBNDSecRatingPDF.NewaaBNDSecurityRatingPDFRow
                drNewBNDSecurityRatingPDF.HistoryDate = dtBNDSecRatingPDF(i).Item("HistoryDate")
                drNewBNDSecurityRatingPDF.qStockCode = Trim(TxtDupNewCode.Text)
                drNewBNDSecurityRatingPDF.Agency = dtBNDSecRatingPDF(i).Item("Agency")
                drNewBNDSecurityRatingPDF.qRank = dtBNDSecRatingPDF(i).Item("qRank")
                drNewBNDSecurityRatingPDF.Rating = dtBNDSecRatingPDF(i).Item("Rating").ToString()
                drNewBNDSecurityRatingPDF.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                drNewBNDSecurityRatingPDF.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                dtNewBNDSecRatingPDF.Rows.Add(drNewBNDSecurityRatingPDF)
            Next

            ' All five tables go to the service in one call, and its return value becomes the
            ' method result.
            DuplicateBond = FendarenServiceRef.FendarenServices.SDFTranService.DupBndStockSecurityWizard(CType(dtNewSecurity, FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable), CType(dtNewBndSecurity, FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBndSecurityPdfDataTable), CType(dtNewReportAttribute, FendarenServiceRef.RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable), CType(dtNewStockComp, FendarenServiceRef.RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable), CType(dtNewBNDSecRatingPDF, FendarenServiceRef.RS_SDFTran.dsSDFBond.aaBNDSecurityRatingPDFDataTable))

        Catch ex As Exception
            ' As in the other handlers, the exception is only rethrown when the presentation
            ' policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
#End Region

End Class
