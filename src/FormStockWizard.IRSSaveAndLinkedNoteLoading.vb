' Drives the IRS/CRS and linked-note sections of the stock wizard form. Change handlers copy
' currencies, counterparty and tenor from the combos into text boxes, and SaveIRS joins those text
' boxes with "*" into the derivative link key that becomes the stock code. SaveIRS fills one
' derivative row and one security row, new in create mode or fetched when RadioGrpMode index is 1,
' and sends both in one service call. For linked notes, LoadLN resets the panel through
' InitializeLN, and LoadEditLNData splits the chosen stock code on "*" to refill and lock the key
' fields. The currency pair must be chosen before the rounding currency, because the pair handler
' sets sBaseCurr and sQuoteCurr, which the rounding handler reads.
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFTran
Imports DevExpress.XtraCharts
Imports FendarenControls.Extension
Imports FendarenCommon.BaseView
Imports DevExpress.XtraEditors
Imports FendarenCommon.ModFunction

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "IRS/CRS"
    ''' <summary>
    ''' One handler serves four controls and picks its branch by the sender's upper-cased Name, so
    ''' renaming any of these controls silently stops its branch from running.
    ''' </summary>
    Private Sub cmbIRSRoundCurr_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIRSCPCode.EditValueChanged, cmbIRSSettleCurr.EditValueChanged, cmbIRSRoundCurr.EditValueChanged, calcIRSFixTenor.EditValueChanged
        Try
            Select Case UCase(sender.name)
                Case "CMBIRSROUNDCURR"
                    txtIRSCur1.Text = sender.EditValue
                    ' The settle currency becomes the other side of the pair. For example, pair
                    ' "USD/MYR" gives sBaseCurr USD and sQuoteCurr MYR; choosing USD sets settle
                    ' to MYR, and choosing MYR (or anything not equal to the base) sets settle to
                    ' USD. The stock currency is set to the base either way.
                    If cmbIRSCurrPair.EditValue <> "" And cmbIRSRoundCurr.EditValue <> "" Then
                        If cmbIRSRoundCurr.EditValue = sBaseCurr Then
                            cmbIRSSettleCurr.SetMyValue(sQuoteCurr)
                        Else
                            cmbIRSSettleCurr.SetMyValue(sBaseCurr)
                        End If
                        cmbIRSStockCurrency.SetMyValue(sBaseCurr)
                    End If
                Case "CMBIRSSETTLECURR"
                    txtIRSCur2.Text = sender.EditValue
                Case "CMBIRSCPCODE"
                    ' The counterparty description found here ends up inside the link key built by
                    ' SaveIRS, so an empty lookup result leaves an empty segment between the "*"
                    ' separators.
                    txtIRSCshCP.Text = UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sender.EditValue, "")
                Case "CALCIRSFIXTENOR"
                    ' A tenor of 6 becomes "6M", which is the last segment of the link key for IRS
                    ' types 0, 1 and 2.
                    txtIRSFixTenor.Text = sender.value & "M"
            End Select

        Catch ex As Exception
            ' The exception is rethrown with its stack intact only when the policy asks for it;
            ' otherwise it is swallowed here and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbIRSRebatableFlag_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbIRSRebatableFlag.SelectedIndexChanged
        Try
            ' Index 1 means rebatable; SaveIRS maps the same index to RebatableFlag True.
            If cmbIRSRebatableFlag.SelectedIndex = 1 Then
                Me.calcIRSRebatableRate.Enabled = True
            Else
                Me.calcIRSRebatableRate.Enabled = False
                ' The rate is reset to 0 so that a disabled field cannot carry an old rate into
                ' RebateFeeRate on save.
                Me.calcIRSRebatableRate.EditValue = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The rounding and settle choices, along with their text boxes, are cleared because they may
    ''' not belong to the new pair.
    ''' </summary>
    Private Sub cmbIRSCurrPair_EditValueChanged(sender As Object, e As System.EventArgs) Handles cmbIRSCurrPair.EditValueChanged
        Dim aCurr() As String
        cmbIRSRoundCurr.SetMyValue("")
        cmbIRSSettleCurr.SetMyValue("")
        txtIRSCur1.Text = ""
        txtIRSCur2.Text = ""
        If cmbIRSCurrPair.EditValue <> "" Then
            aCurr = Split(cmbIRSCurrPair.EditValue, "/")
            ' A value without exactly one "/" leaves sBaseCurr and sQuoteCurr holding the previous
            ' pair's currencies.
            If aCurr.Length = 2 Then
                sBaseCurr = aCurr(0)
                sQuoteCurr = aCurr(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the result of the service call, or False when an exception is handled without being
    ''' rethrown.
    ''' </summary>
    Private Function SaveIRS() As Boolean
        Try
            SaveIRS = False
            Dim dtDer As New dsSDFDer.aaDerSecurityPdfDataTable
            Dim drDer As dsSDFDer.aaDerSecurityPdfRow = dtDer.NewaaDerSecurityPdfRow()

            Dim sDerLink As String = ""
            ' In edit mode, the table and row fetched by stock code replace the new ones created
            ' above, and dtDer(0) expects at least one row to come back.
            If Me.RadioGrpMode.SelectedIndex = 1 Then
                dtDer = FendarenServices.SDFTranService.GetDerSecurityByStockCode(CmbStockCode.EditValue.ToString)
                drDer = dtDer(0)
            End If
            ' Key layouts by type: indexes 0 and 1 use Type*Cur2*CP*Tenor, index 2 adds Cur1
            ' before Cur2, and index 3 uses Type*Cur1*Cur2*CP with no tenor. Any other index
            ' leaves the key empty.
            If cmbIRSType.SelectedIndex = 0 Or cmbIRSType.SelectedIndex = 1 Then
                sDerLink = txtIRSType.Text & "*" & txtIRSCur2.Text & "*" & txtIRSCshCP.Text & "*" & txtIRSFixTenor.Text
            ElseIf cmbIRSType.SelectedIndex = 2 Then
                sDerLink = txtIRSType.Text & "*" & txtIRSCur1.Text & "*" & txtIRSCur2.Text & "*" & txtIRSCshCP.Text & "*" & txtIRSFixTenor.Text
            ElseIf cmbIRSType.SelectedIndex = 3 Then
                sDerLink = txtIRSType.Text & "*" & txtIRSCur1.Text & "*" & txtIRSCur2.Text & "*" & txtIRSCshCP.Text
            End If
            drDer.qDerLink = sDerLink
            ' The stock code is the link key itself, so the security is identified by the fields
            ' that make up that key.
            drDer.qStockCode = drDer.qDerLink
            drDer.qDerType = txtIRSType.Text
            drDer.qCPCode = cmbIRSCPCode.EditValue.ToString()
            drDer.Exchange = cmbIRSExchange.EditValue.ToString()
            ' The form has no inputs for these date and numeric derivative fields, so they get
            ' fixed far-future dates, zeros and "N/A" values.
            drDer.GuaranteedEndDate = "01-JAN-3000"
            drDer.IssueDate = "01-JAN-3000"
            drDer.MaturityDate = "01-JAN-3000"
            drDer.fPriceMultiple = calcIRSMultiplier.Value
            drDer.iContractMultiple = 0
            drDer.mnSpotMthDep = 0
            drDer.mnBackMthDep = 0
            drDer.mnSpreadDep = 0
            drDer.mnClearingFee = 0
            drDer.iMaxContractLimit = 0
            drDer.vaOptType_PutCall = "N/A"
            drDer.vaOptType_AE = "A"
            drDer.fStrikePrice = 0
            drDer.vaLinkedAsset = ""
            drDer.fIntRate = 0
            drDer.dtLCD = "01-JAN-3000"
            drDer.dtNCD = "01-JAN-3000"
            drDer.vaFloatIndex = "N/A"
            drDer.iFrecuency = 0
            drDer.iTotalObsPeriod = 0
            drDer.DerDescription = ""
            drDer.Basis = 0
            drDer.qFloatCurrency = cmbIRSSettleCurr.EditValue
            ' Types 2 and 3 store the rounding currency and the pair. iCalcMethod is only set in
            ' create mode, so an edit keeps the stored calculation method.
            If cmbIRSType.SelectedIndex = 2 Or cmbIRSType.SelectedIndex = 3 Then
                drDer.qCurrencyCode = cmbIRSRoundCurr.EditValue
                drDer.qCurrencyPair = cmbIRSCurrPair.EditValue
                If Me.RadioGrpMode.SelectedIndex = 0 Then
                    drDer.iCalcMethod = GetDerCalcMethod("DRS")
                End If
            Else
                ' The other types store the settle currency as the currency code and "N/A" as the
                ' pair.
                drDer.qCurrencyCode = drDer.qFloatCurrency
                drDer.qCurrencyPair = "N/A"
                If Me.RadioGrpMode.SelectedIndex = 0 Then
                    drDer.iCalcMethod = 1
                End If
            End If

            ' Only a newly created row is added; a fetched row already belongs to dtDer, and
            ' adding it again would throw.
            If drDer.RowState = DataRowState.Detached Then
                dtDer.Rows.Add(drDer)
            End If

            ' The security row follows the same create-or-fetch pattern as the derivative row
            ' above.
            Dim dtSDF As New dsSDFTran.aaAAASecuritySdfDataTable
            Dim drSDF As dsSDFTran.aaAAASecuritySdfRow = dtSDF.NewaaAAASecuritySdfRow()
            If Me.RadioGrpMode.SelectedIndex = 1 Then
                dtSDF = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)
                drSDF = dtSDF(0)
            End If

            ' The security uses the same key as the derivative, and its other link fields are set
            ' to "N/A".
            drSDF.qStockCode = sDerLink
            drSDF.qEqtLink = "N/A"
            drSDF.qBndLink = "N/A"
            drSDF.qCshLink = "N/A"
            drSDF.qDerLink = drSDF.qStockCode
            drSDF.qUTFLink = "N/A"
            drSDF.ISINCode = txtIRSISINCode.Text
            drSDF.qAssetClass = cmbIRSAssetClass.EditValue
            drSDF.ComplianceAssetClass = cmbIRSComplianceAssetClass.EditValue.ToString()
            drSDF.qCommAssetClass = cmbIRSCommAssetClass.EditValue.ToString()
            drSDF.StockName = txtIRSStockName.Text
            drSDF.Description = txtIRSStockDesc.Text
            drSDF.qProductType = "IRS"
            drSDF.IssuedSize = 0
            drSDF.qIssuerCode = cmbIRSIssuerCode.EditValue
            drSDF.qKLSESector = 0
            drSDF.qIntSector = 0
            drSDF.qAssetAccType = cmbIRSAccType.EditValue
            drSDF.StockCurrency = cmbIRSStockCurrency.EditValue
            drSDF.qCountryID = cmbIRSCountryID.EditValue
            ' A new security created while approval is required is saved with Inactive 99.
            ' LoadEditLNData treats 99 as the state in which the declare combo stays disabled.
            If (Me.RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True) Then
                drSDF.Inactive = 99
            Else
                drSDF.Inactive = cmbIRSDeclare.SelectedIndex
            End If

            ' CShort throws if no stock cycle is selected or it is not numeric, and that exception
            ' goes to the policy handler below.
            drSDF.StockCycle = CShort(cmbIRSStockCycle.EditValue.ToString())
            drSDF.LowCostMV = 0
            drSDF.ListedFlag = cmbIRSListed.SelectedIndex
            drSDF.IslamicFlag = cmbIRSIslamicFlag.SelectedIndex
            drSDF.KeyInDate = Date.Now
            drSDF.KeyInBy = SecurityManager.CurrentUser.U_ID
            drSDF.ValMethod = cmbIRSValMethod.EditValue.ToString()
            If cmbIRSRebatableFlag.SelectedIndex = 1 Then
                drSDF.RebatableFlag = True
            Else
                drSDF.RebatableFlag = False
            End If
            drSDF.RebateFeeRate = calcIRSRebatableRate.Value
            drSDF.IDSource = cmbIRSIDSource.EditValue

            If drSDF.RowState = DataRowState.Detached Then
                dtSDF.Rows.Add(drSDF)
            End If
            ' Both tables go to the service in a single call, and its Boolean result becomes the
            ' return value.
            SaveIRS = FendarenServices.SDFTranService.AddDerStockSecurityWizard(dtDer, dtSDF)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return SaveIRS
    End Function
