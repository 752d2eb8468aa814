' Runs the cash and equity pages of the stock wizard inside a partial form, plus a refresh of the
' bond rating-agency grid. RadioGrpMode sets the mode, with index 0 for add and index 1 for
' update, and most load, init and save paths branch on it. For cash, InitializeCash clears the
' page, LoadEditCashData fills it from the stored record by splitting the stock code on '*', event
' handlers keep dependent controls in step, and SaveCSH rebuilds the '*'-joined link and sends a
' cash row and a general security row to the service together. The equity part only resets its
' page and keeps two dependent controls in step. Every method sends exceptions through the
' PresentationPolicy exception policy.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraCharts
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports FendarenServiceRef.RS_SDFTran

Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the agency rating grid, but only after the user confirms with Yes. In add mode it
    ''' has no stored ratings to show, so it makes one placeholder row per agency. In update mode it
    ''' asks the service for each agency's latest-dated rating and merges the results into one
    ''' table.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBNDRefresh.Click
        Try
            If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Btn_Refresh, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim dtAllAgency As New RS_SDFBond.dsSDFBond.aaBndRatingAgencySdfDataTable
                Dim dtAgencyAndRating As New RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
                Dim drNewAgencyAndRating As RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFRow
                Dim dt_Temp As RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable

                dtAllAgency = SDFBondService.GetAllAgency


                ' Add mode reads the stock code from the bond text box, while update mode reads it
                ' from the stock selector combo.
                If RadioGrpMode.SelectedIndex = 0 Then

                    ' Each placeholder row gets today's date, rank 0 and the rating "N/A". The row
                    ' is stamped with the current user and the system time from UtilityService.
                    ' With three agencies, the grid shows three such rows.
                    For i = 0 To dtAllAgency.Rows.Count - 1
                        drNewAgencyAndRating = dtAgencyAndRating.NewaaBNDSecurityRatingPDFRow
                        drNewAgencyAndRating.HistoryDate = Now.Date
                        drNewAgencyAndRating.qStockCode = Trim(txtBndStockCode.EditValue.ToString)
                        drNewAgencyAndRating.Agency = dtAllAgency.Rows(i).Item("Agency")
                        drNewAgencyAndRating.qRank = 0.0
                        drNewAgencyAndRating.Rating = "N/A"
                        drNewAgencyAndRating.KeyInBy = SecurityManager.CurrentUser.U_ID
                        drNewAgencyAndRating.KeyInDate = UtilityService.g_dtSysNow
                        dtAgencyAndRating.Rows.Add(drNewAgencyAndRating)
                    Next

                    gcAgency.DataSource = dtAgencyAndRating

                Else
                    For i = 0 To dtAllAgency.Rows.Count - 1

                        dt_Temp = SDFBondService.GetLatestDateRatingByStockCodeNAgency(CmbStockCode.EditValue.ToString, dtAllAgency.Rows(i).Item("Agency"))
                        ' Merge adds every row each agency call returns, so one table ends up
                        ' holding the latest rating from every agency.
                        dtAgencyAndRating.Merge(dt_Temp)
                    Next

                    gcAgency.DataSource = dtAgencyAndRating

                End If


            End If

        Catch ex As Exception
            ' HandleException returns True only when the policy asks for a rethrow. Otherwise the
            ' exception is handled here and the method ends quietly. Every handler below uses the
            ' same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub



#Region "CASH"
    ''' <summary>
    ''' Resets the cash page, then disables the rebate-rate editor. The editor is enabled again only
    ''' when the rebatable flag moves to index 1.
    ''' </summary>
    Private Sub LoadCash()
        Try
            InitializeCash()
            calCshRebatableRate.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Puts every cash control into its blank add-mode state, shows the counterparty combo again in
    ''' case an earlier edit hid it, and unlocks the three controls that make up the stock link.
    ''' </summary>
    Private Sub InitializeCash()
        Try
            CmbCshType.SetMyValue("")
            CmbCshCurCode.SetMyValue("")
            CmbCshCP.SetMyValue("")
            CmbCshCP.Visible = True
            CmbCshAccType.SetMyValue("")
            CmbCshAssetClass.SetMyValue("")
            CmbCshComplianceAssetClass.SetMyValue("")
            CmbCshCommAssetClass.SetMyValue("")

            CmbCshCountryID.SetMyValue("")


            CmbCshIDSource.SetMyValue("")

            txtCshStockName.Text = ""
            txtCshCPCode.Text = ""
            txtCshCurCode.Text = ""
            txtCshDescription.Text = ""
            txtCshISINCode.Text = ""
            txtCshType.Text = ""

            ' txtCshType was cleared just above, so this looks up the default cash valuation
            ' method for an empty type. Moving this line above the clear would look it up with a
            ' stale type.
            cmbCshValMethod.SetMyValue(SDFTranService.GetValuationMethod("CSH", txtCshType.Text.ToString))
            txtWithHoldingTax.Text = 0
            cmbCshUpfrontRate.SetMyValue("")

            CmbCshBasis.SelectedIndex = -1

            CmbCshFBank.SelectedIndex = -1

            CmbCshIslamic.SelectedIndex = -1

            CmbCshListedTrade.SelectedIndex = -1

            CmbCshStockCycle.SetMyValue("")

            CmbCshRebatableFlag.SelectedIndex = -1



            ' When a new stock needs creation approval, the user may not pick the declaration
            ' here. SaveCSH writes Inactive = 99 in that case instead.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                CmbCshDecla.Enabled = False
            Else
                CmbCshDecla.Enabled = True
            End If

            CmbCshDecla.SelectedIndex = -1


            CashMainPage.Text = MYLanguage.Str_CashSecurity

            CmbCshType.Enabled = True
            CmbCshCurCode.Enabled = True
            CmbCshCP.Enabled = True


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fills the cash page from the stored record of the stock picked in CmbStockCode. Only row 0
    ''' of the result is read, so the query must return at least one row. The valuation method and
    ''' rebate rate come from the general security record, and the other fields come from the cash
    ''' view.
    ''' </summary>
    Private Sub LoadEditCashData()
        Try
            Dim strArray() As String
            Dim dtCash As New RS_SDFCash.dsSDFCash.pvaaCshSecurityPdfSelectDataTable
            dtCash = SDFCashService.GetCshSecurityDataByStock(CmbStockCode.EditValue.ToString)

            ' Split the string based on the separator.
            strArray = dtCash.Item(0).qStockCode.Split("*"c)

            ' The stock code keeps SaveCSH's layout: type*currency, with *counterparty added for
            ' types other than CUR and CAP. For example, "FD*USD*X" gives type FD, currency USD
            ' and counterparty X, while "CUR*USD" has only two parts.
            CmbCshType.SetMyValue(strArray(0).ToString)
            CmbCshCurCode.SetMyValue(strArray(1).ToString)

            ' A two-part code has no counterparty, so the combo is hidden rather than left blank.
            If strArray.Count > 2 Then
                CmbCshCP.SetMyValue(strArray(2).ToString)
            Else
                CmbCshCP.Hide()
            End If

            ' Only CAP takes an upfront rate, which matches the rule in CmbCshType_Validated.
            If strArray(0).ToString = "CAP" Then
                cmbCshUpfrontRate.Enabled = True
            Else
                cmbCshUpfrontRate.Enabled = False
            End If

            txtCshStockName.Text = dtCash.Item(0).StockName
            txtCshDescription.Text = dtCash.Item(0).Description
            txtCshCPCode.Text = dtCash.Item(0).qCPCode
            txtCshCurCode.Text = dtCash.Item(0).StockCurrency
            txtCshType.Text = dtCash.Item(0).qCshType

            cmbCshValMethod.SetMyValue(SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)(0).ValMethod)
            txtWithHoldingTax.Text = dtCash.Item(0).WithHoldingTax


            cmbCshUpfrontRate.SetMyValue(dtCash.Item(0).UpfrontRate)
            CmbCshAccType.SetMyValue(dtCash.Item(0).qAssetAccType)
            CmbCshAssetClass.SetMyValue(dtCash.Item(0).qAssetClass)
            CmbCshComplianceAssetClass.SetMyValue(dtCash.Item(0).ComplianceAssetClass)
            CmbCshCommAssetClass.SetMyValue(dtCash.Item(0).qCommAssetClass)
            CmbCshCountryID.SetMyValue(dtCash.Item(0).qCountryID)


            CmbCshIDSource.SetMyValue(dtCash.Item(0).IDSource)
            ' SaveCSH stores these flags as selected-index strings, so the stored number is used
            ' directly as the index. The order of combo items must therefore stay the same as when
            ' the data was saved.
            CmbCshIslamic.SelectedIndex = dtCash.Item(0).IslamicFlag
            CmbCshFBank.SelectedIndex = dtCash.Item(0).ForeignBnk
            CmbCshBasis.Text = dtCash.Item(0).Basis
            CmbCshStockCycle.SetMyValue(dtCash.Item(0).StockCycle)
            txtCshISINCode.Text = dtCash.Item(0).ISINCode
            CmbCshListedTrade.SelectedIndex = dtCash.Item(0).ListedFlag

            ' A rebate rate is loaded only for rebatable stocks. Otherwise the flag goes to index
            ' 0, and its SelectedIndexChanged handler controls the rate editor.
            If dtCash.Item(0).RebatableFlag = True Then
                CmbCshRebatableFlag.SelectedIndex = 1
                calCshRebatableRate.EditValue = SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)(0).RebateFeeRate
            Else
                CmbCshRebatableFlag.SelectedIndex = 0
            End If


            ' The value 99 is the one SaveCSH writes when a new stock is saved under creation
            ' approval. Here it leaves the declaration locked with nothing selected, and any other
            ' value (0 or 1) is used as the index.
            If dtCash.Item(0).Inactive = 99 Then
                CmbCshDecla.Enabled = False
                CmbCshDecla.SelectedIndex = -1
            Else
                CmbCshDecla.Enabled = True
                CmbCshDecla.SelectedIndex = dtCash.Item(0).Inactive
            End If



            CashMainPage.Text = MYLanguage.Str_CashSecurity & " :    " & dtCash.Item(0).qStockCode & " - " & dtCash.Item(0).StockName
            ' Type, currency and counterparty make up the stock link that update mode looks up by.
            ' They are locked so that an edit cannot point the save at a different record.
            CmbCshType.Enabled = False
            CmbCshCurCode.Enabled = False
            CmbCshCP.Enabled = False

            ' Reruns the page's validation rules against the values that were just loaded.
            dvpCash.Validate()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' CUR and CAP links leave out the counterparty, so the counterparty combo is disabled and its
    ''' code is shown as "N/A". Only CAP keeps an upfront rate, and for any other type the rate is
    ''' cleared so that SaveCSH does not store an old value.
    ''' </summary>
    Private Sub CmbCshType_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCshType.Validated
        Try

            If CmbCshType.Text = "CUR" Or CmbCshType.Text = "CAP" Then
                CmbCshCP.Enabled = False
                txtCshCPCode.Text = "N/A"

            Else
                CmbCshCP.Enabled = True
            End If

            If CmbCshType.Text = "CAP" Then
                cmbCshUpfrontRate.Enabled = True
            Else
                cmbCshUpfrontRate.Enabled = False
                cmbCshUpfrontRate.SetMyValue("")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen type into txtCshType. LoadEditCashData also fills that box with the stored
    ''' type.
    ''' </summary>
    Private Sub CmbCshType_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCshType.LostFocus
        Try
            txtCshType.Text = CmbCshType.Text
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbCshCurCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCshCurCode.LostFocus
        Try
            txtCshCurCode.Text = CmbCshCurCode.Text
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the counterparty code for the chosen counterparty. SaveCSH saves this text box, not
    ''' the combo, as qCPCode.
    ''' </summary>
    Private Sub CmbCshCP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCshCP.LostFocus
        Try
            txtCshCPCode.Text = UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "CshCP", CmbCshCP.Text, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The rate can only be typed in when the flag is at index 1. Any other choice zeroes the rate,
    ''' so SaveCSH stores 0 for stocks that are not rebatable.
    ''' </summary>
    Private Sub CmbCshRebatableFlag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCshRebatableFlag.SelectedIndexChanged
        Try
            If CmbCshRebatableFlag.SelectedIndex = 1 Then
                calCshRebatableRate.Enabled = True
            Else
                calCshRebatableRate.Enabled = False
                calCshRebatableRate.EditValue = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the cash row and the general security row for one stock and submits them in a single
    ''' service call. The method returns the service's result, or False if an exception is handled
    ''' without being rethrown. In update mode both rows are fetched by the rebuilt link and changed
    ''' in place, so the link fields must not change between load and save.
    ''' </summary>
    Private Function SaveCSH() As Boolean
        Try
            Dim blnValid As Boolean = False
            Dim strStockLink As String = ""
            ' For example, type CUR with currency USD gives "CUR*USD". Type FD with USD and
            ' counterparty X gives "FD*USD*X", the same layout that LoadEditCashData splits.
            If CmbCshType.EditValue.ToString = "CUR" Or CmbCshType.EditValue.ToString = "CAP" Then
                strStockLink = CmbCshType.EditValue.ToString & "*" & CmbCshCurCode.EditValue.ToString
            Else
                strStockLink = CmbCshType.EditValue.ToString & "*" & CmbCshCurCode.EditValue.ToString & "*" & CmbCshCP.Text.ToString
            End If


            Dim dtCSH As New RS_SDFTran.dsSDFCash.aaCshSecurityPdfDataTable
            Dim drNewCSH As RS_SDFTran.dsSDFCash.aaCshSecurityPdfRow

            If RadioGrpMode.SelectedIndex = 1 Then     'put this code for UPDATE function
                dtCSH = SDFTranService.GetCshSecurityByStockCode(strStockLink)
                drNewCSH = dtCSH.Item(0)
            Else
                drNewCSH = dtCSH.NewaaCshSecurityPdfRow
            End If
            drNewCSH.qCshLink = strStockLink
            drNewCSH.qCPCode = txtCshCPCode.Text


            drNewCSH.qCshType = CmbCshType.EditValue.ToString
            drNewCSH.WithHoldingTax = txtWithHoldingTax.EditValue
            drNewCSH.UpfrontRate = cmbCshUpfrontRate.EditValue
            drNewCSH.ForeignBnk = CmbCshFBank.SelectedIndex.ToString
            drNewCSH.Basis = CmbCshBasis.EditValue.ToString


            ' Only new rows are added to the table. Fetched rows already belong to their table.
            If RadioGrpMode.SelectedIndex = 0 Then     'put this code for ADD function
                dtCSH.Rows.Add(drNewCSH)
            End If

            Dim dtSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim drNewSecurity As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow

            If RadioGrpMode.SelectedIndex = 1 Then     'put this code for UPDATE function
                dtSecurity = SDFTranService.GetSecurityByStockCode(strStockLink)
                drNewSecurity = dtSecurity.Item(0)
            Else
                drNewSecurity = dtSecurity.NewaaAAASecuritySdfRow
            End If
            ' The cash link fills both the stock code and the cash link, and every other product
            ' link is set to "N/A".
            drNewSecurity.qStockCode = strStockLink
            drNewSecurity.qEqtLink = "N/A"
            drNewSecurity.qBndLink = "N/A"

            drNewSecurity.qCshLink = strStockLink
            drNewSecurity.qDerLink = "N/A"
            drNewSecurity.qUTFLink = "N/A"


            drNewSecurity.ISINCode = txtCshISINCode.Text
            drNewSecurity.qAssetClass = CmbCshAssetClass.EditValue.ToString
            drNewSecurity.ComplianceAssetClass = CmbCshComplianceAssetClass.EditValue.ToString
            drNewSecurity.qCommAssetClass = CmbCshCommAssetClass.EditValue.ToString
            drNewSecurity.StockName = txtCshStockName.Text
            drNewSecurity.Description = txtCshDescription.Text

            drNewSecurity.qProductType = "CSH"
            drNewSecurity.IssuedSize = 0.0
            drNewSecurity.qIssuerCode = "N/A"

            drNewSecurity.qKLSESector = 0
            drNewSecurity.qIntSector = 0

            drNewSecurity.qAssetAccType = CmbCshAccType.EditValue.ToString

            drNewSecurity.StockCurrency = CmbCshCurCode.EditValue.ToString
            drNewSecurity.qCountryID = CmbCshCountryID.EditValue.ToString


            ' Adding under creation approval always stores 99. Otherwise declaration index 0 or 1
            ' becomes Inactive, and with no selection (-1) the field is left as it was.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                drNewSecurity.Inactive = 99
            Else
                If CmbCshDecla.SelectedIndex = 0 Then
                    drNewSecurity.Inactive = 0
                ElseIf CmbCshDecla.SelectedIndex = 1 Then
                    drNewSecurity.Inactive = 1
                End If
            End If

            drNewSecurity.StockCycle = CmbCshStockCycle.EditValue.ToString
            drNewSecurity.LowCostMV = 0
            ' Flags are saved as the selected index in text form, which LoadEditCashData reads
            ' back as an index.
            drNewSecurity.ListedFlag = CmbCshListedTrade.SelectedIndex.ToString
            drNewSecurity.IslamicFlag = CmbCshIslamic.SelectedIndex.ToString
            drNewSecurity.KeyInDate = Now.Date
            drNewSecurity.KeyInBy = CurrentUser.U_ID

            drNewSecurity.ValMethod = cmbCshValMethod.EditValue.ToString

            If CmbCshRebatableFlag.SelectedIndex = 1 Then
                drNewSecurity.RebatableFlag = True
            Else
                drNewSecurity.RebatableFlag = False
            End If

            ' Saved for every stock. The flag handler resets the editor to 0 when the stock is not
            ' rebatable.
            drNewSecurity.RebateFeeRate = calCshRebatableRate.EditValue

            drNewSecurity.IDSource = CmbCshIDSource.EditValue.ToString

            If RadioGrpMode.SelectedIndex = 0 Then     'put this code for ADD function
                dtSecurity.Rows.Add(drNewSecurity)
            End If

            ' The service gets both tables together. In add mode each holds one new row, and in
            ' update mode each holds the changed fetched row.
            blnValid = SDFTranService.AddCshStockSecurityWizard(dtCSH, dtSecurity)

            Return blnValid

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
        ' Reached only when an exception was handled without a rethrow.
        Return False
    End Function
