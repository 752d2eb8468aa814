' Resets, validates and submits a currency forward deal entered on this user control. Init and
' ClearDataField put the editors back to blank or business-date values, and both clear old
' validation markers through RemoveControlError. SaveForwardDeal and UpdateFWDDeal read the same
' editors. They derive a transaction type, a signed face value and rates from rgOpenClose and
' bWSFlag, make sure the composite stock code exists as a security through CheckSecCodeExist, and
' call RecreateFWDEvent only when ValidateFWDEntry passes. That validation blocks the save when
' txtVeto holds "False", which is what VetoChecking writes after a negative limit check.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class UcRPCurrencyForwardBO
    Inherits XtraUserControl


    ''' <summary>
    ''' Puts the control into new-deal mode. It sets bNew and clears bLoad, blanks every entry
    ''' field, and sets dates to dtBoBizDate. It also chooses which price panels show according to
    ''' bWSFlag, and disables actions that need an existing deal, such as reversal and holding
    ''' listing.
    ''' </summary>
    Public Sub Init()

        Try
            bNew = True
            bLoad = False

            cmbFundCode.EditValue = ""
            cmbFundCode.Text = ""
            dtpTradeDate.DateTime = dtBoBizDate
            dtpAccDate.DateTime = dtBoBizDate

            ' The accounting and reversal pickers cannot go below dtRollCheckDate, so a new entry
            ' cannot be dated before that check date.
            dtpAccDate.Properties.MinValue = dtRollCheckDate
            dtpRevAccDate.Properties.MinValue = dtRollCheckDate
            dtpRevDate.Properties.MinValue = dtRollCheckDate

            dtpSpotDate.DateTime = dtBoBizDate
            dtpMaturityDate.DateTime = dtBoBizDate

            cmbFI.EditValue = ""
            cmbFI.Text = ""
            cmbTrnType.Enabled = False
            cmbCurrPair.EditValue = ""
            cmbCurrPair.Text = ""
            cmbHedgeCurr.EditValue = ""
            cmbHedgeCurr.Text = ""
            cmbSettledCurr.EditValue = ""
            cmbSettledCurr.Text = ""

            CalcFaceValue.Value = 0

            CalcListWSPrice.Value = 0
            CalcListRefPrice.Value = 0
            CalcOriRefPrice.Value = 0
            CalcExRateBnk.Value = 0
            CalcExRateClient.Value = 0
            CalcSettleBnkAmt.Value = 0
            CalcSettledAmt.Value = 0
            calcRefSettleAmt.Value = 0
            calcCloseRefSettleAmt.Value = 0
            chkAutoSettle.Checked = False
            chkOvrRefPrice.Checked = False
            gcReferencePrice.Visible = False

            CalcFwdPtClient.Value = 0
            CalcFwdPointBnk.Value = 0

            pcWSProfit.Visible = False


            picError.Visible = False

            CalcWSProfit.Value = 0

            rtbRemarks.Text = ""
            txtGroupID.Text = ""
            txtMasterID.Text = ""
            txtParcelID.Text = ""
            txtMasterBuyID.Text = ""
            txtClientRegion.Text = ""
            txtClientType.Text = ""

            ' txtCurr is the first segment of the stock code that the save methods build, so it is
            ' reset to its fixed literal rather than blanked.
            txtCurr.EditValue = "DCF"
            txtCurr1.EditValue = ""
            txtCurr2.EditValue = ""
            txtCshCP.EditValue = ""
            txtRefSettCur.EditValue = ""
            txtCloseRefSettCur.EditValue = ""
            txtHedgeCur.EditValue = ""
            txtSettleCur.EditValue = ""

            txtHedgeTagKey.Text = ""
            txtRefNo.Text = ""
            txtOpenRefNo.Text = ""
            txtValCode.Text = ""
            chkValCode.Checked = False
            chkDeliverFX.Checked = False
            txtVeto.Text = ""
            txtVetoErr.Text = ""

            gcRevDetails.Visible = False
            dtpRevAccDate.DateTime = dtBoBizDate
            dtpRevDate.DateTime = dtBoBizDate

            ' With bWSFlag set, the wholesale price and wholesale profit panels are shown and the
            ' profit panel is disabled for input. Without it, the wholesale price panel is hidden.
            If bWSFlag Then
                pcListWSPrice.Visible = True
                CalcListWSPrice.Properties.ReadOnly = False
                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow
                pcListRefPrice.Visible = True
                CalcListRefPrice.Properties.ReadOnly = False
                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow
                pcExRateBnk.Enabled = False
                pcExRateClient.Enabled = False

                pcWSProfit.Visible = True
                pcWSProfit.Enabled = False
            Else
                pcListWSPrice.Visible = False
                CalcListWSPrice.Properties.ReadOnly = False
                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow
                pcListRefPrice.Visible = True
                CalcListRefPrice.Properties.ReadOnly = False
                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow
                pcExRateBnk.Visible = False
                pcExRateClient.Enabled = False
            End If

            cmbFI.Enabled = True
            cmbCurrPair.Enabled = True
            cmbHedgeCurr.Enabled = True
            txtHedgeTagKey.Enabled = True
            txtValCode.Enabled = True
            txtRefNo.Enabled = True

            chkValCode.Enabled = True
            chkDeliverFX.Enabled = False

            chkAutoSettle.Enabled = False
            chkOvrRefPrice.Enabled = False

            btnSave.Text = StrModeSave
            btnReverse.Enabled = False
            btnListHolding.Enabled = False

            gcRevDetails.Visible = False

            rgOpenClose.SelectedIndex = 0
            rgOpenClose.Enabled = True

            cmbTrnType.SelectedIndex = 0
            cmbTrnType.Enabled = False

            ' Error icons left by the four validation providers would otherwise survive the reset
            ' and show against blank fields.
            RemoveControlError()
            ' dtPurchaseDate is passed to RecreateFWDEvent on every save or update, so it is reset
            ' here to keep a previous deal's value from carrying over.
            dtPurchaseDate = "01-JAN-3000"
            txtOpenRefNo.Visible = False
            lblOpenRefNo.Visible = False

            cmbFundCode.Focus()
        Catch ex As Exception

            ' The exception policy decides whether to rethrow. When it returns False, the error is
            ' swallowed and Init simply ends early with the form partly reset.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Creates the forward's security record when CheckRecExist reports no row for the stock code.
    ''' It passes the pair, counterparty, fund instrument, settlement and hedge currencies, and the
    ''' calculation method from the caller.
    ''' </summary>
    Private Sub CheckSecCodeExist(ByVal sStockCode As String, _
                                    ByVal sSettledCurr As String, ByVal iCalMethod As Integer)

        Dim i As Integer = 0
        If FendarenServices.UtilityService.CheckRecExist("qDerLink", sStockCode, "aaDerSecurityPdf", "") = False Then
            ' The integer passed to AutoCreateSecurity is 1 when bCycle2nd is set and 0 otherwise.
            If bCycle2nd Then
                i = 1
            End If

            If Not FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, sStockCode, _
                                    "Currency Forward " & txtCurr1.Text & txtCurr2.Text & " With Bank " & txtCshCP.Text, "FWD", "DEV", _
                                    cmbFI.Text, sSettledCurr, "310", "DEV", "DCF", i, True, sSettledCurr, _
                                    cmbHedgeCurr.Text, iCalMethod, cmbCurrPair.Text, 0, -1) Then
                ' A failed creation only shows a message. The calling save method does not see the
                ' failure and goes on to validation and the event call.
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If



    End Sub

    ''' <summary>
    ''' Looks up the fund's ClientRegion and ClientType report attributes in the FUND attribute
    ''' group and returns them through the ByRef arguments.
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")
        ' A looked-up value of "0" is treated as no value and returned as an empty string.
        If r_sClientRegion = "0" Then r_sClientRegion = ""
        If r_sClientType = "0" Then r_sClientType = ""
    End Sub

    ''' <summary>
    ''' Builds a new forward event from the editors and sends it to RecreateFWDEvent. It returns
    ''' False when validation fails and True after the event call.
    ''' </summary>
    Public Function SaveForwardDeal() As Boolean
        Try
            Dim sTransType As String
            Dim sFundCode As String, sStockCode As String, sFIID As String, dtFXDate As Date
            Dim dtTradeDate As Date, dtSpotDate As Date, dtMatDate As Date
            Dim dtAccDate As Date
            Dim dbDealRate As Decimal
            Dim dbFwdPt As Decimal
            Dim dbFwdPtBnk As Double
            Dim dbSettleBnkAmt As Double
            Dim dbWSProfit As Double
            Dim sSettleCurr As String
            Dim dKindfFX As Double
            Dim dbpurchasecost As Decimal
            Dim dbRefRateClose As Decimal = 0
            Dim strMsgError As String = ""

            ' The result is set True up front and nothing below changes it, so a successful call
            ' leaves through the early exit after the done message. The False assignment at the
            ' end is reached only when validation fails.
            SaveForwardDeal = True

            ' Index 0 gives "WO", zero bank forward points and zero bank settle amount, and the
            ' face value as entered. Index 1 gives "WC", takes the settled and bank settle
            ' amounts, and negates the face value, so 1,000,000 is sent as -1,000,000.
            If rgOpenClose.SelectedIndex = 0 Then
                sTransType = "WO"
                dbFwdPtBnk = 0
                dbSettleBnkAmt = 0
                dKindfFX = CalcFaceValue.Value

            Else
                sTransType = "WC"
                dbFwdPtBnk = CalcSettledAmt.Value
                dbSettleBnkAmt = CalcSettleBnkAmt.Value
                dKindfFX = CalcFaceValue.Value * -1
            End If

            Dim sGroupID As String = txtGroupID.Text
            Dim sMasterID As String = txtMasterID.Text
            Dim sParcelID As String = txtParcelID.Text

            Dim sMasterBuyID As String = txtMasterBuyID.Text

            ' The stock code joins four parts with "*". For example, with txtCurr "DCF",
            ' currencies USD and EUR and counterparty BNK1, it becomes "DCF*USD*EUR*BNK1".
            ' CheckSecCodeExist and VetoChecking build or use the same key.
            sStockCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue


            sFundCode = Trim(cmbFundCode.Text)
            sFIID = Trim(cmbFI.Text)
            sSettleCurr = cmbSettledCurr.Text
            dtTradeDate = dtpTradeDate.DateTime
            dtSpotDate = dtpSpotDate.DateTime
            dtMatDate = dtpMaturityDate.DateTime
            dtAccDate = dtpAccDate.DateTime

            dtFXDate = dtpFixDate.DateTime

            ' In wholesale mode, the deal rate is the wholesale list price and the bank rate
            ' supplies the forward points. Otherwise, the deal rate equals the reference price and
            ' the client rate supplies the forward points.
            If bWSFlag Then
                dbpurchasecost = CalcListRefPrice.Value
                dbDealRate = CalcListWSPrice.Value
                dbFwdPt = CalcExRateBnk.Value
                dbWSProfit = CalcWSProfit.Value
            Else
                dbpurchasecost = CalcListRefPrice.Value
                dbDealRate = dbpurchasecost
                dbFwdPt = CalcExRateClient.Value
                dbWSProfit = 0
                ' Outside wholesale mode, the bank settle amount is replaced by dbFwdPtBnk. That
                ' value is the settled amount for index 1 and zero for index 0.
                dbSettleBnkAmt = dbFwdPtBnk

            End If

            ' For "WC", the current reference price moves to dbRefRateClose and the original
            ' reference price becomes both purchase cost and deal rate. With a list reference of
            ' 1.10 and an original of 1.05, the close rate is 1.10 and the cost and deal rate are
            ' 1.05.
            If sTransType = "WC" Then
                dbRefRateClose = dbpurchasecost
                dbpurchasecost = CalcOriRefPrice.Value
                dbDealRate = dbpurchasecost
            End If

            ' The security check runs only when both currencies and the counterparty are filled
            ' in, because each one is a segment of the stock code.
            If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" Then

                ' iCalMethod is 1 when the hedge currency equals the part of the pair that
                ' GetParam returns at position 1 of the "/" split, and -1 otherwise.
                Dim sHedgeCurr As String = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString
                Dim iCalMethod As Integer
                If cmbHedgeCurr.Text = sHedgeCurr Then
                    iCalMethod = 1
                Else
                    iCalMethod = -1
                End If

                Call CheckSecCodeExist(sStockCode, cmbSettledCurr.EditValue, iCalMethod)

                Call FendarenServices.UtilityService.GetStockCurrency(sStockCode)
            End If

            If sFundCode <> "" Then
                FendarenServices.UtilityService.GetFundCurrency(sFundCode)
            End If

            ' Validation runs after the security check, so a security may already have been
            ' created for an entry that is then rejected.
            If ValidateFWDEntry(strMsgError) = False Then
                ' ValidateFWDEntry leaves the message empty when a validation provider fails, so
                ' the generic data-validation text is shown in that case.
                Dim sMsg As String = IIf(strMsgError = "", strMsgDataValidationFail, strMsgError)
                MessageBox.Show(sMsg, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The same call is used by UpdateFWDDeal. Here the flag after chkAutoSettle is
                ' False. The open reference number is txtRefNo for "WO" and txtOpenRefNo for "WC",
                ' and chkDeliverFX is sent as 0 or 1.
                FendarenServices.ProcessingService.RecreateFWDEvent(sGroupID, _
                                                sMasterID, _
                                                sTransType, _
                                                sFundCode, _
                                                dtTradeDate, _
                                                dtSpotDate, _
                                                dtMatDate, _
                                                dtAccDate, _
                                                dtFXDate, _
                                                dKindfFX, _
                                                dbFwdPtBnk, _
                                                sFIID, _
                                                dbFwdPt, _
                                                CalcFwdPtClient.Value, _
                                                CalcFwdPointBnk.Value, _
                                                dbDealRate, _
                                                dbpurchasecost, _
                                                dbSettleBnkAmt, _
                                                dbWSProfit, _
                                                sSettleCurr, _
                                                sStockCode, _
                                                "", _
                                                Trim(rtbRemarks.Text), _
                                                CDate(DateTime.Now.ToString), _
                                                SecurityManager.CurrentUser.U_ID, _
                                                sParcelID, _
                                                True, _
                                                chkAutoSettle.EditValue, _
                                                False, _
                                                txtHedgeTagKey.Text, _
                                                sMasterBuyID, _
                                                txtValCode.Text, _
                                                IIf(sTransType = "WO", txtRefNo.Text, txtOpenRefNo.Text), dtPurchaseDate, txtRefNo.Text, _
                                                dbRefRateClose, IIf(chkDeliverFX.Checked = False, 0, 1))

                DevExpress.XtraEditors.XtraMessageBox.Show("Create Currency Forward Event Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                If SaveForwardDeal Then
                    Exit Function
                End If
            End If

            ' Reached only when validation failed and its message was shown.
            SaveForwardDeal = False

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Function

    ''' <summary>
    ''' Returns True when the entry passes the veto text check and the validation providers that
    ''' apply. All failure paths jump to the label that sets False.
    ''' </summary>
    Private Function ValidateFWDEntry(ByRef r_sErrMsg As String) As Boolean
        Try
            r_sErrMsg = ""
            ValidateFWDEntry = True

            ' txtVeto holds the Boolean written by VetoChecking as text. Only "False" blocks the
            ' save, so an empty value, left when no veto check ran or when index 1 is selected,
            ' passes.
            If txtVeto.Text = "False" Then
                r_sErrMsg = "Veto Failed! Unable to Save!"

                GoTo Exit_Err
            End If

            ' The open provider always runs for the active mode. The close provider runs only when
            ' rgOpenClose is at index 1, and AndAlso skips it otherwise.
            If bWSFlag Then
                If Not dvpFWDWSOpen.Validate Then
                    GoTo Exit_Err
                End If

                If rgOpenClose.SelectedIndex = 1 AndAlso Not dvpFWDWSClose.Validate Then

                    GoTo Exit_Err
                End If

            Else
                If Not dvpFWDOpen.Validate Then
                    GoTo Exit_Err
                End If


                If rgOpenClose.SelectedIndex = 1 AndAlso Not dvpFWDClose.Validate Then

                    GoTo Exit_Err
                End If


            End If
            ' Passing entries leave here so that the label below does not reset the result to
            ' False.
            If ValidateFWDEntry Then Exit Function


' Shared failure exit for the veto and provider checks. r_sErrMsg keeps whatever was set before
' the jump, which may be empty.
Exit_Err:
            ValidateFWDEntry = False
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Function

    ''' <summary>
    ''' Sends an edited deal to RecreateFWDEvent using the same field collection, security check and
    ''' validation as SaveForwardDeal, with True in the flag after chkAutoSettle.
    ''' </summary>
    Private Function UpdateFWDDeal() As Boolean
        Try
            Dim sTransType As String
            Dim sFundCode As String, sStockCode As String, sFIID As String, dtFXDate As Date
            Dim dtTradeDate As Date, dtSpotDate As Date, dtMatDate As Date
            Dim dtAccDate As Date
            Dim dbDealRate As Decimal
            Dim dbFwdPt As Decimal
            Dim dbFwdPtBnk As Double
            Dim dbSettleBnkAmt As Double
            Dim dbWSProfit As Double
            Dim sSettleCurr As String
            Dim dKindfFX As Double
            Dim dbpurchasecost As Decimal
            Dim dbRefRateClose As Decimal = 0
            Dim strMsgError As String = ""


            ' As in SaveForwardDeal, the result stays True unless validation fails.
            UpdateFWDDeal = True

            Dim sGroupID As String = txtGroupID.Text
            Dim sMasterID As String = txtMasterID.Text
            Dim sParcelID As String = txtParcelID.Text

            Dim sMasterBuyID As String = txtMasterBuyID.Text

            sStockCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue


            sFundCode = Trim(cmbFundCode.Text)
            sFIID = Trim(cmbFI.Text)
            sSettleCurr = cmbSettledCurr.Text
            dtTradeDate = dtpTradeDate.DateTime
            dtSpotDate = dtpSpotDate.DateTime
            dtMatDate = dtpMaturityDate.DateTime
            dtAccDate = dtpAccDate.DateTime

            dtFXDate = dtpFixDate.DateTime

            If rgOpenClose.SelectedIndex = 0 Then

                sTransType = "WO"
                dbFwdPtBnk = 0
                dbSettleBnkAmt = 0
                dKindfFX = CalcFaceValue.Value
            Else
                sTransType = "WC"
                dbFwdPtBnk = CalcSettledAmt.Value
                dbSettleBnkAmt = CalcSettleBnkAmt.Value
                dKindfFX = CalcFaceValue.Value * -1
            End If

            If bWSFlag Then
                dbpurchasecost = CalcListRefPrice.Value
                dbDealRate = CalcListWSPrice.Value
                dbFwdPt = CalcExRateBnk.Value
                dbWSProfit = CalcWSProfit.Value
            Else
                dbpurchasecost = CalcListRefPrice.Value
                ' Outside wholesale mode, the deal rate here is read from CalcListWSPrice.
                dbDealRate = CalcListWSPrice.Value
                dbFwdPt = CalcExRateClient.Value
                dbWSProfit = 0
                dbSettleBnkAmt = dbFwdPtBnk
            End If

            ' For "WC", the current reference price becomes the close rate and the original
            ' reference price becomes the purchase cost. The deal rate keeps the value chosen
            ' above.
            If sTransType = "WC" Then
                dbRefRateClose = dbpurchasecost
                dbpurchasecost = CalcOriRefPrice.Value
            End If

            If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" Then

                Dim sHedgeCurr As String = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString
                Dim iCalMethod As Integer

                If cmbHedgeCurr.Text = sHedgeCurr Then
                    iCalMethod = 1
                Else
                    iCalMethod = -1
                End If

                Call CheckSecCodeExist(sStockCode, cmbSettledCurr.EditValue, iCalMethod)

                Call FendarenServices.UtilityService.GetStockCurrency(sStockCode)
            End If

            If sFundCode <> "" Then
                FendarenServices.UtilityService.GetFundCurrency(sFundCode)
            End If

            If ValidateFWDEntry(strMsgError) = False Then
                Dim sMsg As String = IIf(strMsgError = "", strMsgDataValidationFail, strMsgError)
                MessageBox.Show(sMsg, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The CDate(DateTime.Now.ToString) argument round-trips the time through the
                ' current culture's string form, which drops fractions of a second.
                FendarenServices.ProcessingService.RecreateFWDEvent(sGroupID, _
                                                sMasterID, _
                                                sTransType, _
                                                sFundCode, _
                                                dtTradeDate, _
                                                dtSpotDate, _
                                                dtMatDate, _
                                                dtAccDate, _
                                                dtFXDate, _
                                                dKindfFX, _
                                                dbFwdPtBnk, _
                                                sFIID, _
                                                dbFwdPt, _
                                                CalcFwdPtClient.Value, _
                                                CalcFwdPointBnk.Value, _
                                                dbDealRate, _
                                                dbpurchasecost, _
                                                dbSettleBnkAmt, _
                                                dbWSProfit, _
                                                sSettleCurr, _
                                                sStockCode, _
                                                "", _
                                                Trim(rtbRemarks.Text), _
                                                CDate(DateTime.Now.ToString), _
                                                SecurityManager.CurrentUser.U_ID, _
                                                sParcelID, _
                                                True, _
                                                chkAutoSettle.EditValue, _
                                                True, _
                                                txtHedgeTagKey.Text, _
                                                sMasterBuyID, _
                                                txtValCode.Text, _
                                                IIf(sTransType = "WO", txtRefNo.Text, txtOpenRefNo.Text), dtPurchaseDate, txtRefNo.Text, _
                                                dbRefRateClose, IIf(chkDeliverFX.Checked = False, 0, 1))



                DevExpress.XtraEditors.XtraMessageBox.Show("Create Currency Forward Event Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' True at this point for every successful call, so the method exits here after the
                ' done message.
                If UpdateFWDDeal Then
                    Exit Function
                End If
            End If

            UpdateFWDDeal = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Blanks the deal fields and resets dates to dtBoBizDate without changing mode flags, button
    ''' text or the open/close selection. In wholesale mode it shows the wholesale profit panel
    ''' enabled.
    ''' </summary>
    Public Sub ClearDataField()

        Try
            cmbFundCode.EditValue = ""
            cmbFundCode.Text = ""
            dtpTradeDate.DateTime = dtBoBizDate
            dtpAccDate.DateTime = dtBoBizDate
            dtpSpotDate.DateTime = dtBoBizDate
            dtpMaturityDate.DateTime = dtBoBizDate
            dtpFixDate.DateTime = dtBoBizDate

            cmbFI.EditValue = ""
            cmbFI.Text = ""
            cmbTrnType.Enabled = False
            cmbCurrPair.EditValue = ""
            cmbCurrPair.Text = ""
            cmbHedgeCurr.EditValue = ""
            cmbHedgeCurr.Text = ""
            cmbSettledCurr.EditValue = ""
            cmbSettledCurr.Text = ""
            txtHedgeCur.Text = ""
            txtSettleCur.Text = ""

            txtRefSettCur.Text = ""
            txtCloseRefSettCur.Text = ""

            CalcFaceValue.Value = 0

            CalcListWSPrice.Value = 0
            CalcListRefPrice.Value = 0
            CalcOriRefPrice.Value = 0
            CalcExRateBnk.Value = 0
            CalcExRateClient.Value = 0
            CalcSettleBnkAmt.Value = 0
            CalcSettledAmt.Value = 0
            calcRefSettleAmt.Value = 0
            calcCloseRefSettleAmt.Value = 0
            chkAutoSettle.Checked = False
            chkOvrRefPrice.Checked = False
            gcReferencePrice.Visible = False

            CalcFwdPtClient.Value = 0
            CalcFwdPointBnk.Value = 0

            pcWSProfit.Visible = False


            picError.Visible = False


            If bWSFlag Then
                pcWSProfit.Visible = True
                pcWSProfit.Enabled = True
            End If


            CalcWSProfit.Value = 0

            rtbRemarks.Text = ""
            txtDealer.Text = ""
            txtGroupID.Text = ""
            txtMasterID.Text = ""
            txtParcelID.Text = ""
            txtMasterBuyID.Text = ""
            txtClientRegion.Text = ""
            txtClientType.Text = ""
            txtCurr.EditValue = "DCF"
            txtCurr1.EditValue = ""
            txtCurr2.EditValue = ""
            txtCshCP.EditValue = ""

            gcRevDetails.Visible = False
            dtpRevAccDate.DateTime = dtBoBizDate
            dtpRevDate.DateTime = dtBoBizDate

            ' Clears validation markers so the blanked fields do not keep error icons.
            RemoveControlError()

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "Presentation") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Each validation provider is cleared only over its own control list: objValidate,
    ''' objValidateClose, objValidateWS and objValidateWSClose. A control added to a provider but
    ''' not to the matching list keeps its marker.
    ''' </summary>
    Private Sub RemoveControlError()

        For Each obj In objValidate
            dvpFWDOpen.RemoveControlError(obj)
        Next obj

        For Each obj In objValidateClose
            dvpFWDClose.RemoveControlError(obj)
        Next obj


        For Each obj In objValidateWS
            dvpFWDWSOpen.RemoveControlError(obj)
        Next obj

        For Each obj In objValidateWSClose
            dvpFWDWSClose.RemoveControlError(obj)
        Next obj

    End Sub

    ''' <summary>
    ''' Queries the limit engine for a fund and stock-code veto and stores the result as text for
    ''' ValidateFWDEntry. Both text fields are blanked first, so a skipped check leaves nothing that
    ''' blocks a save.
    ''' </summary>
    Private Sub VetoChecking()
        txtVeto.Text = "" : txtVetoErr.Text = ""
        Dim sFundCode As String = Trim(cmbFundCode.EditValue)
        Dim sStockCode As String = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

        Dim bVeto As Boolean
        Dim sVetoErrMsg As String

        ' The check runs only when a fund is chosen and rgOpenClose is at index 0. For index 1,
        ' txtVeto stays empty.
        If sFundCode <> "" And rgOpenClose.SelectedIndex = 0 Then
            bVeto = FendarenServices.LimitEngineService.GetVetoByFundStock(sFundCode, sStockCode, sVetoErrMsg, "FWD")


            ' Assigning the Boolean gives the text "True" or "False", the form ValidateFWDEntry
            ' compares against.
            txtVeto.Text = bVeto
            txtVetoErr.Text = sVetoErrMsg
        End If

    End Sub

    ''' <summary>
    ''' Sets Enabled on every element through late binding, so each element must expose an Enabled
    ''' member or a runtime member-access error is raised.
    ''' </summary>
    Private Sub EnableCtrl(ByVal v_obj() As Object, ByVal v_bEnable As Boolean)
        For Each obj In v_obj
            obj.enabled = v_bEnable
        Next obj

    End Sub

End Class
