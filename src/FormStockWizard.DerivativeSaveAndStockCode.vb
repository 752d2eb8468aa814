' Builds and saves a derivative security from the stock wizard's derivative pages, and keeps those
' pages consistent while the user edits. SaveDer reads the form controls, many of them through
' GetDerObj, into a derivative row and a general security row, then sends both tables to
' SDFTranService in a single call. RadioGrpMode decides the path: index 0 creates fresh rows, and
' index 1 loads the existing rows by stock code and overwrites them. Change handlers enable the
' tab page for the chosen derivative type, regenerate the stock code through AutoGenStockCode when
' its parts change, and keep the currency and bond date fields in step.
Imports System.data
Imports DevExpress.XtraEditors.Repository
Imports System
Imports System.Data.Common
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPivotGrid
Imports System.DateTime
Imports FendarenServiceRef.RS_SDFCorpAct.dsSDFCorpAct
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports FendarenServiceRef.RS_SDFTran
Imports FendarenServiceRef.RS_SDFSec
Imports FendarenServiceRef.RS_SDFSec.dsSDFSecurity
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Insert Extra Code here"

    ''' <summary>
    ''' Returns the service's result. It returns False when an exception is handled without being
    ''' rethrown, because the result is set to False before any work starts.
    ''' </summary>
    Private Function SaveDer() As Boolean
        Try

            SaveDer = False

            ' These new table and row are only kept in add mode; in mode 1 both are replaced by
            ' the stored record, so edits update the first row the service returns for the stock
            ' code.
            Dim oDerSecurityTable As New dsSDFDer.aaDerSecurityPdfDataTable
            Dim oDerSecurityRow As dsSDFDer.aaDerSecurityPdfRow = oDerSecurityTable.NewaaDerSecurityPdfRow

            If RadioGrpMode.SelectedIndex = 1 Then
                oDerSecurityTable = FendarenServiceRef.FendarenServices.SDFTranService.GetDerSecurityByStockCode(txtDerStockCode.EditValue.ToString)
                oDerSecurityRow = oDerSecurityTable(0)
            End If
            'Fill in DerSecurity Row
            oDerSecurityRow.qDerLink = Trim(txtDerStockCode.Text)
            ' The code entered in the stock code box serves as both the derivative link and the
            ' stock code, which ties this row to the security row built below.
            oDerSecurityRow.qStockCode = Trim(txtDerStockCode.Text)
            oDerSecurityRow.qDerType = CmbDerType.EditValue.ToString
            oDerSecurityRow.qCPCode = CmbDerCPCode.EditValue.ToString()
            oDerSecurityRow.Exchange = CmbDerExchange.EditValue.ToString
            oDerSecurityRow.IssueDate = GetDerObj("IssueDate").EditValue
            oDerSecurityRow.MaturityDate = GetDerObj("MaturityDate").EditValue
            oDerSecurityRow.GuaranteedEndDate = GetDerObj("GuaranteedDate").EditValue
            oDerSecurityRow.fPriceMultiple = CDbl(CalcMultiplier.EditValue)
            ' Any value other than the localized "No" text maps to 1, so an empty choice also
            ' gives 1.
            oDerSecurityRow.iContractMultiple = IIf(GetDerObj("iContractMultiple").EditValue = MYLanguage.Str_No, 0, 1)
            oDerSecurityRow.mnSpotMthDep = GetDerObj("mnSpotMthDep").EditValue
            oDerSecurityRow.mnBackMthDep = GetDerObj("mnBackMthDep").EditValue
            oDerSecurityRow.mnSpreadDep = GetDerObj("mnSpreadDep").EditValue
            oDerSecurityRow.mnClearingFee = GetDerObj("mnClearingFee").EditValue
            oDerSecurityRow.iMaxContractLimit = GetDerObj("iMaxContractLimit").EditValue

            'DCF field
            Select Case GetDerObj("PutCall").editvalue
                ' Only the two localized choices set this field; any other value leaves the row's
                ' existing value, or the default of a new row, untouched.
                Case MYLanguage.Str_Put
                    oDerSecurityRow.vaOptType_PutCall = "PUT"
                Case MYLanguage.Str_Call
                    oDerSecurityRow.vaOptType_PutCall = "CAL"
            End Select

            ' Unlike put/call, this always gets a value: anything that is not European falls back
            ' to "A".
            Select Case GetDerObj("OptType").editvalue
                Case MYLanguage.Str_American
                    oDerSecurityRow.vaOptType_AE = "A"
                Case MYLanguage.Str_European
                    oDerSecurityRow.vaOptType_AE = "E"
                Case Else
                    oDerSecurityRow.vaOptType_AE = "A"
            End Select

            oDerSecurityRow.fStrikePrice = CDbl(GetDerObj("StrikePrice").EditValue)
            oDerSecurityRow.vaLinkedAsset = GetDerObj("LinkedAsset").EditValue.ToString
            oDerSecurityRow.fIntRate = CDbl(GetDerObj("Rate").EditValue)
            oDerSecurityRow.dtLCD = GetDerObj("LCD").EditValue
            oDerSecurityRow.dtNCD = GetDerObj("NCD").EditValue
            oDerSecurityRow.qCurrencyCode = GetDerObj("FixCurrency").EditValue.ToString
            oDerSecurityRow.qFloatCurrency = GetDerObj("FloatCurrency").EditValue.ToString
            oDerSecurityRow.iFrecuency = GetDerObj("FREQ").EditValue
            oDerSecurityRow.iTotalObsPeriod = CInt(GetDerObj("SP_OBSPERIOD").EditValue)
            oDerSecurityRow.DerDescription = GetDerObj("SP_DESCRIPTION").EditValue.ToString

            ' Basis and currency pair are filled from different controls for each type. DCI reads
            ' its own combos, DRS stores the selected index, and every other type takes the first
            ' character of the generic Basis value, while non-DCI types get "N/A" as the pair.
            If oDerSecurityRow.qDerType = "DCI" Then
                oDerSecurityRow.Basis = CInt(cmbDerDCIBasis.EditValue) 'Get the Basis Difference Day
                oDerSecurityRow.qCurrencyPair = CStr(cmbDerDCICurrPair.EditValue)
            ElseIf oDerSecurityRow.qDerType = "DRS" Then  'DRS/IRS
                oDerSecurityRow.Basis = cmbDerRSBasis.SelectedIndex '0=FIXED360,1=LIBOR360,2=FIXED365
                oDerSecurityRow.qCurrencyPair = "N/A"
            Else
                oDerSecurityRow.Basis = GetDerObj("Basis").EditValue.SubString(0, 1) 'DOP/DFA
                oDerSecurityRow.qCurrencyPair = "N/A"
            End If

            oDerSecurityRow.vaFloatIndex = GetDerObj("Index").EditValue.ToString

            ' The calculation method is chosen only when adding, so an edit keeps the stored
            ' value.
            If RadioGrpMode.SelectedIndex = 0 Then 'add
                oDerSecurityRow.iCalcMethod = CShort(GetDerCalcMethod(oDerSecurityRow.qDerType))
            End If

            ' Only a row created by NewaaDerSecurityPdfRow is still detached; a row loaded from
            ' the service already belongs to its table and must not be added again.
            If oDerSecurityRow.RowState = DataRowState.Detached Then
                oDerSecurityTable.Rows.Add(oDerSecurityRow)
            End If

            Dim oSecurityTable As New dsSDFTran.aaAAASecuritySdfDataTable
            Dim oSecurityRow As dsSDFTran.aaAAASecuritySdfRow = oSecurityTable.NewaaAAASecuritySdfRow

            If RadioGrpMode.SelectedIndex = 1 Then
                oSecurityTable = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(txtDerStockCode.Text)
                oSecurityRow = oSecurityTable(0)
            End If
            'Fill in Security Row

            oSecurityRow.qStockCode = Trim(txtDerStockCode.Text)
            ' A derivative security fills only its derivative link; the equity, bond, cash and
            ' unit-trust links are set to "N/A".
            oSecurityRow.qEqtLink = "N/A"
            oSecurityRow.qBndLink = "N/A"
            oSecurityRow.qCshLink = "N/A"
            oSecurityRow.qDerLink = Trim(txtDerStockCode.Text)
            oSecurityRow.qUTFLink = "N/A"

            oSecurityRow.ISINCode = txtDerISINCode.Text
            oSecurityRow.qAssetClass = CmbDerAssetClass.EditValue.ToString
            oSecurityRow.ComplianceAssetClass = CmbDerComplianceAssetClass.EditValue.ToString
            oSecurityRow.qCommAssetClass = CmbDerCommAssetClass.EditValue.ToString
            oSecurityRow.StockName = txtDerStockName.Text
            oSecurityRow.Description = txtDerDescription.Text
            ' Maps the derivative type to the product type through GetDerProductType, for example
            ' DRS gives "IRS".
            oSecurityRow.qProductType = GetDerProductType(CmbDerType.EditValue)
            oSecurityRow.IssuedSize = 0
            oSecurityRow.qIssuerCode = cmbDerIssuerCode.EditValue
            oSecurityRow.qKLSESector = 0
            oSecurityRow.qIntSector = 0
            oSecurityRow.qAssetAccType = CmbDerAccType.EditValue.ToString
            oSecurityRow.StockCurrency = CmbDerCurCode.EditValue.ToString
            oSecurityRow.qCountryID = CmbDerCountryID.EditValue.ToString

            ' The 99 flag is only applied to new records; editing always takes the declare combo's
            ' index, even when approval is on.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                oSecurityRow.Inactive = 99 'set to pending approval if maker-checker
            Else
                oSecurityRow.Inactive = CmbDerDeclare.SelectedIndex
            End If

            oSecurityRow.StockCycle = CmbDerStockCycle.EditValue
            oSecurityRow.LowCostMV = 0 'for future use
            oSecurityRow.ListedFlag = CmbDerListedFlag.SelectedIndex
            oSecurityRow.IslamicFlag = CmbDerIslamicFlag.SelectedIndex
            ' Entry time and user are stamped on every save, including edits.
            oSecurityRow.KeyInDate = System.DateTime.Now
            oSecurityRow.KeyInBy = SecurityManager.CurrentUser.U_ID
            oSecurityRow.ValMethod = cmbDerValMethod.EditValue.ToString
            ' Cleared first, then set True only when the rebatable combo is at index 1, so every
            ' other index stores False.
            oSecurityRow.RebatableFlag = False
            oSecurityRow.RebateFeeRate = calDerRebatableRate.EditValue
            oSecurityRow.IDSource = (CmbDerIDSource.EditValue).ToString


            If CmbDerRebatableFlag.SelectedIndex = 1 Then
                oSecurityRow.RebatableFlag = True
            End If

            If oSecurityRow.RowState = DataRowState.Detached Then
                oSecurityTable.Rows.Add(oSecurityRow)
            End If

            ' Both tables go to the service in one call, so the derivative row and the security
            ' row are saved together under the same stock code.
            SaveDer = FendarenServiceRef.FendarenServices.SDFTranService.AddDerStockSecurityWizard(oDerSecurityTable, oSecurityTable)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Builds a stock code from the current type-specific fields, but only while the auto-generate
    ''' box is checked, then copies it into the name and description boxes. All inputs are read
    ''' before the check, so a missing maturity date can still throw here.
    ''' </summary>
    Private Sub AutoGenStockCode()
        Dim sIssuerCode As String = cmbDerIssuerCode.EditValue
        Dim dtTmp As DateTime = GetDerObj("MATURITYDATE").EditValue
        Dim sFixCurrency As String = GetDerObj("FIXCURRENCY").EditValue
        Dim sFloatCurrency As String = GetDerObj("FLOATCURRENCY").EditValue
        Dim stmp1 As String = ""
        Dim sCshCP As String = GetDerObj("CSHCP").EditValue


        If ChkAutoGenStockCode.CheckState = CheckState.Checked Then

            Select Case UCase(CmbDerType.EditValue)
                Case "DFA"

                    ' Month and two-digit year, e.g. issuer "X1" with a March maturity in a year
                    ' ending 25 gives "X1" & "0325".
                    stmp1 = sIssuerCode & Format(dtTmp, "MMyy")
                Case "DLN"
                    stmp1 = ""
                ' For example issuer "X1", fixed "USD" and floating "MYR" give "X1*USD-MYR".
                Case "DCF"
                    'MAIN FORMAT FOR DCF OR STRUCTURE PRODUCT
                    stmp1 = sIssuerCode & "*" & sFixCurrency & "-" & sFloatCurrency

                Case "DOP"

                    ' Day, month and two-digit year, so six digits follow the issuer code.
                    stmp1 = sIssuerCode & Format(dtTmp, "ddMMyy")

                ' The type-change handler unchecks and disables auto-generation for every type
                ' except DCF, DFA and DOP, so this branch and DCI only run if the box stays
                ' checked some other way.
                Case "DRS"
                    'Add stockCode Formation if DRS(Interest Rate Swap)
                    Dim sIndexName As String = ""
                    If Me.RadioDerRSRateIndex.SelectedIndex = 0 Then
                        sIndexName = "KLIB"
                    Else
                        sIndexName = "LIB"
                    End If
                    ' For example rate index 0 with counterparty "CP1" gives "IRS*KLIB*CP1".
                    stmp1 = "IRS" & "*" & sIndexName & "*" & CmbDerCPCode.EditValue
                Case "DCI"
                    stmp1 = "DCI" & "*" & sFixCurrency & "*" & sFloatCurrency & "*" & sCshCP

                Case Else
                    stmp1 = ""
            End Select

            ' Name and description are overwritten with the code, so earlier manual text in them
            ' is lost. Types that give "" blank all three boxes.
            txtDerStockCode.Text = stmp1
            txtDerStockName.Text = txtDerStockCode.Text
            txtDerDescription.Text = txtDerStockCode.Text

        End If
    End Sub

    ''' <summary>
    ''' Disables every type page, then enables and selects only the one for the new type. An unknown
    ''' or empty type falls to the structured-product page.
    ''' </summary>
    Private Sub CmbDerType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDerType.EditValueChanged

        Dim i As Integer
        For i = 0 To TABType.TabPages.Count - 1
            TABType.TabPages.Item(i).PageEnabled = False
        Next

        TPDCF.PageEnabled = False
        TPDFA.PageEnabled = False

        TPDOP.PageEnabled = False
        TPSP.PageEnabled = False

        Dim tp As DevExpress.XtraTab.XtraTabPage = Nothing

        ' CheckNothing supplies "" for an empty combo, so UCase never sees Nothing and the Case
        ' Else page is chosen.
        Select Case UCase(CheckNothing(CmbDerType, ""))

            Case "DCF"
                tp = TPDCF
                EnableStockCodeEdit(False)
            Case "DFA"
                tp = TPDFA
                EnableStockCodeEdit(False)

            Case "DOP"
                tp = TPDOP
                EnableStockCodeEdit(False)

            Case Else
                tp = TPSP
                EnableStockCodeEdit(False)

        End Select

        If IsNothing(tp) = False Then
            tp.PageEnabled = True
            TABType.SelectedTabPage = tp
        End If


        ' Auto-generation is offered only for DCF, DFA and DOP; other types also lose the checked
        ' state.
        If CmbDerType.EditValue <> "DCF" AndAlso CmbDerType.EditValue <> "DFA" AndAlso CmbDerType.EditValue <> "DOP" Then
            ChkAutoGenStockCode.Checked = False
            ChkAutoGenStockCode.Enabled = False

        Else
            ChkAutoGenStockCode.Enabled = True
        End If

        ' A non-zero length converts to True, so the valuation method is looked up only when a
        ' type is shown.
        If CmbDerType.Text.Length Then
            cmbDerValMethod.SetMyValue(FendarenServiceRef.FendarenServices.SDFTranService.GetValuationMethod("DEV", CmbDerType.Text.ToString))
        End If

    End Sub

    ''' <summary>
    ''' Changes the read-only state only in add mode; an existing record's stock code cannot be
    ''' unlocked here.
    ''' </summary>
    Private Sub EnableStockCodeEdit(ByVal v_bReadOnly As Object)
        If RadioGrpMode.SelectedIndex = 0 Then
            txtDerStockCode.Properties.ReadOnly = v_bReadOnly
            ChkAutoGenStockCode.Properties.ReadOnly = v_bReadOnly
        End If
    End Sub

    ''' <summary>
    ''' Every control listed here feeds the generated stock code, so any change rebuilds it. The
    ''' rebuild does nothing unless auto-generation is checked.
    ''' </summary>
    Private Sub StockCodeComponentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDerCPCode.EditValueChanged, cmbDerIssuerCode.EditValueChanged, dtpDerFAMaturityDate.EditValueChanged, RadioDerRSRateIndex.EditValueChanged, cmbDerRSFixCurr.EditValueChanged, cmbDerRSFloatCurr.EditValueChanged, dtpDerOPMaturityDate.EditValueChanged, CmbDerCFFixCurr.EditValueChanged, CmbDerCFFloatCurr.EditValueChanged

        Try
            If sender.name = "cmbDerDCIBaseCurr" Then
                If cmbDerDCIBaseCurr.EditValue = sBaseCurr Then cmbDerDCIAltCurr.SetMyValue(sQuoteCurr) Else cmbDerDCIAltCurr.SetMyValue(sBaseCurr)
            End If
            Call AutoGenStockCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When adding, the security currency is copied into the fixed and floating currency fields as
    ''' defaults. An empty currency is ignored.
    ''' </summary>
    Private Sub CmbDerCurCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDerCurCode.EditValueChanged
        Try
            If Len(CmbDerCurCode.EditValue) > 0 And RadioGrpMode.SelectedIndex = 0 Then
                GetDerObj("FIXCURRENCY").SetMyValue(CmbDerCurCode.EditValue)
                GetDerObj("FLOATCURRENCY").SetMyValue(CmbDerCurCode.EditValue)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw ex
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Non-DCI types pass straight away. For DCI, looks up the cash counterparty linked to the
    ''' chosen counterparty code. If one is found it is selected and the stock code rebuilt, which
    ''' gives True; an empty or "0" result clears the field and gives False.
    ''' </summary>
    Private Function CheckDCICshCPExist() As Boolean
        Dim bResult As Boolean = False
        If CmbDerType.EditValue = "DCI" Then
            'Get Linked Der CSHCP in TpDCI and save to Counterparty
            Dim sCPCode As String = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbDerCPCode.EditValue, "")
            If sCPCode <> "" And sCPCode <> "0" Then
                cmbDerDCICshCp.SetMyValue(sCPCode)
                Call AutoGenStockCode()
                bResult = True
            Else
                cmbDerDCICshCp.SetMyValue("")
            End If
        Else
            Return True
        End If
        Return bResult
    End Function

    ''' <summary>
    ''' Passes only when callable date is no later than effective maturity and effective maturity is
    ''' no later than final maturity. Otherwise it shows an error and returns False.
    ''' </summary>
    Private Function CheckDate() As Boolean
        Dim bOverAllFlag As Boolean = False
        If dtBndCallableDate.EditValue <= dtpEffectiveMaturity.EditValue And dtpEffectiveMaturity.EditValue <= dtBndMaturityDate.EditValue Then
            bOverAllFlag = True
        Else
            MessageBox.Show(MYLanguage.Stc_EffMaturityDate, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return bOverAllFlag
    End Function

    ''' <summary>
    ''' A new maturity resets the callable and effective dates to itself, so the order CheckDate
    ''' requires holds until the user moves them again.
    ''' </summary>
    Private Sub dtBndMaturityDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtBndMaturityDate.EditValueChanged
        dtBndCallableDate.EditValue = dtBndMaturityDate.EditValue
        dtpEffectiveMaturity.EditValue = dtBndMaturityDate.EditValue
    End Sub

    ''' <summary>
    ''' Moving the callable date also moves effective maturity onto it.
    ''' </summary>
    Private Sub dtBndCallableDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtBndCallableDate.EditValueChanged
        dtpEffectiveMaturity.EditValue = dtBndCallableDate.EditValue
    End Sub


    Private Sub cmbDerDCICshCp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDerDCICshCp.EditValueChanged
        ' The counterparty is copied back only while the wizard shows page "DerP2".
        If Wizard.SelectedPage.Name = "DerP2" Then
            CmbDerCPCode.SetMyValue(cmbDerDCICshCp.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' DRS is the one type whose product code differs from its type code; every type except DCI and
    ''' DRS is reported as "DEV".
    ''' </summary>
    Private Function GetDerProductType(ByVal v_sDerType As String) As String
        Select Case v_sDerType
            Case "DCI"
                Return "DCI"
            Case "DRS"
                Return "IRS"
            Case Else
                Return "DEV"
        End Select
    End Function

#End Region

End Class
