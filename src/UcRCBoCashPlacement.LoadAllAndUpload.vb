' Turns selected cash rows in a grid into cash placement transactions, with breach approval
' records where needed. Load All renews the session and rebinds the grid. Select All marks every
' visible row and registers or removes a run-time limit entry for it, keyed by the row's
' TempTranID. Upload runs a batch limit check on the shared table dt and then the veto and breach
' checks, and asks the user about breaches. It then validates every selected row before building
' any output, and fills the class-level placement, placed-transaction and breach tables before
' sending notifications and calling UploadPlacement.
Imports System.Data.SqlClient
Imports FendarenMultilingual
Imports FendarenServiceRef

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Strings"
#End Region

    ''' <summary>
    ''' Picks an editor for each cell by the column's field name, so the ten listed columns get
    ''' their own combo, date or check editors while every other column keeps the grid's default
    ''' editor. Each test is separate, but a field name can match only one of them.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Try
            If e.Column.FieldName = "CashType" Then
                e.RepositoryItem = cmbCashType
            End If
            If e.Column.FieldName = "qCPCode" Then
                e.RepositoryItem = cmbCPCode
            End If
            If e.Column.FieldName = "PaymentEntity" Then
                e.RepositoryItem = cmbPE
            End If
            If e.Column.FieldName = "Injection" Then
                e.RepositoryItem = cmbInject
            End If
            If e.Column.FieldName = "Tenure" Then
                e.RepositoryItem = cmbTenure
            End If
            If e.Column.FieldName = "qFundCode" Then
                e.RepositoryItem = cmbFund
            End If
            If e.Column.FieldName = "CshRollOverFlag" Then
                e.RepositoryItem = riRollCombo
            End If
            If e.Column.FieldName = "Settled" Then
                e.RepositoryItem = chkSettlement
            End If
            If e.Column.FieldName = "FoCshAccruedValuation" Then
                e.RepositoryItem = cmbAccruedValuation
            End If
            If e.Column.FieldName = "DatePlaced" Then
                e.RepositoryItem = cmbDatePlace
            End If

        Catch ex As Exception
            ' The exception goes to the policy named "PresentationPolicy" and is rethrown only
            ' when the policy returns True; otherwise it is swallowed here. Every handler in this
            ' class follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen and reloads the grid, and the order matters: the session is renewed and
    ''' the grid unbound first, then BalanceOption takes the text box value before GridBinding runs.
    ''' </summary>
    Private Sub BtnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        Try
            Call ClearAndRenewSession()
            ' Unbinding first means the grid shows nothing from the old data if GridBinding fails
            ' part way.
            grdCshTrn.DataSource = Nothing
            BalanceOption = txtBalance.Text
            GridBinding()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Checking marks every visible row as selected and adds a run-time limit entry for it;
    ''' unchecking clears the selection and removes that entry.
    ''' </summary>
    Private Sub ChkSelectAll_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckStateChanged
        Try
            Dim intRowIndex As Integer
            If chkSelectAll.Checked = True Then

                ' RowCount and the loop index work in view row handles, which follow the grid's
                ' sorting and filtering. Rows hidden by a filter are therefore left untouched.
                For intCounter = 0 To GridView1.RowCount - 1
                    ' The view handle is mapped to the data source index so that dt, the bound
                    ' table, is updated at the row the user actually sees, even when the grid is
                    ' sorted differently from dt.
                    intRowIndex = CType(GridView1, DevExpress.XtraGrid.Views.Base.ColumnView).ViewRowHandleToDataSourceIndex(intCounter)
                    dt(intRowIndex).Item("Selection") = True
                    ' The current TempTranID is passed in, and whatever tempID holds after
                    ' InsertRunTimeLimit returns is stored back. The uncheck branch later hands
                    ' that stored value to RemoveRunTimeLimit.
                    Dim tempID As String = dt(intRowIndex).Item("TempTranID").ToString()
                    InsertRunTimeLimit(dt(intRowIndex).Item("qFundCode").ToString, dt(intRowIndex).Item("qStockCode").ToString, dt(intRowIndex).Item("Total"), dt(intRowIndex).Item("ExchgRateSF"), tempID)
                    dt(intRowIndex).Item("TempTranID") = tempID
                Next

            Else
                For intCounter = 0 To GridView1.RowCount - 1
                    intRowIndex = CType(GridView1, DevExpress.XtraGrid.Views.Base.ColumnView).ViewRowHandleToDataSourceIndex(intCounter)
                    dt(intRowIndex).Item("Selection") = False
                    RemoveRunTimeLimit(dt(intRowIndex).Item("TempTranID").ToString)

                    ' "N/A" marks a row that has no run-time limit entry; the breach ID code below
                    ' uses the same placeholder for "none".
                    dt(intRowIndex).Item("TempTranID") = "N/A"
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks limits for all rows, gets confirmation, validates the selected rows, builds placement
    ''' and breach rows, notifies compliance and calls UploadPlacement. Any early Exit Sub leaves
    ''' the database untouched by this click.
    ''' </summary>
    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            Dim blnAlloCheck As Boolean = False
            Dim blnVetoCheck As Boolean = False
            Dim blnBreachCheck As Boolean = False

            Dim dtPlacement As RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
            Dim drPlacement As RS_RadarCash.DsProCshFo.FoCshPositionTrnRow

            Dim dtBreachAprTran As RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
            Dim drBreachAprTran As RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnRow
            Dim dtBreachDetailsTran As RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnDataTable
            Dim drBreachDetailsTran As RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnRow


            Dim blnBatchAlloCheck As Boolean = False
            Dim blnBreachDetection As Boolean = False
            Dim blnBreachContinue As Boolean = False
            Dim blnContinue As Boolean = False

            ' The batch limit check runs on the whole dt table. The grid is then rebound to dt so
            ' that the results of the check are visible before the save checks run.
            FendarenServices.LimitEngineService.GetLimit_Batch_Cash(dt)
            grdCshTrn.DataSource = dt
            ' SaveBreachCheck runs first, then the veto and breach pass checks. Both flags start
            ' False and are read straight after these calls, so together they decide whether
            ' anything is saved.
            Call SaveBreachCheck()
            Call SaveCheckVetoPass(blnVetoCheck)
            Call SaveCheckBreachPass(blnBreachCheck)

            ' A failed veto shows an error and leaves blnContinue False, so nothing below runs.
            ' The breach prompt is only reached when the veto check passes.
            If blnVetoCheck = False Then
                MessageBox.Show("Veto Check Failed", "Veto Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If blnBreachCheck = False Then


                    ' Answering Yes lets the breached rows go ahead; they are flagged "B" further
                    ' down and get approval records.
                    If MessageBox.Show("Breaches found in transaction list, do you want to continue? " & vbCrLf & "If continue, breach approval for breached transaction(s) will be send to compliance for approval." & vbCrLf & "Other transaction will be saved as normal.", "Breached", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        blnContinue = True
                    Else
                        blnContinue = False
                    End If
                Else
                    blnContinue = True
                End If
            End If

            If blnContinue = True Then


                ' These four tables live at class level and are reused on every click. Clearing
                ' them keeps rows from an earlier upload out of this one.
                PlacedTransDT.Rows.Clear()
                PlacementDT.Rows.Clear()


                DTBreachAprTrn.Rows.Clear()
                DTBreachDetailsTrn.Rows.Clear()

                drPlacement = PlacementDT.NewFoCshPositionTrnRow
                ' Starts as "RP"; each selected row later sets it to "FP" or "RP" from its own
                ' cash type.
                Dim strTrnCode As String = "RP"
                Dim qCshAllo As String

                Dim strStockCode As String = ""
                Dim dblRate As Double
                Dim dblExRate As Double
                Dim dblIncome As Double = 0.0
                Dim dblExRate2 As Double = 0.0

                'validate to check placed or insufficient bankbalance

                For i As Integer = 0 To GridView1.RowCount - 1
                    ' This first pass only validates, so one bad selected row stops the whole
                    ' upload before any row is built. Checks run in order and the first failure,
                    ' in grid order, ends the method.
                    If GridView1.GetRowCellValue(i, "Selection") = True Then

                        If GridView1.GetRowCellValue(i, "Placed") = True Then
                            MsgBox(strMsgPlacementAlreadyPlaced, , strMsgPlacementAborted)
                            Exit Sub
                        ElseIf GridView1.GetRowCellValue(i, "Settled") = False Then
                            MsgBox(strMsgSettleBeforePlacement, , strMsgPlacementAborted)
                            Exit Sub
                        ElseIf (GridView1.GetRowCellValue(i, "CashLeft")) < 0 Then
                            MsgBox(strMsgBankBalanceGreaterZero, , strMsgPlacementAborted)
                            Exit Sub
                        ElseIf (GridView1.GetRowCellValue(i, "CashLeft") = 0) And (GridView1.GetRowCellValue(i, "TotalCashAvailable") = 0) Then
                            MsgBox(strMsgBankBalanceGreaterZero, , strMsgPlacementAborted)
                            Exit Sub
                        ElseIf GridView1.GetRowCellValue(i, "qBankAccNo") = "" Then
                            MsgBox(strMsgKeyInBankAccDealer, , strMsgPlacementAborted)
                            Exit Sub
                        ElseIf GridView1.GetRowCellValue(i, "Maturity") <= GridView1.GetRowCellValue(i, "DatePlaced") Then
                            MsgBox("Maturity Date must greater than Place Date.", , strMsgPlacementAborted)
                            Exit Sub
                        End If
                    End If
                Next

                ' The second pass builds one placement row per selected grid row, reading values
                ' through the view by row handle.
                For i As Integer = 0 To GridView1.RowCount - 1

                    If GridView1.GetRowCellValue(i, "Selection") = True Then
                        With GridView1
                            ' An adjusted income of zero means "no adjustment", and the computed
                            ' TranIncome is used instead. Either value is rounded to 2 decimals
                            ' with halves away from zero, so 12.345 becomes 12.35.
                            If CDec(.GetRowCellValue(i, "TranIncomeAdj")) = 0.0 Then
                                dblIncome = Math.Round(.GetRowCellValue(i, "TranIncome"), 2, MidpointRounding.AwayFromZero)
                            Else
                                If CDec(.GetRowCellValue(i, "TranIncomeAdj")) <> 0.0 Then
                                    dblIncome = Math.Round(.GetRowCellValue(i, "TranIncomeAdj"), 2, MidpointRounding.AwayFromZero)
                                End If
                            End If

                            ' Only the first character of the cash type is tested: an "F" gives
                            ' transaction code "FP", and anything else gives "RP".
                            If Microsoft.VisualBasic.Left(.GetRowCellValue(i, "CashType"), 1) = "F" Then
                                strTrnCode = "FP"
                            Else
                                strTrnCode = "RP"
                            End If
                            dblRate = .GetRowCellValue(i, "Rate")
                            ' Takes the CshCP of the first counterparty record returned for the
                            ' row's qCPCode.
                            Dim strCP As String = FendarenServices.SDFCashService.GetCshCounterParty(.GetRowCellValue(i, "qCPCode"))(0).CshCP
                            ' The stock code joins the cash type, settlement currency and
                            ' counterparty with "*". For example, X1, USD and CP1 give
                            ' "X1*USD*CP1"; this code must already exist in the security table.
                            strStockCode = .GetRowCellValue(i, "CashType") + "*" + .GetRowCellValue(i, "SettCurrency") + "*" + strCP
                            ' This exit also drops rows already built for earlier selections,
                            ' because UploadPlacement is never reached. Approval notifications are
                            ' sent only after every selected row has been built.
                            If FendarenServices.UtilityService.CheckRecExist("qStockCode", strStockCode, "aaAAASecuritySdf", "") Then
                                ' Runs only when the composed stock code exists. strBreachID stays
                                ' "N/A" unless this row is recorded as a breach.
                                Dim intSellFxSource As Integer = 0
                                Dim strBreachID As String = "N/A"


                                ' The fund's FX source is read from the fund table and passed to
                                ' the rate lookup. The rate converts the fund's currency to the
                                ' stock's currency as of the place date.
                                intSellFxSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", (.GetRowCellValue(i, "qFundCode")).ToString, "")
                                dblExRate = FendarenServices.UtilityService.GetExchangeRate(.GetRowCellValue(i, "DatePlaced"), FendarenServices.UtilityService.GetFundCurrency(.GetRowCellValue(i, "qFundCode")), FendarenServices.UtilityService.GetStockCurrency(strStockCode), 1, "T", 3, "", "", intSellFxSource)
                                drPlacement = PlacementDT.NewFoCshPositionTrnRow
                                ' Each placement gets its own run number with the "CSH" prefix.
                                drPlacement.qCshTrnID = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                                drPlacement.qFundCode = .GetRowCellValue(i, "qFundCode")
                                drPlacement.qStockCode = strStockCode
                                drPlacement.qCPCode = .GetRowCellValue(i, "qCPCode")
                                drPlacement.qCshType = .GetRowCellValue(i, "CashType")
                                drPlacement.qOrderBreachID = "N/A"
                                drPlacement.qTranMethod = 1
                                drPlacement.qTrnCode = strTrnCode
                                ' The grid rate is a percentage and is stored as a fraction, so
                                ' 3.5 becomes 0.035.
                                drPlacement.Rate = CDec(dblRate / 100)
                                drPlacement.ExchgRateSF = dblExRate
                                drPlacement.MaturityPrinciple = CDec(GetRoundNum(.GetRowCellValue(i, "UnitFaceValue")))
                                ' Face value and cost both come from Total rounded to 2 decimals,
                                ' while proceeds and liquidity proceeds are the same amount
                                ' negated. For example, if GetRoundNum returns 1000.125, the face
                                ' value is 1000.13 and the proceed is -1000.13.
                                drPlacement.FaceValue = CDec(Math.Round(GetRoundNum(.GetRowCellValue(i, "Total")), 2, MidpointRounding.AwayFromZero))
                                drPlacement.Cost = CDec(Math.Round(GetRoundNum(.GetRowCellValue(i, "Total")), 2, MidpointRounding.AwayFromZero))
                                drPlacement.Proceed = CDec(Math.Round(GetRoundNum(.GetRowCellValue(i, "Total")) * -1, 2, MidpointRounding.AwayFromZero))
                                drPlacement.LiquidityProceed = CDec(Math.Round(GetRoundNum(.GetRowCellValue(i, "Total")) * -1, 2, MidpointRounding.AwayFromZero))
                                drPlacement.MaturityDate = .GetRowCellValue(i, "Maturity")
                                drPlacement.InterestRM = dblIncome
                                ' Trade date and value date are both the place date.
                                drPlacement.TradeDate = .GetRowCellValue(i, "DatePlaced")
                                drPlacement.ValueDate = .GetRowCellValue(i, "DatePlaced")
                                drPlacement.PayDate = FendarenServices.UtilityService.GetWeekDay(.GetRowCellValue(i, "DatePlaced"), 0)
                                drPlacement.FoCshAccruedValuation = .GetRowCellValue(i, "FoCshAccruedValuation")
                                ' A fund flagged SkipLimitCheck is always saved as "F", even when
                                ' its Breach column is set, and gets no breach records.
                                If CBool(FendarenServices.UtilityService.GetDesc("SkipLimitCheck", "aaAAAFundSdf", "qFundCode", drPlacement.qFundCode, "")) = True Then
                                    drPlacement.Uploaded = "F"
                                Else
                                    If .GetRowCellValue(i, "Breach") = True Then
                                        drPlacement.Uploaded = "B"

                                        ' One "BRT" run number links the approval row, all its
                                        ' detail rows and the placement's qOrderBreachID, which is
                                        ' set below.
                                        strBreachID = FendarenServices.UtilityService.GetFendarenRunNo("BRT")


                                        drBreachAprTran = DTBreachAprTrn.New_FoAAABreachAprTrnRow

                                        drBreachAprTran.TradeDate = drPlacement.TradeDate
                                        drBreachAprTran.qBreachID = strBreachID
                                        drBreachAprTran.qFundCode = drPlacement.qFundCode
                                        drBreachAprTran.qStockCode = drPlacement.qStockCode
                                        drBreachAprTran.qProductType = "CSH"
                                        drBreachAprTran.BreachType = "ALO"
                                        drBreachAprTran.Price = drPlacement.Rate
                                        drBreachAprTran.ExchangeRate = drPlacement.ExchgRateSF
                                        drBreachAprTran.FaceValue = drPlacement.FaceValue
                                        ' The approval starts pending ("P") with ApprovedBy "N/A".
                                        ' ApprovedTime is filled with the key-in time only so the
                                        ' field is not empty.
                                        drBreachAprTran.ApprovalFlag = "P"
                                        drBreachAprTran.Remarks = ""
                                        drBreachAprTran.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow()
                                        drBreachAprTran.ApprovedBy = "N/A"

                                        drBreachAprTran.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                        drBreachAprTran.KeyInBy = SecurityManager.CurrentUser.U_ID

                                        DTBreachAprTrn.Rows.Add(drBreachAprTran)

                                        ' The row's TempTranID, set when the row was selected, is
                                        ' passed so that the breach details returned are the ones
                                        ' for this transaction. Each returned row becomes one
                                        ' detail record, using the placement face value as
                                        ' OrderUsed.
                                        Dim drBreachDetails As DataTable = FendarenServices.LimitEngineService.GetBreachDetails_Transaction(drPlacement.qFundCode, drPlacement.qStockCode, CDbl(drPlacement.FaceValue), "B", "A", 0, 0, .GetRowCellValue(i, "TempTranID").ToString)

                                        If drBreachDetails.Rows.Count > 0 Then
                                            For iLoop As Integer = 0 To drBreachDetails.Rows.Count - 1
                                                drBreachDetailsTran = DTBreachDetailsTrn.New_FoAAABreachDetailTrnRow
                                                drBreachDetailsTran.qBreachID = strBreachID
                                                drBreachDetailsTran.LimitType = drBreachDetails(iLoop).Item("LimitType").ToString
                                                drBreachDetailsTran.Attribute = drBreachDetails(iLoop).Item("Attribute").ToString
                                                drBreachDetailsTran.qFundCode = drPlacement.qFundCode
                                                drBreachDetailsTran.qStockCode = drPlacement.qStockCode
                                                drBreachDetailsTran.RuleMax = drBreachDetails(iLoop).Item("RuleMax")
                                                drBreachDetailsTran.OrderUsed = CDbl(drPlacement.FaceValue)
                                                drBreachDetailsTran.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                                drBreachDetailsTran.KeyInBy = SecurityManager.CurrentUser.U_ID

                                                DTBreachDetailsTrn.Rows.Add(drBreachDetailsTran)
                                            Next
                                        End If

                                        ' The tenor limit is checked here, apart from the limit
                                        ' engine, and only when a positive LimitTenor exists. For
                                        ' example, a tenure of 180 against a LimitTenor of 90 adds
                                        ' a detail with RuleMax 90 and OrderUsed 180, while a
                                        ' LimitTenor of 0 adds nothing.
                                        If CDbl(.GetRowCellValue(i, "Tenure")) > CDbl(.GetRowCellValue(i, "LimitTenor")) And CDbl(.GetRowCellValue(i, "LimitTenor")) > 0 Then

                                            drBreachDetailsTran = DTBreachDetailsTrn.New_FoAAABreachDetailTrnRow
                                            drBreachDetailsTran.qBreachID = strBreachID
                                            drBreachDetailsTran.LimitType = "Tenor Limit (D)"
                                            drBreachDetailsTran.Attribute = "Tenor Limit (D)"
                                            drBreachDetailsTran.qFundCode = drPlacement.qFundCode
                                            drBreachDetailsTran.qStockCode = drPlacement.qStockCode
                                            drBreachDetailsTran.RuleMax = .GetRowCellValue(i, "LimitTenor")
                                            drBreachDetailsTran.OrderUsed = .GetRowCellValue(i, "Tenure")
                                            drBreachDetailsTran.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                            drBreachDetailsTran.KeyInBy = SecurityManager.CurrentUser.U_ID

                                            DTBreachDetailsTrn.Rows.Add(drBreachDetailsTran)

                                        End If

                                    Else

                                        ' Rows without a breach are saved with the same "F" flag
                                        ' as funds that skip limit checks.
                                        drPlacement.Uploaded = "F"

                                    End If
                                End If

                                drPlacement.SourceBankAccNo = (.GetRowCellValue(i, "qBankAccNo"))
                                drPlacement.SettleGroup = ""
                                drPlacement.SettCurrency = (.GetRowCellValue(i, "SettCurrency"))
                                drPlacement.RolloverFlag = (.GetRowCellValue(i, "CshRollOverFlag"))
                                drPlacement.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                                drPlacement.KeyInBy = SecurityManager.CurrentUser.U_ID
                                drPlacement.FIDealer = (.GetRowCellValue(i, "FIDealer"))
                                drPlacement.Tenor = .GetRowCellValue(i, "Tenure")


                                ' The custodian code is the fund's own qCPCode from the fund
                                ' table, not the counterparty chosen on the grid row.
                                drPlacement.CustodianCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", drPlacement.qFundCode, "")
                                drPlacement.CustodianFee = CDec(.GetRowCellValue(i, "CustodianFeeFC"))
                                drPlacement.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                drPlacement.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                                drPlacement.ErrDesc = ""
                                drPlacement.Remarks = .GetRowCellValue(i, "Remarks")
                                drPlacement.OmgeoFlag = "MF"
                                ' Replaces the "N/A" set earlier with this row's breach ID, which
                                ' stays "N/A" unless a breach was recorded above.
                                drPlacement.qOrderBreachID = strBreachID

                                ' A row is only added once all its fields are set. PlacedTransDT
                                ' gets a matching row next, so both tables hold one row per
                                ' placement built.
                                PlacementDT.AddFoCshPositionTrnRow(drPlacement)

                                Dim drPlacedTrans As DataRow
                                ' Keeps the source event ID and rollover flag of each placed grid
                                ' row alongside the new placement.
                                drPlacedTrans = PlacedTransDT.NewRow
                                drPlacedTrans.Item("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                drPlacedTrans.Item("CshRollOverFlag") = .GetRowCellValue(i, "CshRollOverFlag")
                                PlacedTransDT.Rows.Add(drPlacedTrans)

                            Else
                                ' The message includes the composed code, so the user can see
                                ' which combination of cash type, currency and counterparty is
                                ' missing from the security table.
                                MsgBox(strMsgSecurityCodeNotFound & "  -  " & strStockCode)
                                Exit Sub
                            End If
                        End With
                    End If

                Next

                ' This is reached only after every selected row was built without an early exit.
                ' Compliance is notified per breached row once all rows are built, before
                ' UploadPlacement runs.
                For Each drBreachAprTran In DTBreachAprTrn.Rows
                    ' drBreachAprTran is reused as the loop variable, typed as the approval row,
                    ' so its breach ID, fund and stock code can be read directly.
                    SendBreachRequestNotification(drBreachAprTran.qBreachID, "CSH", drBreachAprTran.qFundCode, drBreachAprTran.qStockCode)
                Next
                ' UploadPlacement is called with no arguments after the class-level placement,
                ' placed-transaction and breach tables have been filled above.
                UploadPlacement()
            End If
        Catch ex As Exception
            ' Handled by the same "PresentationPolicy" rule as the other handlers, so any failure
            ' while building the rows or uploading ends up here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
