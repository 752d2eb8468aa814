' Drives the forward (FWD) and swap-type (IRS, FRA, CRS, FXS) pages of the stock wizard. Choosing
' a forward currency pair splits it into base and quote legs, kept in the form fields sBaseCurr
' and sQuoteCurr. The hedge-currency handler then reads those legs to pick the opposite settlement
' currency, and the combos copy their values into text boxes. SaveFWD joins those text boxes into
' an asterisk-separated stock code and submits a derivative row and a security row keyed by that
' code in one service call. For swaps, LoadIRS resets and lays out the page, LoadEditIRSData fills
' it by splitting an existing code, and the type combo's handlers switch layout and valuation
' method per type.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Object
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports System.Data.SqlTypes
Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on every edit-value change of the three combos, and dispatches on the upper-cased
    ''' control name, so renaming one of these controls silently stops its case from matching.
    ''' </summary>
    Private Sub CmbFwdCurCode_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFwdHedgeCurr.EditValueChanged, cmbFwdSettleCurr.EditValueChanged, cmbFwdCPCode.EditValueChanged

        Try
            ' sender is typed Object, so Name and EditValue are resolved late at run time; a
            ' sender without those members throws and goes to the exception policy.
            Select Case UCase(sender.name)

                Case "CMBFWDHEDGECURR"
                    txtFwdHedgeCurr.Text = sender.editvalue
                    ' The settlement currency is forced to the other leg of the pair only when
                    ' both a pair and a hedge currency are set. With pair "USD/MYR", hedge USD
                    ' gives settlement MYR, and any other hedge value gives settlement USD. If the
                    ' pair did not split into two legs, both legs are empty and the settlement
                    ' currency is set to an empty value.
                    If cmbFwdCurrPair.EditValue <> "" And cmbFwdHedgeCurr.EditValue <> "" Then
                        If cmbFwdHedgeCurr.EditValue = (sBaseCurr) Then
                            cmbFwdSettleCurr.SetMyValue(sQuoteCurr)
                        Else
                            cmbFwdSettleCurr.SetMyValue(sBaseCurr)
                        End If
                    End If

                Case "CMBFWDSETTLECURR"
                    txtFwdSettleCurr.Text = sender.editvalue

                Case "CMBFWDCPCODE"
                    txtFwdCP.Text = sender.editvalue

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Index 1 enables the rebate rate. Any other index, including -1 for no selection, disables
    ''' the rate and zeroes it. SaveFWD writes this rate unconditionally, so the zeroing keeps a
    ''' stale rate from being saved with a non-rebatable flag.
    ''' </summary>
    Private Sub cmbFwdRebatableFlag_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFwdRebatableFlag.SelectedIndexChanged

        Try

            If cmbFwdRebatableFlag.SelectedIndex = 1 Then
                CalcFwdRebateRate.Enabled = True
            Else
                CalcFwdRebateRate.Enabled = False
                CalcFwdRebateRate.EditValue = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFwdCurrPair_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFwdCurrPair.EditValueChanged
        Dim sSplit() As String

        ' Everything derived from the previous pair is cleared first. This stops the hedge handler
        ' from pairing a new selection with old legs, even when the new pair is empty or
        ' malformed.
        cmbFwdHedgeCurr.SetMyValue("")
        cmbFwdSettleCurr.SetMyValue("")
        txtFwdHedgeCurr.Text = ""
        txtFwdSettleCurr.Text = ""
        sBaseCurr = ""
        sQuoteCurr = ""

        If cmbFwdCurrPair.EditValue <> "" Then

            sSplit = Split(cmbFwdCurrPair.EditValue, "/")
            ' Only a value with exactly one slash fills the legs. "USDMYR" gives one element and
            ' "USD/MYR/X" gives three, so both leave sBaseCurr and sQuoteCurr empty.
            If sSplit.Length = 2 Then
                sBaseCurr = sSplit(0)
                sQuoteCurr = sSplit(1)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the service's result. It returns False when any step throws and the presentation
    ''' policy swallows the exception. Mode index 1 edits the existing rows for the selected stock
    ''' code; index 0 builds new rows.
    ''' </summary>
    Private Function SaveFWD() As Boolean

        Dim bAdd As Boolean
        Try

            bAdd = False

            'Add der security
            Dim DertbRow As FendarenServiceRef.RS_SDFTran.dsSDFDer.aaDerSecurityPdfDataTable
            Dim drDerRow As FendarenServiceRef.RS_SDFTran.dsSDFDer.aaDerSecurityPdfRow

            DertbRow = New FendarenServiceRef.RS_SDFTran.dsSDFDer.aaDerSecurityPdfDataTable
            drDerRow = DertbRow.NewaaDerSecurityPdfRow

            ' In edit mode the fetched table replaces the new one, and its first row is
            ' overwritten field by field. An empty result makes DertbRow(0) throw, so nothing is
            ' saved.
            If RadioGrpMode.SelectedIndex = 1 Then
                DertbRow = FendarenServiceRef.FendarenServices.SDFTranService.GetDerSecurityByStockCode(CmbStockCode.EditValue.ToString())
                drDerRow = DertbRow(0)
            End If

            ' The composite key is ID, hedge, settlement and counterparty, joined by asterisks.
            ' For example "F1", "USD", "MYR", "CP1" give "F1*USD*MYR*CP1". In edit mode it is
            ' rebuilt from the text boxes, not kept from the stored row.
            drDerRow.qDerLink = txtFwdID.Text + "*" + txtFwdHedgeCurr.Text + "*" + txtFwdSettleCurr.Text + "*" + txtFwdCP.Text

            drDerRow.qStockCode = drDerRow.qDerLink
            drDerRow.qDerType = "DCF"
            drDerRow.qCPCode = cmbFwdCPCode.EditValue.ToString()
            drDerRow.Exchange = cmbFwdExchange.EditValue.ToString()
            ' Every date column on the derivative row gets the same fixed date of 1 January 3000.
            ' The option, contract and rate columns below are filled with zeros, "N/A" or empty
            ' strings; only the multiplier, exchange, counterparty and currencies come from the
            ' form.
            drDerRow.IssueDate = New Date(3000, 1, 1)
            drDerRow.GuaranteedEndDate = New Date(3000, 1, 1)
            drDerRow.MaturityDate = New Date(3000, 1, 1)
            drDerRow.fPriceMultiple = calcFwdMultiplier.Value
            drDerRow.iContractMultiple = 0
            drDerRow.mnSpotMthDep = 0
            drDerRow.mnBackMthDep = 0
            drDerRow.mnSpreadDep = 0
            drDerRow.mnClearingFee = 0
            drDerRow.iMaxContractLimit = 0
            drDerRow.vaOptType_PutCall = "N/A"
            drDerRow.vaOptType_AE = "A"
            drDerRow.fStrikePrice = 0
            drDerRow.vaLinkedAsset = ""
            drDerRow.fIntRate = 0
            drDerRow.dtLCD = New Date(3000, 1, 1)
            drDerRow.dtNCD = New Date(3000, 1, 1)
            drDerRow.qCurrencyCode = cmbFwdHedgeCurr.EditValue
            drDerRow.qFloatCurrency = cmbFwdSettleCurr.EditValue
            drDerRow.iFrecuency = 0
            drDerRow.iTotalObsPeriod = 0
            drDerRow.DerDescription = ""
            drDerRow.Basis = 0
            drDerRow.qCurrencyPair = cmbFwdCurrPair.EditValue
            drDerRow.vaFloatIndex = "N/A"
            ' The calculation method is looked up only for new rows, so an edited row keeps
            ' whatever method it already stored.
            If RadioGrpMode.SelectedIndex = 0 Then
                drDerRow.iCalcMethod = GetDerCalcMethod("FWD")
            End If
            ' A fetched row already belongs to its table, and adding it again would raise an
            ' exception. Only the detached row made by NewaaDerSecurityPdfRow is added.
            If drDerRow.RowState = DataRowState.Detached Then
                DertbRow.Rows.Add(drDerRow)
            End If

            'End of add der security

            'Add security table 

            Dim tbRowT As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim drRowT As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow

            tbRowT = New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            drRowT = tbRowT.NewaaAAASecuritySdfRow

            If RadioGrpMode.SelectedIndex = 1 Then
                tbRowT = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString())
                drRowT = tbRowT(0)
            End If

            ' This key must match the derivative row's code built above; copying it into qDerLink
            ' is what links the security to that derivative.
            drRowT.qStockCode = txtFwdID.Text + "*" + txtFwdHedgeCurr.Text + "*" + txtFwdSettleCurr.Text + "*" + txtFwdCP.Text

            drRowT.qEqtLink = "N/A"
            drRowT.qBndLink = "N/A"
            drRowT.qCshLink = "N/A"
            drRowT.qDerLink = drRowT.qStockCode
            drRowT.qUTFLink = "N/A"
            drRowT.ISINCode = txtFwdISINCode.Text()
            drRowT.qAssetClass = cmbFwdAssetClass.EditValue.ToString()
            drRowT.ComplianceAssetClass = cmbFwdComplianceAssetClass.EditValue.ToString()
            drRowT.qCommAssetClass = cmbFwdCommAssetClass.EditValue.ToString()
            drRowT.StockName = txtFwdStockName.Text
            drRowT.Description = txtFwdStockDesc.Text
            drRowT.qProductType = "FWD"
            drRowT.IssuedSize = 0
            drRowT.qIssuerCode = cmbFwdIssuerCode.EditValue
            drRowT.qKLSESector = 0
            drRowT.qIntSector = 0
            drRowT.qAssetAccType = cmbFwdAccType.EditValue
            drRowT.StockCurrency = cmbFwdStockCurr.EditValue
            drRowT.qCountryID = cmbFwdCountryID.EditValue
            ' A new stock created while approval is required is saved with Inactive 99, whatever
            ' the declare combo shows. LoadEditIRSData treats 99 as the value that disables and
            ' blanks the declare combo. Otherwise the combo's index is stored directly.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval Then
                drRowT.Inactive = 99
            Else
                drRowT.Inactive = cmbFwdDeclare.SelectedIndex
            End If
            drRowT.StockCycle = cmbFwdStockCycle.EditValue
            drRowT.LowCostMV = 0
            drRowT.ListedFlag = cmbFwdListed.SelectedIndex
            drRowT.IslamicFlag = cmbFwdIslamicFlag.SelectedIndex
            drRowT.KeyInDate = Date.Now
            drRowT.KeyInBy = SecurityManager.CurrentUser.U_ID
            drRowT.ValMethod = cmbFwdValMethod.EditValue.ToString()
            ' The flag starts False and is set True below only when the rebatable combo is at
            ' index 1.
            drRowT.RebatableFlag = False
            drRowT.RebateFeeRate = CalcFwdRebateRate.EditValue
            ' CInt throws on an empty or non-numeric ID source, which ends the save with False.
            ' Passing EditValue straight in would fail the same way if it were Nothing.
            drRowT.IDSource = CInt(cmbFwdIDSource.EditValue.ToString())

            If cmbFwdRebatableFlag.SelectedIndex = 1 Then
                drRowT.RebatableFlag = True
            End If

            ' The same detached-versus-fetched rule applies here as for the derivative row.
            If drRowT.RowState = DataRowState.Detached Then
                tbRowT.Rows.Add(drRowT)
            End If

            ' Both tables go to the service together, so the derivative and its security are added
            ' or updated in a single call.
            bAdd = FendarenServices.SDFTranService.AddDerStockSecurityWizard(DertbRow, tbRowT)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

        Return bAdd
    End Function

    ''' <summary>
    ''' After the reset, the currency-pair panel is shown and the panels are placed at the same
    ''' positions the type handler uses for CRS and FXS. The rebate rate starts disabled until a
    ''' rebatable choice is made.
    ''' </summary>
    Private Sub LoadIRS()

        Try
            InitializeIRS()
            calcIRSRebatableRate.Enabled = False
            pcIRSCurrPair.Visible = True
            pcIRSAll.Location = New Point(48, 175)
            pcTxtIRSCurr1.Visible = True
            pcTxIRSCurrAll.Location = New Point(333, 49)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clears every swap field to blank, with the multiplier at 1 and ISIN at "N/A". It re-enables
    ''' the identity fields that LoadEditIRSData locks. The declare combo is disabled for a new
    ''' stock when approval is required.
    ''' </summary>
    Private Sub InitializeIRS()

        cmbIRSType.EditValue = ""
        txtIRSType.Text = ""
        txtIRSCur1.Text = ""
        txtIRSCur2.Text = ""
        txtIRSFixTenor.Text = ""
        txtIRSStockName.Text = ""
        txtIRSStockDesc.Text = ""
        cmbIRSCurrPair.EditValue = ""
        cmbIRSRoundCurr.EditValue = ""
        cmbIRSSettleCurr.EditValue = ""
        cmbIRSCPCode.EditValue = ""
        cmbIRSAssetClass.EditValue = ""
        cmbIRSComplianceAssetClass.EditValue = ""
        cmbIRSCommAssetClass.EditValue = ""
        cmbIRSAccType.EditValue = ""
        cmbIRSCountryID.EditValue = ""
        cmbIRSStockCurrency.EditValue = ""
        cmbIRSExchange.EditValue = ""
        calcIRSFixTenor.Value = 0
        cmbIRSStockCycle.EditValue = ""
        cmbIRSListed.SelectedIndex = -1
        cmbIRSIslamicFlag.SelectedIndex = -1
        calcIRSMultiplier.Value = 1
        calcIRSRebatableRate.Value = 0
        cmbIRSRebatableFlag.SelectedIndex = -1
        txtIRSISINCode.Text = "N/A"
        cmbIRSDeclare.EditValue = ""
        cmbIRSIssuerCode.EditValue = ""
        cmbIRSIDSource.EditValue = ""

        If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval Then
            cmbIRSDeclare.Enabled = False
        Else
            cmbIRSDeclare.Enabled = True
        End If
        cmbIRSDeclare.SelectedIndex = -1

        'Enable Controls

        cmbIRSType.Enabled = True
        cmbIRSCurrPair.Enabled = True
        cmbIRSRoundCurr.Enabled = True
        cmbIRSSettleCurr.Enabled = True
        cmbIRSCPCode.Enabled = True
        calcIRSFixTenor.Enabled = True
        txtIRSCshCP.Text = ""

        ' The type was just set to an empty value, so the cmbIRSType change handler skipped its
        ' lookup. This call fetches the valuation method for an empty type instead.
        cmbIRSValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("IRS", cmbIRSType.EditValue.ToString))

        IRSMain.Text = MYLanguage.Str_SwapSecurity

    End Sub

    Private Sub cmbIRSType_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIRSType.EditValueChanged

        Try
            ' An empty type text skips the service call and leaves the current valuation method in
            ' place.
            If cmbIRSType.Text.Length <> 0 Then
                cmbIRSValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("IRS", cmbIRSType.Text.ToString))
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the page from an existing swap code split on asterisks. IRS and FRA codes are type,
    ''' second currency, counterparty and tenor. CRS codes add a first currency before the second.
    ''' FXS codes are type, two currencies and counterparty, with no tenor. A code with fewer parts
    ''' than its type needs throws, and an unknown prefix matches no case, so only the shared fields
    ''' below are filled.
    ''' </summary>
    Private Sub LoadEditIRSData()

        Try
            Dim aIRSCode() As String
            Dim tbRow As FendarenServiceRef.RS_SDFDer.dsSDFDer.pvaaDerSecurityPDFSelectDataTable
            tbRow = New FendarenServiceRef.RS_SDFDer.dsSDFDer.pvaaDerSecurityPDFSelectDataTable

            tbRow = FendarenServiceRef.FendarenServices.SDFDerService.GetDerSecurityByStockCodeView(CmbStockCode.EditValue)

            aIRSCode = CmbStockCode.EditValue.ToString().Split("*"c)

            Select Case aIRSCode(0).ToString()
                Case "IRS"
                    ' Setting SelectedIndex raises cmbIRSType_SelectedIndexChanged, which
                    ' rearranges the layout and writes the combo's value into txtIRSType. The next
                    ' line then overwrites that text with the prefix taken from the code.
                    cmbIRSType.SelectedIndex = 0
                    txtIRSType.Text = aIRSCode(0).ToString
                    txtIRSCur2.Text = aIRSCode(1).ToString
                    txtIRSCshCP.Text = aIRSCode(2).ToString
                    txtIRSFixTenor.Text = aIRSCode(3).ToString
                    ' The tenor's last character is dropped before conversion, so "5Y" gives 5. A
                    ' one-character tenor becomes an empty string, and CDec fails on it.
                    calcIRSFixTenor.Value = CDec(Strings.Left(aIRSCode(3).ToString, Len(aIRSCode(3).ToString) - 1))
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                Case "FRA"
                    cmbIRSType.SelectedIndex = 1
                    txtIRSType.Text = aIRSCode(0).ToString
                    txtIRSCur2.Text = aIRSCode(1).ToString
                    txtIRSCshCP.Text = aIRSCode(2).ToString
                    txtIRSFixTenor.Text = aIRSCode(3).ToString
                    calcIRSFixTenor.Value = CDec(Strings.Left(aIRSCode(3).ToString, Len(aIRSCode(3).ToString) - 1))
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                Case "CRS"
                    cmbIRSType.SelectedIndex = 2
                    txtIRSType.Text = aIRSCode(0).ToString
                    txtIRSCur1.Text = aIRSCode(1).ToString
                    txtIRSCur2.Text = aIRSCode(2).ToString
                    txtIRSCshCP.Text = aIRSCode(3).ToString
                    txtIRSFixTenor.Text = aIRSCode(4).ToString
                    calcIRSFixTenor.Value = CDec(Strings.Left(aIRSCode(4).ToString, Len(aIRSCode(4).ToString) - 1))
                    ' Only CRS and FXS take the currency pair and rounding currency from the
                    ' stored row; IRS and FRA hide that panel.
                    cmbIRSCurrPair.SetMyValue(tbRow(0).qCurrencyPair)
                    cmbIRSRoundCurr.SetMyValue(tbRow(0).qCurrencyCode)
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                Case "FXS"
                    cmbIRSType.SelectedIndex = 3
                    txtIRSType.Text = aIRSCode(0).ToString
                    txtIRSCur1.Text = aIRSCode(1).ToString
                    txtIRSCur2.Text = aIRSCode(2).ToString
                    txtIRSCshCP.Text = aIRSCode(3).ToString
                    lblIRSFixTenor.Visible = False
                    txtIRSFixTenor.Visible = False
                    cmbIRSCurrPair.SetMyValue(tbRow(0).qCurrencyPair)
                    cmbIRSRoundCurr.SetMyValue(tbRow(0).qCurrencyCode)
            End Select

            txtIRSStockName.Text = tbRow(0).StockName
            txtIRSStockDesc.Text = tbRow(0).Description

            cmbIRSSettleCurr.SetMyValue(tbRow(0).qFloatCurrency)
            cmbIRSCPCode.SetMyValue(tbRow(0).qCPCode)

            cmbIRSAssetClass.SetMyValue(tbRow(0).qAssetClass)
            cmbIRSComplianceAssetClass.SetMyValue(tbRow(0).ComplianceAssetClass)
            cmbIRSCommAssetClass.SetMyValue(tbRow(0).qCommAssetClass)

            cmbIRSAccType.SetMyValue(tbRow(0).qAssetAccType)
            cmbIRSCountryID.SetMyValue(tbRow(0).qCountryID)
            cmbIRSStockCurrency.SetMyValue(tbRow(0).StockCurrency)
            cmbIRSExchange.SetMyValue(tbRow(0).Exchange)

            cmbIRSStockCycle.SetMyValue(tbRow(0).StockCycle)
            cmbIRSListed.SelectedIndex = tbRow(0).ListedFlag
            cmbIRSIslamicFlag.SelectedIndex = tbRow(0).IslamicFlag

            calcIRSMultiplier.Value = tbRow(0).fPriceMultiple
            calcIRSRebatableRate.Value = tbRow(0).RebateFeeRate

            txtIRSISINCode.Text = tbRow(0).ISINCode

            If tbRow(0).RebatableFlag Then
                cmbIRSRebatableFlag.SelectedIndex = 1
            Else
                cmbIRSRebatableFlag.SelectedIndex = 0
            End If

            ' 99 is the value SaveFWD writes for stocks created under approval. It leaves the
            ' declare combo blank and disabled, while any other value selects the matching index.
            If tbRow(0).Inactive = 99 Then
                cmbIRSDeclare.Enabled = False
                cmbIRSDeclare.SelectedIndex = -1
            Else
                cmbIRSDeclare.Enabled = True
                cmbIRSDeclare.SelectedIndex = tbRow(0).Inactive
            End If

            cmbIRSIssuerCode.SetMyValue(tbRow(0).qIssuerCode)
            cmbIRSIDSource.SetMyValue(tbRow(0).IDSource)

            ' The type, currencies, counterparty and tenor that make up the parsed stock code are
            ' locked, so an edit cannot change the code's parts.
            cmbIRSType.Enabled = False
            cmbIRSCurrPair.Enabled = False
            cmbIRSRoundCurr.Enabled = False
            cmbIRSSettleCurr.Enabled = False
            cmbIRSCPCode.Enabled = False
            calcIRSFixTenor.Enabled = False

            ' The valuation method comes from a second lookup on the security table, not from the
            ' derivative view used above. Its first row must exist.
            cmbIRSValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString())(0).ValMethod)

            IRSMain.Text = MYLanguage.Str_SwapSecurity & " : " & "   " & tbRow(0).qStockCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' IRS and FRA hide the currency-pair panel and shift the remaining panels up to 125 and 259.
    ''' CRS and FXS show the panel at 175 and 333 and disable the settlement combo. FXS alone also
    ''' hides and disables the tenor. An index of -1 matches no case, so the layout stays as it was.
    ''' </summary>
    Private Sub cmbIRSType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIRSType.SelectedIndexChanged

        Try


            Select Case cmbIRSType.SelectedIndex

                Case 0 'IRS
                    txtIRSType.Text = cmbIRSType.EditValue
                    pcIRSCurrPair.Visible = False
                    pcIRSAll.Location = New Point(48, 125)
                    pcTxtIRSCurr1.Visible = False
                    pcTxIRSCurrAll.Location = New Point(259, 49)
                    cmbIRSSettleCurr.Enabled = True
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                    calcIRSFixTenor.Enabled = True


                Case 1 'FRA
                    txtIRSType.Text = cmbIRSType.EditValue
                    pcIRSCurrPair.Visible = False
                    pcIRSAll.Location = New Point(48, 125)
                    pcTxtIRSCurr1.Visible = False
                    pcTxIRSCurrAll.Location = New Point(259, 49)
                    cmbIRSSettleCurr.Enabled = True
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                    calcIRSFixTenor.Enabled = True

                Case 2 'CRS
                    txtIRSType.Text = cmbIRSType.EditValue
                    pcIRSCurrPair.Visible = True
                    pcIRSAll.Location = New Point(48, 175)
                    pcTxtIRSCurr1.Visible = True
                    pcTxIRSCurrAll.Location = New Point(333, 49)
                    cmbIRSSettleCurr.Enabled = False
                    lblIRSFixTenor.Visible = True
                    txtIRSFixTenor.Visible = True
                    calcIRSFixTenor.Enabled = True

                Case 3 'FXS
                    txtIRSType.Text = cmbIRSType.EditValue
                    pcIRSCurrPair.Visible = True
                    pcIRSAll.Location = New Point(48, 175)
                    pcTxtIRSCurr1.Visible = True
                    pcTxIRSCurrAll.Location = New Point(333, 49)
                    cmbIRSSettleCurr.Enabled = False
                    lblIRSFixTenor.Visible = False
                    txtIRSFixTenor.Visible = False
                    calcIRSFixTenor.Enabled = False

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