#End Region

#Region "LN"
    ''' <summary>
    ''' After the reset, the layout matches the DCI arrangement used by cmbLNType index 1, with the
    ''' pair panel visible and the currency panels moved down and right.
    ''' </summary>
    Private Sub LoadLN()
        Try
            InitializeLN()
            Me.calcLNRebatableRate.Enabled = False
            Me.pcLNCurrPair.Visible = True
            Me.pcLNCurrAll.Location = New System.Drawing.Point(48, 175)
            Me.pcTxLNCurr1.Visible = True
            Me.pcTxLNCurrAll.Location = New System.Drawing.Point(333, 49)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears every linked-note input and re-enables the key fields that LoadEditLNData locks, so
    ''' the panel can be reused for a new entry after an edit.
    ''' </summary>
    Private Sub InitializeLN()
        cmbLNType.EditValue = ""
        txtLNType.Text = ""
        txtLNCur1.Text = ""
        txtLNCur2.Text = ""
        txtLNStockName.Text = ""
        txtLNStockDesc.Text = ""
        cmbLNCurrPair.EditValue = ""
        cmbLNRoundCurr.EditValue = ""
        cmbLNSettleCurr.EditValue = ""
        cmbLNCPCode.EditValue = ""
        cmbLNAssetClass.EditValue = ""
        cmbLNComplianceAssetClass.EditValue = ""
        cmbLNCommAssetClass.EditValue = ""
        cmbLNAccType.EditValue = ""
        cmbLNCountryID.EditValue = ""
        cmbLNStockCurrency.EditValue = ""
        cmbLNExchange.EditValue = ""
        cmbLNStockCycle.EditValue = ""
        cmbLNListed.SelectedIndex = -1
        cmbLNIslamicFlag.SelectedIndex = -1
        calcLNRebatableRate.Value = 0
        cmbLNRebatableFlag.SelectedIndex = -1
        ' The ISIN code defaults to "N/A" rather than blank.
        txtLNISINCode.Text = "N/A"
        cmbLNDeclare.EditValue = ""
        cmbLNIssuerCode.EditValue = ""
        cmbLNIDSource.EditValue = ""

        ' The declare status cannot be chosen when creating under approval, because SaveIRS forces
        ' Inactive to 99 in that case.
        If (Me.RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True) Then
            Me.cmbLNDeclare.Enabled = False
        Else
            Me.cmbLNDeclare.Enabled = True
        End If
        cmbLNDeclare.SelectedIndex = -1

        Me.cmbLNType.Enabled = True
        Me.cmbLNCurrPair.Enabled = True
        Me.cmbLNRoundCurr.Enabled = True
        Me.cmbLNSettleCurr.Enabled = True
        Me.cmbLNCPCode.Enabled = True
        txtLNCshCP.Text = ""

        ' The type was just cleared, so the valuation method is fetched for an empty type.
        cmbLNValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("LNK", cmbLNType.EditValue.ToString()))

        LinkedNoteMain.Text = MYLanguage.Str_LNSecurity
    End Sub

    Private Sub cmbLNType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLNType.EditValueChanged
        Try
            ' The valuation method is refreshed only when a type is shown, so clearing the type
            ' keeps the last method.
            If cmbLNType.Text.Length() <> 0 Then
                cmbLNValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("LNK", cmbLNType.Text.ToString))
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the linked-note panel from an existing stock code shaped like the keys SaveIRS builds.
    ''' For example, "DCI*USD*MYR*CP1" gives type DCI, Cur1 USD, Cur2 MYR and counterparty CP1,
    ''' while "DLN*MYR*CP1" gives Cur2 MYR and counterparty CP1.
    ''' </summary>
    Private Sub LoadEditLNData()
        Try
            Dim dtDer As New RS_SDFDer.dsSDFDer.pvaaDerSecurityPDFSelectDataTable
            Dim arrDerKey() As String
            Dim sDerKey As String
            dtDer = FendarenServices.SDFDerService.GetDerSecurityByStockCodeView(CmbStockCode.EditValue)
            ' A code with fewer segments than its type expects throws on the array index, and a
            ' prefix other than DLN or DCI skips the type fields but still loads the rest.
            arrDerKey = CmbStockCode.EditValue.ToString.Split("*"c)
            sDerKey = arrDerKey(0).ToString

            Select Case sDerKey
                Case "DLN"
                    ' Changing SelectedIndex can raise cmbLNType_SelectedIndexChanged, which sets
                    ' the layout; txtLNType is then set from the key.
                    cmbLNType.SelectedIndex = 0
                    txtLNType.Text = sDerKey
                    txtLNCur2.Text = arrDerKey(1).ToString
                    txtLNCshCP.Text = arrDerKey(2).ToString
                    cmbLNSettleCurr.SetMyValue(dtDer(0).qCurrencyCode)
                    lblLNRoundCurr.Text = MYLanguage.Lbl_RoundCurr
                    lblLNSettleCurr.Text = MYLanguage.Lbl_SettleCurrency
                Case "DCI"
                    cmbLNType.SelectedIndex = 1
                    txtLNType.Text = sDerKey
                    txtLNCur1.Text = arrDerKey(1).ToString
                    txtLNCur2.Text = arrDerKey(2).ToString
                    txtLNCshCP.Text = arrDerKey(3).ToString
                    cmbLNCurrPair.SetMyValue(dtDer(0).qCurrencyPair)
                    cmbLNRoundCurr.SetMyValue(dtDer(0).qCurrencyCode)
                    cmbLNSettleCurr.SetMyValue(dtDer(0).qFloatCurrency)
                    lblLNRoundCurr.Text = MYLanguage.Lbl_BaseCurrency
                    lblLNSettleCurr.Text = MYLanguage.Lbl_AlternateCurrency
            End Select

            txtLNStockName.Text = dtDer(0).StockName
            txtLNStockDesc.Text = dtDer(0).Description
            cmbLNCPCode.SetMyValue(dtDer(0).qCPCode)

            cmbLNAssetClass.SetMyValue(dtDer(0).qAssetClass)
            cmbLNComplianceAssetClass.SetMyValue(dtDer(0).ComplianceAssetClass)
            cmbLNCommAssetClass.SetMyValue(dtDer(0).qCommAssetClass)
            cmbLNAccType.SetMyValue(dtDer(0).qAssetAccType)
            cmbLNCountryID.SetMyValue(dtDer(0).qCountryID)
            cmbLNStockCurrency.SetMyValue(dtDer(0).StockCurrency)
            cmbLNExchange.SetMyValue(dtDer(0).Exchange)
            cmbLNStockCycle.SetMyValue(CStr(dtDer(0).StockCycle))
            ' The stored flags are used directly as combo indexes, mirroring how SaveIRS saves the
            ' indexes.
            cmbLNListed.SelectedIndex = CInt(dtDer(0).ListedFlag)
            cmbLNIslamicFlag.SelectedIndex = dtDer(0).IslamicFlag
            calcLNRebatableRate.Value = dtDer(0).RebateFeeRate
            txtLNISINCode.Text = dtDer(0).ISINCode
            ' True maps to index 1, matching the index that the rebatable handler and SaveIRS
            ' treat as rebatable.
            If dtDer(0).RebatableFlag = True Then
                cmbLNRebatableFlag.SelectedIndex = 1
            Else
                cmbLNRebatableFlag.SelectedIndex = 0
            End If

            ' 99 marks a security still pending approval, so the declare status stays blank and
            ' locked.
            If dtDer(0).Inactive = 99 Then
                Me.cmbLNDeclare.Enabled = False
                cmbLNDeclare.SelectedIndex = -1
            Else
                Me.cmbLNDeclare.Enabled = True
                cmbLNDeclare.SelectedIndex = CInt(dtDer(0).Inactive)
            End If
            cmbLNIssuerCode.SetMyValue(dtDer(0).qIssuerCode)

            cmbLNIDSource.SetMyValue(CStr(dtDer(0).IDSource))

            ' These fields make up the stock code, so they are locked to keep an edit from
            ' changing the security's key.
            Me.cmbLNType.Enabled = False
            Me.cmbLNCurrPair.Enabled = False
            Me.cmbLNRoundCurr.Enabled = False
            Me.cmbLNSettleCurr.Enabled = False
            Me.cmbLNCPCode.Enabled = False

            ' The valuation method comes from the security record through a second service call,
            ' and that call also expects at least one row.
            cmbLNValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)(0).ValMethod)

            ' The panel title shows the stock code being edited.
            LinkedNoteMain.Text = MYLanguage.Str_LNSecurity & " : " & "   " & dtDer(0).qStockCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' DLN hides the currency-pair and first-currency panels and moves the remaining panels up and
    ''' left; DCI shows them again at the positions LoadLN uses. Both cases relabel the two currency
    ''' combos to suit the type.
    ''' </summary>
    Private Sub cmbLNType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLNType.SelectedIndexChanged
        Try
            Select Case cmbLNType.SelectedIndex
                Case 0 'DLN
                    txtLNType.Text = cmbLNType.EditValue
                    Me.pcLNCurrPair.Visible = False
                    Me.pcLNCurrAll.Location = New System.Drawing.Point(48, 125)
                    Me.pcTxLNCurr1.Visible = False
                    Me.pcTxLNCurrAll.Location = New System.Drawing.Point(259, 49)
                    lblLNRoundCurr.Text = MYLanguage.Lbl_RoundCurr
                    lblLNSettleCurr.Text = MYLanguage.Lbl_SettleCurrency
                Case 1 ' DCI
                    txtLNType.Text = cmbLNType.EditValue
                    Me.pcLNCurrPair.Visible = True
                    Me.pcLNCurrAll.Location = New System.Drawing.Point(48, 175)
                    Me.pcTxLNCurr1.Visible = True
                    Me.pcTxLNCurrAll.Location = New System.Drawing.Point(333, 49)
                    lblLNRoundCurr.Text = MYLanguage.Lbl_BaseCurrency
                    lblLNSettleCurr.Text = MYLanguage.Lbl_AlternateCurrency
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