#End Region

#Region "EQUITY"
    Private Sub LoadEqt()
        Try
            InitializeEquity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Puts every equity control into its blank add-mode state. It zeroes the numeric fields, sets
    ''' both dates to today, and hides the map-stock button.
    ''' </summary>
    Private Sub InitializeEquity()
        Try
            txtEqtStockCode.Enabled = True
            txtEqtStockCode.Text = ""
            txtEqtStockName.Text = ""
            txtEqtDescription.Text = ""
            TxtEqtIssuedSize.Text = 0
            CmbEqtIssuerCode.SetMyValue("")
            CmbEqtKLSESector.SetMyValue("")
            CmbEqtIntSector.SetMyValue("")
            CmbEqtAccType.SetMyValue("")
            CmbEqtCurCode.SetMyValue("")
            CmbEqtAssetClass.SetMyValue("")
            CmbEqtComplianceAssetClass.SetMyValue("")
            CmbEqtCommAssetClass.SetMyValue("")
            CmbEqtStockType.SetMyValue("")
            ' The stock type was just cleared, so this sets the default equity valuation method.
            ' Picking a type later replaces it through CmbEqtStockType_EditValueChanged.
            cmbEqtValMethod.SetMyValue(SDFTranService.GetValuationMethod("EQT", CmbEqtStockType.EditValue.ToString))
            CmbEqtStockCycle.SetMyValue("")
            CmbEqtCountryID.SetMyValue("")
            CmbEqtIDSource.SetMyValue("")
            CmbEqtStockCycle.SetMyValue("")
            dtEqtMaturityDate.DateTime = Today
            txtEqtISINCode.Text = ""
            CmbEqtListedTrade.SelectedIndex = -1

            CmbEqtIslamicFlag.SelectedIndex = -1

            ' Uses the same approval rule as the cash page: the declaration is locked when a new
            ' stock needs creation approval.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                CmbEqtDecla.Enabled = False
            Else
                CmbEqtDecla.Enabled = True
            End If

            CmbEqtDecla.SelectedIndex = -1

            txtEqtPaidUpCap.Text = 0
            CmbEqtUnitTrust.SelectedIndex = -1
            CmbEqtBoard.SetMyValue("")
            txtEqtTranCall.Text = 0
            CmbEqtStockExchange.SetMyValue("")
            txtEqtOC1.Text = ""
            txtEqtOC2.Text = ""

            CmbEqtForeignStock.SelectedIndex = -1
            CmbEqtLowerCostMV.SelectedIndex = -1

            calEqtExePrice.Text = 0
            TxtEqtLotRoundingOverwrite.Text = 0
            txtEqtParValue.Text = 0
            dtEqtExeDate.DateTime = Today
            txtEqtCusAddDesc.Text = ""
            CmbEqtRebatableFlag.SelectedIndex = -1
            calEqtRebatableRate.Enabled = False

            EquityMainPage.Text = MYLanguage.Str_EquitySecurity
            EquityP2.Text = MYLanguage.Str_EquitySecOtherDetails


            BtnMapStock.Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the valuation method again whenever a non-empty stock type is chosen. Clearing the
    ''' type keeps the last method.
    ''' </summary>
    Private Sub CmbEqtStockType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEqtStockType.EditValueChanged
        Try

            If CmbEqtStockType.Text.Length <> 0 Then
                cmbEqtValMethod.SetMyValue(SDFTranService.GetValuationMethod("EQT", CmbEqtStockType.Text.ToString))
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as the cash rebate flag: index 1 enables the rate, and any other choice disables
    ''' it and sets it to 0.
    ''' </summary>
    Private Sub CmbEqtRebatableFlag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEqtRebatableFlag.SelectedIndexChanged
        Try
            If CmbEqtRebatableFlag.SelectedIndex = 1 Then
                calEqtRebatableRate.Enabled = True
            Else
                calEqtRebatableRate.Enabled = False
                calEqtRebatableRate.EditValue = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
End Class
