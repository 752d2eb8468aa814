' Saves an FX deal entered on this control as front-office currency order rows: one row for each
' non-global grid row with a buy amount, plus two legs booked under sGlobalFundCode. First an
' end-of-day check runs for every grid row, and the save stops with a message before anything is
' written if any row fails. If a previously saved non-global row now has a zero buy amount, all
' saved rows are marked "C" and the whole deal is rewritten as new rows under a fresh group ID.
' Each pass reads the stored record by qCurTrnID, fills it from the grid, the currency and rate
' controls and the column summaries, then saves it through RadarDerivativeService. The PlacementDT
' field is reused as the working table on every pass.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenServiceRef.RS_Calibrate
Imports FendarenServiceRef.RS_RiskRep
Imports FendarenServiceRef.RS_SOD
Imports FendarenServiceRef.RS_CommonUtilities
Imports FendarenServiceRef.RS_Valuation
Imports FendarenServiceRef.RS_Common
Imports FendarenServiceRef.RS_RiskCash
Imports FendarenControls.ControlScroller
Imports FendarenControls.FendarenGridService
Imports FendarenControls.ControlConfirm
Imports FendarenControls.ControlConfirmBatch
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenCommonLib.VAActions
Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each loop pass calls UpdateFoCurOrdTrn on its own, so an exception partway through leaves
    ''' the earlier passes saved.
    ''' </summary>
    Private Sub SaveToFrontOffice()
        Dim FxRow As FoCurOrderTrnRow
        Dim sBuyCurr, sSellCurr As String
        Dim dBuyAmt, dBuyAmt1, dSellAmt, dSellAmt1 As Double
        Dim sTranCode As String = ""
        Dim dRateWS, dRateRetail As Decimal
        Dim sErrMsg1, sAnyErrMsg As String

        Try
            ' This reads the PlacementDT field before anything else, so that table must already
            ' exist when the method is called.
            FxRow = PlacementDT.NewFoCurOrderTrnRow

            Dim sGroupID As String = txtGroupID.Text
            ' When the group box is empty, a new "FRG" run number becomes the group ID shared by
            ' every row written below.
            If sGroupID = "" Then
                sGroupID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FRG")
            End If

            Dim bLoadGrid As Boolean = False
            With GridView1
                For i As Integer = 0 To .RowCount - 1
                    ' A row with a stored qCurTrnID, a non-global fund and a buy amount of 0 means
                    ' an existing allocation was cleared. That switches the whole save into
                    ' rebuild mode.
                    If .GetRowCellValue(i, "BuyAmt") = 0 And Not IsDBNull(.GetRowCellValue(i, "qCurTrnID")) And .GetRowCellValue(i, "qFundCode") <> sGlobalFundCode Then
                        bLoadGrid = True
                        Exit For
                    End If
                Next
            End With
            'check if EOD done
            Dim bDataEntry As Boolean
            Dim sHandCodeLookup As String
            Dim sAnyErrMsg2 As String = ""
            Dim bAnyErr As Boolean = False
            For i As Integer = 0 To GridView1.RowCount - 1
                With GridView1
                    ' Hand code is the four currency and counterparty fields joined with "*". It
                    ' is later stored as qStockCode.
                    sHandCodeLookup = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue
                    ' The row number passed in is 1-based. The message shown is whatever
                    ' sAnyErrMsg2 holds after the last failing row.
                    sErrMsg1 = CheckEOD(i + 1, .GetRowCellValue(i, "qFundCode"), sHandCodeLookup, sAnyErrMsg2)
                    If sErrMsg1 <> "" Then
                        sAnyErrMsg = sAnyErrMsg2
                        bAnyErr = True
                    End If
                End With
            Next
            ' Exits before any database write, so a failed end-of-day check saves nothing.
            If bAnyErr Then
                MessageBox.Show(sAnyErrMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim iLoopCount As Integer
            With GridView1
                If bLoadGrid Then
                    ' In rebuild mode the group ID from txtGroupID is replaced, so the rewritten
                    ' rows form a new group.
                    sGroupID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FRG")
                    ' Every saved grid row is marked, covering legs included. Item(0) is taken as the
                    ' record for each qCurTrnID.
                    For i As Integer = 0 To .RowCount - 1
                        If Not IsDBNull(.GetRowCellValue(i, "qCurTrnID")) AndAlso CStr(.GetRowCellValue(i, "qCurTrnID")) <> "" Then
                            PlacementDT = New FoCurOrderTrnDataTable
                            PlacementDT = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(CStr(.GetRowCellValue(i, "qCurTrnID")))
                            If PlacementDT.Rows.Count > 0 Then
                                FxRow = PlacementDT.Item(0)
                                FxRow.Uploaded = "C"
                                FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                            End If
                        End If
                    Next
                End If
                ' When the last grid row already belongs to the global fund, its two global legs
                ' are grid rows, and the loop covers the grid only. Otherwise two extra passes are
                ' added. For example, with 3 grid rows the loop runs i = 0 to 4, and passes 3 and
                ' 4 create the global legs.
                If .GetRowCellValue(.RowCount - 1, "qFundCode") = sGlobalFundCode Then
                    iLoopCount = .RowCount - 1
                Else
                    iLoopCount = .RowCount + 1
                End If
                For i As Integer = 0 To iLoopCount
                    PlacementDT = New FoCurOrderTrnDataTable
                    If i < .RowCount Then
                        ' Nulls are written back into the grid as empty strings so that the CStr
                        ' lookup and the Remarks copy below receive a string.
                        If IsDBNull(.GetRowCellValue(i, "qCurTrnID")) Then
                            .SetRowCellValue(i, "qCurTrnID", "")
                        End If
                        If IsDBNull(.GetRowCellValue(i, "Remarks")) Then
                            .SetRowCellValue(i, "Remarks", "")
                        End If
                        ' Looking up "" finds no saved record for a new row, so it is treated as a
                        ' fresh insert.
                        PlacementDT = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(CStr(.GetRowCellValue(i, "qCurTrnID")))
                    Else
                        ' The extra global-leg passes have no grid row, so they always look up an
                        ' empty ID.
                        PlacementDT = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID("")
                    End If

                    ' In rebuild mode a new row is built even when a record exists, because the
                    ' old records were already marked "C" above.
                    If PlacementDT.Rows.Count = 0 Or bLoadGrid = True Then
                        FxRow = PlacementDT.NewFoCurOrderTrnRow()
                        ' A new "FRX" ID is given only to rows that will actually be written.
                        ' Cleared rows with a zero buy amount get no ID and are skipped at the
                        ' write step.
                        If .GetRowCellValue(i, "BuyAmt") > 0 Or i >= .RowCount Or (bLoadGrid And (.GetRowCellValue(i, "qFundCode")) = sGlobalFundCode) Then
                            FxRow.qCurTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FRX")
                        End If
                        FxRow.qGroupID = sGroupID
                        bDataEntry = True
                        FxRow.OrderBuyWSAmt = 0
                        FxRow.OrderBuyRetailAmt = 0
                        FxRow.OrderSellWSAmt = 0
                        FxRow.OrderSellRetailAmt = 0
                        FxRow.OrderExchgRateWS = 0
                        FxRow.OrderExchgRateRetail = 0
                        ' Order fields start at zero, with a far-future key-in date, on every
                        ' newly created row.
                        FxRow.OrderKeyInDate = ConvertStrToDate("1-Jan-3000")
                        FxRow.OrderKeyInBy = ""
                    Else
                        ' An existing record is updated in place. bDataEntry = False stops it from
                        ' being added to the table a second time.
                        FxRow = PlacementDT.Item(0)
                        bDataEntry = False
                    End If

                    ' This block covers non-global grid rows and the two extra passes. Non-global
                    ' rows with a zero buy amount set nothing here, so the locals keep the
                    ' previous pass's values, but such rows are skipped at the write step.
                    If .GetRowCellValue(i, "qFundCode") <> sGlobalFundCode Then
                        If i < .RowCount Then
                            If .GetRowCellValue(i, "BuyAmt") > 0 Then
                                ' The wholesale rate comes from CalcRate1, rounded to 12 decimals.
                                ' The retail rate comes from the grid row, and the difference
                                ' shows up as that row's WSProfit.
                                dRateWS = System.Math.Round(CalcRate1.Value, 12, MidpointRounding.AwayFromZero)
                                dRateRetail = CDec(.GetRowCellValue(i, "ExchgRateRetail"))
                                FxRow.WSProfit = CDec(.GetRowCellValue(i, "WSProfit"))
                                FxRow.qFundCode = .GetRowCellValue(i, "qFundCode")
                                FxRow.Remarks = .GetRowCellValue(i, "Remarks")
                                ' The grid's BuyAmt is always the cmbCurr1 amount and SellAmt is
                                ' always the cmbCurr2 amount. The deal direction decides which
                                ' side each one fills: a buy gives "XP" and a sell gives "XS".
                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    sBuyCurr = cmbCurr1.Text
                                    dBuyAmt = CDbl(.GetRowCellValue(i, "BuyAmt"))
                                    dBuyAmt1 = dBuyAmt
                                    sSellCurr = cmbCurr2.Text
                                    dSellAmt = CDbl(.GetRowCellValue(i, "SellAmt"))
                                    dSellAmt1 = dSellAmt
                                    sTranCode = "XP"
                                Else
                                    sSellCurr = cmbCurr1.Text
                                    dSellAmt = CDbl(.GetRowCellValue(i, "BuyAmt"))
                                    dSellAmt1 = dSellAmt
                                    sBuyCurr = cmbCurr2.Text
                                    dBuyAmt = CDbl(.GetRowCellValue(i, "SellAmt"))
                                    dBuyAmt1 = dBuyAmt
                                    sTranCode = "XS"

                                End If

                            End If
                        ElseIf i = .RowCount Then
                            ' The first global leg runs in the deal's own direction. It uses
                            ' CalcRate1 for both rates, CalcAmt1 as the cmbCurr1 amount and the
                            ' AdvisorAmt column total as the cmbCurr2 amount.
                            dRateWS = System.Math.Round(CalcRate1.Value, 12, MidpointRounding.AwayFromZero)
                            dRateRetail = dRateWS
                            FxRow.WSProfit = 0
                            FxRow.qFundCode = sGlobalFundCode
                            FxRow.Remarks = ""
                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sBuyCurr = cmbCurr1.Text
                                dBuyAmt = CDbl(CalcAmt1.EditValue)
                                dBuyAmt1 = dBuyAmt
                                sSellCurr = cmbCurr2.Text
                                dSellAmt = CDbl(GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue)
                                dSellAmt1 = dSellAmt
                                sTranCode = "XP"
                            Else
                                sSellCurr = cmbCurr1.Text
                                dSellAmt = CDbl(CalcAmt1.EditValue)
                                dSellAmt1 = dSellAmt
                                sBuyCurr = cmbCurr2.Text
                                dBuyAmt = CDbl(GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue)
                                dBuyAmt1 = dBuyAmt
                                sTranCode = "XS"
                            End If
                        ElseIf i = .RowCount + 1 Then
                            ' The second global leg reverses the direction. For a buy deal it is
                            ' an "XS" sale of CalcAmt1 at CalcRate2 against the SellAmt column
                            ' total.
                            dRateWS = System.Math.Round(CalcRate2.Value, 12, MidpointRounding.AwayFromZero)
                            dRateRetail = dRateWS
                            FxRow.WSProfit = 0
                            FxRow.qFundCode = sGlobalFundCode
                            FxRow.Remarks = ""
                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sSellCurr = cmbCurr1.Text
                                dSellAmt = CDbl(CalcAmt1.EditValue)
                                dSellAmt1 = dSellAmt
                                sBuyCurr = cmbCurr2.Text
                                dBuyAmt = CDbl(.Columns("SellAmt").SummaryItem.SummaryValue)
                                dBuyAmt1 = dBuyAmt
                                sTranCode = "XS"
                            Else
                                sBuyCurr = cmbCurr1.Text
                                dBuyAmt = CDbl(CalcAmt1.Text)
                                dBuyAmt1 = dBuyAmt
                                sSellCurr = cmbCurr2.Text
                                dSellAmt = CDbl(.Columns("SellAmt").SummaryItem.SummaryValue)
                                dSellAmt1 = dSellAmt
                                sTranCode = "XP"
                            End If
                        End If
                    End If
                    ' When the global legs are already grid rows, the last two passes (iLoopCount
                    ' - 1 and iLoopCount) get the same two-leg logic as the extra passes. Fund
                    ' code and remarks are taken from the grid row itself.
                    If .GetRowCellValue(i, "qFundCode") = sGlobalFundCode Then
                        FxRow.Remarks = .GetRowCellValue(i, "Remarks")
                        FxRow.qFundCode = .GetRowCellValue(i, "qFundCode")
                        FxRow.WSProfit = 0
                        If i = iLoopCount - 1 Then
                            dRateWS = System.Math.Round(CalcRate1.Value, 12, MidpointRounding.AwayFromZero)
                            dRateRetail = dRateWS
                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sBuyCurr = cmbCurr1.Text
                                dBuyAmt = CDbl(CalcAmt1.EditValue)
                                dBuyAmt1 = dBuyAmt
                                sSellCurr = cmbCurr2.Text
                                dSellAmt = CDbl(GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue)
                                dSellAmt1 = dSellAmt
                                sTranCode = "XP"
                            Else
                                sSellCurr = cmbCurr1.Text
                                dSellAmt = CDbl(CalcAmt1.EditValue)
                                dSellAmt1 = dSellAmt
                                sBuyCurr = cmbCurr2.Text
                                dBuyAmt = CDbl(GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue)
                                dBuyAmt1 = dBuyAmt
                                sTranCode = "XS"
                            End If
                        ElseIf i = iLoopCount Then
                            dRateWS = System.Math.Round(CalcRate2.Value, 12, MidpointRounding.AwayFromZero)
                            dRateRetail = dRateWS
                            If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                sSellCurr = cmbCurr1.Text
                                dSellAmt = CDbl(CalcAmt1.EditValue)
                                dSellAmt1 = dSellAmt
                                sBuyCurr = cmbCurr2.Text
                                dBuyAmt = CDbl(.Columns("SellAmt").SummaryItem.SummaryValue)
                                dBuyAmt1 = dBuyAmt
                                sTranCode = "XS"
                            Else
                                sBuyCurr = cmbCurr1.Text
                                dBuyAmt = CDbl(CalcAmt1.Text)
                                dBuyAmt1 = dBuyAmt
                                sSellCurr = cmbCurr2.Text
                                dSellAmt = CDbl(.Columns("SellAmt").SummaryItem.SummaryValue)
                                dSellAmt1 = dSellAmt
                                sTranCode = "XP"
                            End If
                        End If
                    End If
                    'the executed row or new inserted row that have no existing record , perform insert
                    If .GetRowCellValue(i, "BuyAmt") > 0 Or .GetRowCellValue(i, "qFundCode") = sGlobalFundCode Or i >= .RowCount Then
                        ' Rows with a buy amount, global-fund rows and extra passes are written.
                        ' Every other row is left unsaved.
                        sHandCodeLookup = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue
                        FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency()

                        ' The security code check runs only for new non-global rows with all three
                        ' currency fields filled. Its second argument is the part of the currency
                        ' pair before "/".
                        If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" And bDataEntry And .GetRowCellValue(i, "qFundCode") <> sGlobalFundCode Then
                            Dim sTmp() As String = cmbCurrPair.Text.Split("/")
                            CheckSecCodeExist(sHandCodeLookup, sTmp(0), False, "", "", "")
                        End If
                        FxRow.qCurTrnCloseID = ""
                        FxRow.qInstructionID = ""
                        FxRow.qProductType = "FRX"
                        ' Trade and settle dates are parsed from the pickers' text, so that text
                        ' must convert with CDate.
                        FxRow.TradeDate = CDate(dtpTradeDate.Text)
                        FxRow.SettleDate = CDate(dtpSpotDate.Text)
                        FxRow.FixingDate = CDate("3000-Jan-01")
                        FxRow.qCPCode = cmbFI.Text
                        FxRow.CurrencyPair = cmbCurrPair.Text
                        FxRow.BuyCur = sBuyCurr
                        FxRow.SellCur = sSellCurr
                        FxRow.SettledCurr = cmbCurr2.Text
                        FxRow.qTrnCode = sTranCode

                        ' Wholesale and retail amounts are the same figures. Only the rates can
                        ' differ, and only on non-global grid rows.
                        FxRow.BuyWSAmt = dBuyAmt
                        FxRow.BuyRetailAmt = dBuyAmt1
                        FxRow.SellWSAmt = dSellAmt
                        FxRow.SellRetailAmt = dSellAmt1
                        FxRow.ExchgRateWS = CDbl(dRateWS)
                        FxRow.ExchgRateRetail = CDbl(dRateRetail)
                        FxRow.RefPriceRetail = 0
                        FxRow.RefPriceWS = 0
                        FxRow.CloseRefPrice = 0
                        FxRow.qStockCode = sHandCodeLookup
                        ' New and updated rows are saved with Uploaded = "F". Rows superseded in
                        ' rebuild mode were marked "C" earlier.
                        FxRow.Uploaded = "F"
                        FxRow.ErrDesc = ""
                        FxRow.qRepresentativeID = ""
                        FxRow.TreasuryDealer = txtTreasuryDealer.Text
                        FxRow.LastDonePrice = 0
                        FxRow.Email_Status = ""
                        FxRow.vaHedgeTagKey = ""
                        FxRow.ValCode = ""
                        FxRow.ReferenceNo = ""
                        FxRow.DeliverFXFlag = 0
                        FxRow.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        FxRow.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        FxRow.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        FxRow.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        ' Only new rows are added to the table. An existing record is already in
                        ' PlacementDT, so the update below saves its changes either way.
                        If bDataEntry Then
                            PlacementDT.AddFoCurOrderTrnRow(FxRow)
                        End If
                        FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                    End If
                Next
            End With
            ' Init runs only after every pass has saved, so the entry form is reset just on full
            ' success.
            MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Init()
        Catch ex As Exception
            ' The exception goes to the "PresentationPolicy" handler and is rethrown only when
            ' that handler asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
