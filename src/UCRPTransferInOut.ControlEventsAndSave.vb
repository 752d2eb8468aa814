' Drives a DevExpress user control for entering and saving bond, equity and cash transfers. Edits
' to fund, stock, dates and face value trigger handlers that refresh exchange rate, accrued
' interest and bond yield, and enable or disable controls by product type (radio index 0, 1 or
' other) and transfer type (index 0 or 1). BtnAdd validates the entry and appends it to
' dtTransferData. BtnSave posts the pending rows to a processing or transaction service chosen by
' product type, then clears the table and calls Init. Form-level fields such as dtTransferData,
' dtPurDate, dtAccDate and the ETF totals are shared by every handler.
Imports FendarenCommonLib.ClassCommonLib
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraEditors
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns False when the face value typed into CalcUFV is greater than the unit face value
    ''' held for the selected fund, stock and master ID. The holding is fetched only for transfer
    ''' type index 1, with product code "BND", "EQT" or "CSH" matching product index 0, 1 or any
    ''' other. For example, a holding of 500,000 and an entry of 600,000 gives False, while an equal
    ''' entry passes.
    ''' </summary>
    Private Function CheckUFV() As Boolean
        CheckUFV = True
        Dim dSecurityUFV As Double
        Dim dtStock As New DsProGenBo.BoAAAPositionMstHstDataTable
        If rgProductType.SelectedIndex = 0 Then
            If rgTransferType.SelectedIndex = 1 Then
                dtStock = RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "BND")
            End If
        ElseIf rgProductType.SelectedIndex = 1 Then
            If rgTransferType.SelectedIndex = 1 Then
                dtStock = RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "EQT")
            End If
        Else
            If rgTransferType.SelectedIndex = 1 Then
                dtStock = RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "CSH")
            End If
        End If
        ' No matching holding sets the limit to zero, so any positive entry fails the check.
        If dtStock.Rows.Count = 0 Then
            dSecurityUFV = 0
        Else
            dSecurityUFV = dtStock(0).UnitFaceValue
        End If

        If CalcUFV.Text > dSecurityUFV Then
            CheckUFV = False
        End If
    End Function

    ''' <summary>
    ''' For transfer type index 1, resets the placement fields so values from an earlier master ID
    ''' do not carry over. Dates go back to dtPurDate and dtNextBizDate and amounts to zero. Other
    ''' transfer types are left unchanged.
    ''' </summary>
    Private Sub RefreshPlacementMM()
        Try
            If rgTransferType.SelectedIndex = 1 Then
                cmbMasterID.Text = ""
                CalcUFV.Text = 0
                dtePurchaseDateMM.DateTime = dtPurDate
                dteMaturityDateMM.DateTime = dtNextBizDate
                CalcTranYTM.Text = 0
                CalcAccruedInterestMM.Text = 0
                CalcAmountMM.Text = 0
            End If
        Catch ex As Exception
            ' ExceptionPolicy decides whether to rethrow; when it returns False the error counts
            ' as handled and the handler simply ends, as in every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the bond yield when the purchase price loses focus, only for bonds and only
    ''' when the price is non-zero.
    ''' </summary>
    Public Sub CalcPurchasePrice_LostFocus(sender As Object, e As EventArgs) Handles CalcPurchasePrice.LostFocus
        Try

            If rgProductType.SelectedIndex = 0 Then
                If Not CalcPurchasePrice.Value = 0 Then
                    GetBondYield()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When the account date is cleared, it falls back to dtAccDate. dtValueDate is then taken from
    ''' UtilityService.GetWorkDay with offset 2 and argument "MY". The displayed text is reformatted
    ''' to dd/MMM/yyyy.
    ''' </summary>
    Private Sub dtpAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccDate.EditValueChanged
        Try
            If dtpAccDate.Text = "" Then
                dtpAccDate.Text = dtAccDate
            End If

            dtValueDate = UtilityService.GetWorkDay(dtpAccDate.DateTime, 2, "MY")
            dtpAccDate.Text = dtpAccDate.DateTime.ToString("dd/MMM/yyyy")
            ' Exchange rate needs both fund and stock; accrued interest and yield are recalculated
            ' only when proType is True as well.
            If Not (cmbFundCode.Text = "" Or cmbStockCode.Text = "") Then

                exchangeRate(sender, e)
                If proType = True Then
                    accruedInterset(sender, e)
                    GetBondYield()

                End If
            End If


            ' For the cash product with transfer type 0, the purchase date may not precede the
            ' account date, and maturity starts from GetWeekDay(account date, 1); both fields are
            ' moved to those minimums. With transfer type 1, fund and stock are cleared instead,
            ' so they must be picked again for the new date.
            If rgProductType.SelectedIndex = 2 Then
                If rgTransferType.SelectedIndex = 0 Then
                    dtePurchaseDateMM.Properties.MinValue = dtpAccDate.DateTime
                    dteMaturityDateMM.Properties.MinValue = UtilityService.GetWeekDay(dtpAccDate.DateTime, 1)
                    dtePurchaseDateMM.Text = dtePurchaseDateMM.Properties.MinValue
                    dteMaturityDateMM.Text = dteMaturityDateMM.Properties.MinValue
                Else
                    cmbFundCode.EditValue = ""
                    cmbStockCode.EditValue = ""
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' dtpPurchaseDate.EditValueChanged is also handled by CalcUFV_LostFocus, so both handlers run
    ''' on each change.
    ''' </summary>
    Private Sub dtpPurchaseDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpPurchaseDate.EditValueChanged
        Try
            If dtpPurchaseDate.Text = "" Then
                dtpPurchaseDate.Text = dtPurDate
            End If
            ' Copying the text into the account date fires dtpAccDate_EditValueChanged, which
            ' starts the value-date, exchange-rate and interest recalculation.
            dtpAccDate.Text = dtpPurchaseDate.Text
            dtpPurchaseDate.Text = dtpPurchaseDate.DateTime.ToString("dd/MMM/yyyy")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' For bonds, getLCDNCD must run before the date pickers are filled from dtLCD and dtNCD.
    ''' Setting those pickers also fires CalcUFV_LostFocus through their EditValueChanged events.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            If rgProductType.SelectedIndex = 0 Then
                getLCDNCD(sender, e)
                GetBondYield()
                accruedInterset(sender, e)
                dtpLCD.DateTime = dtLCD
                dtpNCD.DateTime = dtNCD
            End If

            exchangeRate(sender, e)
            If rgProductType.SelectedIndex = 2 And rgTransferType.SelectedIndex = 1 Then
                RefreshPlacementMM()
            End If
            ' The bank account selector is usable only for the cash product, transfer type 0, with
            ' a stock chosen.
            If rgProductType.SelectedIndex = 2 And rgTransferType.SelectedIndex = 0 And Not cmbStockCode.Text = "" Then
                cmbBankAccMM.Enabled = True
            Else
                cmbBankAccMM.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' ValidateEntry gates the add. On failure a generic message appears, dvpNull.Validate marks
    ''' the offending fields, and a separate message is shown when bndRemark is False. On success,
    ''' the entry is appended by LoadDataToGrid before InitAfterAdd resets the inputs.
    ''' </summary>
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            If ValidateEntry() = False Then
                MessageBox.Show(MYLanguage.Str_ValidationFail, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dvpNull.Validate()
                If Not bndRemark Then
                    MessageBox.Show("Bond Remarks is mandatory.", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Exit Sub
            End If
            dvpNull.Validate()
            LoadDataToGrid()
            InitAfterAdd()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Posts every pending row in dtTransferData to the service for the selected product type, then
    ''' empties the table and calls Init. On a reported error or exception, the unsaved rows remain
    ''' in the grid.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim sErrMsg As String = ""

        Try


            ' With an empty table, only a message is shown and Init is not called.
            If dtTransferData.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NothingSaved, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If rgProductType.SelectedIndex = 0 Then
                    Dim sRunNo As String
                    ' A single "PCL" run number is fetched once and shared by every bond row in
                    ' this save.
                    sRunNo = UtilityService.GetFendarenRunNo("PCL")
                    ' The loop runs from the last row down because each row is removed right after
                    ' it is posted, which keeps the lower indexes valid. If a call throws partway,
                    ' rows already posted are gone and the rest stay for another attempt.
                    For i As Integer = dtTransferData.Rows.Count - 1 To 0 Step -1
                        ' The master ID is sent only for rows with transaction code "BK". AccDate
                        ' fills two consecutive arguments, while dtMatDate and cmbInvType come
                        ' from the form, so every row shares them.
                        FendarenServices.ProcessingService.BndBackDatedTran(dtTransferData(i).Item("qFundCode").ToString,
                                                                  dtTransferData(i).Item("qStockCode").ToString,
                                                                  IIf(dtTransferData(i).Item("qTrnCode").ToString = "BK",
                                                                      dtTransferData(i).Item("qMasterID").ToString, ""),
                                                                  dtTransferData(i).Item("Cost"),
                                                                  dtTransferData(i).Item("Proceed"),
                                                                  dtTransferData(i).Item("UnitFaceValue"),
                                                                  dtTransferData(i).Item("AccruedInterest"),
                                                                  dtTransferData(i).Item("qTrnCode").ToString,
                                                                  dtTransferData(i).Item("PurchaseDate"),
                                                                  dtTransferData(i).Item("AccDate"),
                                                                  dtTransferData(i).Item("AccDate"),
                                                                  dtTransferData(i).Item("PurchaseYield"), "N/A",
                                                                  dtTransferData(i).Item("PurchasePrice"), 0, 1,
                                                                  dtTransferData(i).Item("Remarks"),
                                                                 dtTransferData(i).Item("LCD"),
                                                                  dtTransferData(i).Item("NCD"),
                                                                  dtTransferData(i).Item("ExchangeRate"),
                                                                  sRunNo, 0, 0, 0, 0, 0, "", dtMatDate, cmbInvType.Text)
                        dtTransferData.Rows(i).Delete()
                        ' AcceptChanges after Delete removes the row from the table outright, so
                        ' Rows.Count shrinks before the grid is rebound.
                        dtTransferData.AcceptChanges()
                        GridControl1.DataSource = dtTransferData
                        GridView1.BestFitColumns()
                    Next
                    MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf rgProductType.SelectedIndex = 1 Then
                    ' For equities, the whole table is sent in one call once CheckEquityHolding
                    ' passes; if it fails, the save stops with all rows kept.
                    GetProductAndTransferType()
                    If Not CheckEquityHolding() Then
                        Exit Sub
                    End If
                    Dim yDateOfMaturity As New DateTime, yerrMsg As String = ""
                    ' The same date is passed to every date argument of TransferGridViewTable.
                    ' Failures come back through sErrMsg rather than as an exception.
                    yDateOfMaturity = ConvertStrToDate("01-Jan-3000 00:00:00")
                    FendarenServices.TransactionService.TransferGridViewTable(dtTransferData,
                                                      "", "", yDateOfMaturity, yDateOfMaturity, 0, "", SecurityManager.CurrentUser.U_ID, yDateOfMaturity,
                                                      "", "", "", 0, yDateOfMaturity, 0, 0, yDateOfMaturity, "", "", 0, sErrMsg)

                    If sErrMsg <> "" Then
                        ' A date-conversion message gets an extra hint about the system date
                        ' format. Any error exits before rows are cleared or Init runs.
                        If sErrMsg.Contains("Conversion from string") And sErrMsg.Contains("type 'Date' is not valid.") Then
                            MessageBox.Show(sErrMsg & vbNewLine & "Please check system date format.",
                                    MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(sErrMsg,
                                        MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        Exit Sub
                    End If

                    For i As Integer = dtTransferData.Rows.Count - 1 To 0 Step -1
                        dtTransferData.Rows(i).Delete()
                        dtTransferData.AcceptChanges()
                        GridControl1.DataSource = dtTransferData
                        GridView1.BestFitColumns()
                    Next
                    MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    ' For cash, SaveCashTransfer receives the whole table in one call. The wait
                    ' form is closed before the confirmation message and again in the Catch block,
                    ' so it does not stay open after a failure.
                    ShowWaitForm(True)
                    GetProductAndTransferType()
                    FendarenServices.ProcessingService.SaveCashTransfer(dtTransferData)
                    ShowWaitForm(False)
                    XtraMessageBox.Show("Transaction(s) Successfully Saved.", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ShowWaitForm(True)
                    For i As Integer = dtTransferData.Rows.Count - 1 To 0 Step -1
                        dtTransferData.Rows(i).Delete()
                        dtTransferData.AcceptChanges()
                        GridControl1.DataSource = dtTransferData
                        GridView1.BestFitColumns()
                    Next
                    ShowWaitForm(False)
                End If
                ' Init runs after any successful save branch.
                Init()

            End If


        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reconciles an ETF basket: NAV per unit times total units must exactly equal the summed
    ''' Proceed plus the cash component. For example, 1.25 × 1,000 = 1,250 against proceeds of 1,200
    ''' plus cash of 50 gives a difference of 0 and returns True. Proceeds of 1,190 would show
    ''' "Differences Detected 10" and return False. An exception handled by the policy also leaves
    ''' False.
    ''' </summary>
    Private Function ETFTransRCheck() As Boolean
        Try
            ETFTransRCheck = False
            Dim dTotalCost As Decimal = 0, dDiff As Decimal = 0

            For i As Integer = 0 To dtTransferData.Rows.Count - 1
                dTotalCost += CDec(dtTransferData(i).Item("Proceed"))
            Next

            ' Decimal arithmetic keeps the exact-zero comparison free of floating-point rounding.
            dDiff = (CDec(dNAVPerUnit) * CDec(dTotUnit)) - (dTotalCost + CDec(dCashComponent))

            If dDiff = 0 Then
                ETFTransRCheck = True
            Else
                MsgBox("Differences Detected " & dDiff, MsgBoxStyle.Exclamation, "Differences")
                ETFTransRCheck = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the exchange rate and, when a fund is set, looks up the investment type with code
    ''' "BND" and the account date, whatever the product. For the cash product with transfer type 1,
    ''' the stock is cleared and the placement fields are reset.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try

            exchangeRate(sender, e)
            If cmbFundCode.EditValue IsNot Nothing And cmbFundCode.EditValue <> "" Then
                cmbInvType.SetMyValue(UtilityService.GetTranInvType(cmbFundCode.EditValue, "", "BND", dtpAccDate.EditValue, "", True))
            End If

            If rgProductType.SelectedIndex = 2 And rgTransferType.SelectedIndex = 1 Then
                cmbStockCode.Text = ""
                RefreshPlacementMM()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removal of the selected entry is left entirely to DeleteRecord, wrapped in the shared
    ''' exception policy.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            DeleteRecord()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when CalcUFV loses focus and only once fund, stock and master ID are all chosen. A
    ''' value within the holding is reformatted, and for bonds with a non-zero value the accrued
    ''' interest is recalculated. A value above the holding shows an error and resets the field to
    ''' 0. Unlike the other handlers, it has no Try block.
    ''' </summary>
    Private Sub CheckUnit(sender As Object, e As EventArgs) Handles CalcUFV.LostFocus
        If cmbFundCode.Text <> "" And cmbStockCode.Text <> "" And cmbMasterID.Text <> "" Then
            If CheckUFV() Then
                CalcUFV.Text = FormatNumber(CalcUFV.Text)
                If cmbStockCode.Text <> "" And CalcUFV.Text <> "0" And rgProductType.SelectedIndex = 0 Then
                    accruedInterset(sender, e)
                End If
            Else
                MsgBox(MYLanguage.Str_UnitFaceValueTransferExceedLimit, MsgBoxStyle.Critical, MYLanguage.Hdr_Error)
                CalcUFV.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on EditValueChanged of the purchase date, face value, NCD and
    ''' LCD.
    ''' </summary>
    Private Sub CalcUFV_LostFocus(sender As Object, e As EventArgs) Handles _
           dtpPurchaseDate.EditValueChanged, CalcUFV.EditValueChanged, dtpNCD.EditValueChanged, dtpLCD.EditValueChanged


        Try
            If sender.name = "dtpAccDate" Then
                dtpPurchaseDate.Text = dtpAccDate.Text
            End If

            ' Accrued interest is recalculated here only for bonds while the master ID is hidden,
            ' that is, transfer type 0.
            If cmbMasterID.Visible = False And rgProductType.SelectedIndex = 0 Then

                accruedInterset(sender, e)
            End If

            ' For a new cash placement, the amount mirrors the face value.
            If rgProductType.SelectedIndex = 2 And rgTransferType.SelectedIndex = 0 Then
                CalcAmountMM.Value = CalcUFV.Value
            End If
            ' Face value is kept to 8 decimals, rounding halves away from zero: 1.234567895
            ' becomes 1.23456790.
            CalcUFV.Value = Math.Round(CalcUFV.Value, 8, MidpointRounding.AwayFromZero)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Init runs first, so switching transfer type discards the current entry before the controls
    ''' are rearranged.
    ''' </summary>
    Private Sub rgTransferType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgTransferType.SelectedIndexChanged
        Init()
        ' Transfer type 1 shows master ID, fund transfer and transfer-to, locks the placement
        ' dates, type and YTM, and opens accrued interest. The incoming exchange rate appears only
        ' for cash with ChkTransferTo checked. Transfer type 0 reverses each of these, and for
        ' cash it also toggles face value and the bank account.
        If rgTransferType.SelectedIndex = 1 Then
            LblMasterID.Visible = True
            cmbMasterID.Visible = True
            cmbFundTran.Visible = True
            If rgProductType.SelectedIndex = 2 AndAlso ChkTransferTo.Checked Then
                lblExchangeRateIn.Visible = True
                CalcExchangeRateIn.Visible = True
            Else
                lblExchangeRateIn.Visible = False
                CalcExchangeRateIn.Visible = False
            End If
            ChkTransferTo.Visible = True
            dtePurchaseDateMM.Enabled = False
            dteMaturityDateMM.Enabled = False
            rgMMType.Enabled = False
            CalcAccruedInterestMM.Enabled = True
            CalcTranYTM.Enabled = False
            If rgProductType.SelectedIndex = 2 Then
                CalcUFV.Enabled = False
                lblBankAccMM.Visible = False
                cmbBankAccMM.Visible = False
            End If
        Else
            cmbFundTran.Visible = False
            lblExchangeRateIn.Visible = False
            CalcExchangeRateIn.Visible = False
            ChkTransferTo.Visible = False
            LblMasterID.Visible = False
            cmbMasterID.Visible = False
            dtePurchaseDateMM.Enabled = True
            dteMaturityDateMM.Enabled = True
            rgMMType.Enabled = True
            CalcAccruedInterestMM.Enabled = False
            CalcTranYTM.Enabled = True
            If rgProductType.SelectedIndex = 2 Then
                CalcUFV.Enabled = True
                lblBankAccMM.Visible = True
                cmbBankAccMM.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' With transfer type 1 and master ID, fund and stock chosen, the amount is face value plus
    ''' accrued interest: 100,000 + 1,250 = 101,250.
    ''' </summary>
    Private Sub CalcAccruedInterestMM_EditValueChanged(sender As Object, e As EventArgs) Handles CalcAccruedInterestMM.EditValueChanged
        Try
            If rgTransferType.SelectedIndex = 1 And cmbMasterID.Text <> "" And cmbFundCode.Text <> "" And cmbStockCode.Text <> "" Then
                CalcAmountMM.Value = CalcUFV.Value + CalcAccruedInterestMM.Value
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Zeroes the ETF totals used by ETFTransRCheck and deletes every row from the end. Unlike the
    ''' save loops, no AcceptChanges follows.
    ''' </summary>
    Private Sub InitGrid()
        dNAVPerUnit = 0
        dTotUnit = 0
        dCashComponent = 0

        For i As Integer = dtTransferData.Rows.Count - 1 To 0 Step -1
            dtTransferData.Rows(i).Delete()
        Next
    End Sub

End Class
