' Assigns per-column grid editors and runs the Save and Delete buttons of the cash placement
' editing control. Saving walks the checked grid rows and validates each one. For every valid row
' it adds one placement transaction row to PlacementDT and one matching breach row to BreachDT.
' CashLimit then decides whether EditPlacement or ManageBreach runs. Deleting cancels each checked
' transaction through the cash service and rebinds the grid. Both handlers pass exceptions to
' HandleException, which decides whether they are rethrown.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib.MultiLingualResource
Imports ObreRo.ExceptionPolicy
Imports FendarenServiceRef

Partial Public Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' A field name can match at most one of these strings, so each listed column gets exactly one
    ''' repository item; unlisted columns keep the editor the view already assigned.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        If (e.Column.FieldName = "qCshType") Then
            e.RepositoryItem = cmbCashType
        End If
        If (e.Column.FieldName = "qCPCode") Then
            e.RepositoryItem = cmbCPCode
        End If
        If (e.Column.FieldName = "SourceBankAccNo") Then
            e.RepositoryItem = cmbBankAcc
        End If
        If (e.Column.FieldName = "FoCshAccruedValuationDesc") Then
            e.RepositoryItem = cmbCshAccVal
        End If
        If (e.Column.FieldName = "RolloverFlag") Then
            e.RepositoryItem = riRoll
        End If
        If (e.Column.FieldName = "TradeDate") Then
            e.RepositoryItem = deDatePlace
        End If


    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            'ReAssess Cash Breach
            If breachMode Then
                ' ManageApproved runs before the working tables are cleared, so it still sees
                ' their contents from the previous attempt.
                ManageApproved()
            End If

            ' Clearing the tables makes each save start only from the currently checked rows, so
            ' rows from an earlier aborted or breached attempt are not sent again. DTTran is
            ' cleared here but is not filled in this method.
            PlacementDT.Rows.Clear()
            BreachDT.Rows.Clear()
            DTTran.Rows.Clear()
            ' This first row is never added; a fresh row is created for each valid grid row inside
            ' the loop.
            Dim row As RS_CashService.DsProCshFo.FoCshPositionTrnRow = PlacementDT.NewFoCshPositionTrnRow

            For row1 As Integer = 0 To GridView1.RowCount - 1
                ' The Breach flag is reset on every grid row, checked or not, before limits are
                ' reassessed.
                GridView1.SetRowCellValue(row1, "Breach", False)
                If GridView1.GetRowCellValue(row1, "Selection") = True Then
                    ' The first failing row aborts the whole save. Rows already added to
                    ' PlacementDT and BreachDT stay there but are not submitted. A negative
                    ' CashLeft fails; zero passes.
                    If (GridView1.GetRowCellValue(row1, "CashLeft")) < 0 Then
                        MsgBox(strMsgBankBalanceGreaterZero, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                        Exit Sub
                    ElseIf GridView1.GetRowCellValue(row1, "SourceBankAccNo") = "" Then
                        MsgBox(strMsgKeyInBankAccDealer, MsgBoxStyle.OkOnly, strMsgPlacementAborted)
                        Exit Sub
                    Else
                        With GridView1
                            Dim Rate As String = .GetRowCellValue(row1, "RateStr")
                            Dim trnId As String = .GetRowCellValue(row1, "qCshTrnID")
                            Dim ActTrnCode As String = ""
                            Dim exchRate As Double = 0.0
                            ' A cash type starting with F gives transaction code FP; any other
                            ' value gives RP.
                            If Strings.Left(.GetRowCellValue(row1, "qCshType"), 1) = "F" Then 'due to datatype is string 
                                ActTrnCode = "FP"
                            Else
                                ActTrnCode = "RP"
                            End If
                            ' CshCP comes from the first counterparty record returned for the
                            ' row's code. An empty result raises an exception, which the Catch
                            ' below handles.
                            Dim cpValue As String = FendarenServices.SDFCashService.GetCshCounterParty(.GetRowCellValue(row1, "qCPCode"))(0).CshCP
                            ' The cash account key joins type, settlement currency and
                            ' counterparty with asterisks, for example FD, USD and ABC give
                            ' FD*USD*ABC. It must already exist as a qStockCode, or the save
                            ' stops.
                            Dim sCashAcc As String = .GetRowCellValue(row1, "qCshType") + "*" + .GetRowCellValue(row1, "SettCurrency") + "*" + cpValue
                            If FendarenServices.UtilityService.CheckRecExist("qStockCode", sCashAcc, "aaAAASecuritySdf", "") Then
                                Dim sDstFundExchID As Integer = 0
                                ' The fund's FX source is read by fund code and passed, as an
                                ' integer, as the last argument of the exchange rate lookup.
                                sDstFundExchID = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", .GetRowCellValue(row1, "qFundCode").ToString, "")
                                ' The rate is taken on the trade date from the fund's currency to
                                ' the cash account's currency. The other arguments are fixed
                                ' values.
                                exchRate = FendarenServices.UtilityService.GetExchangeRate(.GetRowCellValue(row1, "TradeDate"), FendarenServices.UtilityService.GetFundCurrency(.GetRowCellValue(row1, "qFundCode")), FendarenServices.UtilityService.GetStockCurrency(sCashAcc), 1, "F", 3, "", "", CInt(sDstFundExchID))
                                row = Me.PlacementDT.NewFoCshPositionTrnRow
                                row.qCshTrnID = trnId
                                row.qFundCode = .GetRowCellValue(row1, "qFundCode")
                                row.qStockCode = sCashAcc
                                row.qCPCode = .GetRowCellValue(row1, "qCPCode")
                                row.qCshType = .GetRowCellValue(row1, "qCshType")
                                row.qOrderBreachID = "N/A"
                                row.qTranMethod = RS_TransactionMethod.Keyin
                                row.qTrnCode = ActTrnCode
                                ' The grid holds the rate as a percentage string, so "3.5" is
                                ' stored as 0.035.
                                row.Rate = CDec(Rate / 100)
                                row.MaturityPrinciple = .GetRowCellValue(row1, "MaturityPrinciple")
                                row.FaceValue = .GetRowCellValue(row1, "Total")
                                row.Cost = .GetRowCellValue(row1, "Total")
                                ' Proceed and LiquidityProceed carry the negated Total, so a Total
                                ' of 1000000 gives -1000000. FaceValue and Cost keep the positive
                                ' Total.
                                row.Proceed = (.GetRowCellValue(row1, "Total")) * -1
                                row.LiquidityProceed = (.GetRowCellValue(row1, "Total")) * (-1)
                                row.MaturityDate = CDate(.GetRowCellValue(row1, "MaturityDate"))
                                ' Pay, value and trade dates all take the grid's trade date.
                                row.PayDate = .GetRowCellValue(row1, "TradeDate")
                                row.InterestRM = .GetRowCellValue(row1, "InterestRM")
                                row.ValueDate = .GetRowCellValue(row1, "TradeDate")
                                row.TradeDate = .GetRowCellValue(row1, "TradeDate")
                                row.Uploaded = "F"
                                row.SourceBankAccNo = .GetRowCellValue(row1, "SourceBankAccNo")
                                row.SettleGroup = ""
                                row.SettCurrency = .GetRowCellValue(row1, "SettCurrency")
                                row.RolloverFlag = .GetRowCellValue(row1, "RolloverFlag")
                                row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                row.KeyInBy = SecurityManager.CurrentUser.U_ID
                                row.FIDealer = .GetRowCellValue(row1, "FIDealer")
                                row.Tenor = .GetRowCellValue(row1, "Tenor")
                                row.ExchgRateSF = exchRate
                                row.CustodianCode = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", row.qFundCode, "")
                                row.CustodianFee = 0.0
                                ' Only a description equal to the language string for valuation 0
                                ' yields Y; any other text yields N.
                                row.FoCshAccruedValuation = IIf(.GetRowCellValue(row1, "FoCshAccruedValuationDesc") = MainMdl.MYLanguage.Str_StrCmdCshValuation0, RS_AccruedValuationCshFo.Y, RS_AccruedValuationCshFo.N)
                                row.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                                row.DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                row.ErrDesc = ""
                                row.Remarks = .GetRowCellValue(row1, "Remarks")
                                row.OmgeoFlag = "MF"
                                PlacementDT.AddFoCshPositionTrnRow(row)

                                ' Each placement row gets one breach row linked by the same
                                ' transaction id through qEventTrxID. It starts with Breach false,
                                ' Updated false and AvailableLimit 0.
                                Dim RowOfBreach As RS_RadarCash.DsProCshFo.BreachDTRow
                                RowOfBreach = CType(BreachDT.NewRow, RS_RadarCash.DsProCshFo.BreachDTRow)
                                RowOfBreach.qFundCode = row.qFundCode
                                RowOfBreach.qStockCode = row.qStockCode
                                RowOfBreach.Total = row.FaceValue
                                RowOfBreach.AvailableLimit = 0
                                RowOfBreach.qEventTrxID = trnId

                                RowOfBreach.Approved = .GetRowCellValue(row1, "Approved")
                                RowOfBreach.Notes = .GetRowCellValue(row1, "Notes")
                                RowOfBreach.LimitType = ""
                                RowOfBreach.Updated = False
                                RowOfBreach.Breach = False
                                BreachDT.Rows.Add(RowOfBreach)
                            Else
                                MsgBox(strInvalidStockCode + sCashAcc)
                                Exit Sub
                            End If
                        End With
                    End If
                End If

            Next

            ' This check runs even when no row was checked, in which case both tables are empty.
            If CashLimit() Then
                EditPlacement()
            Else
                MsgBox(strMsgCashBreach, MsgBoxStyle.Information, strMsgHdrCashBreach)
                ManageBreach()
            End If

        Catch ex As Exception
            ' HandleException applies the presentation policy; the exception is rethrown only when
            ' it returns True.
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        Try
            'Delete placement 
            If MsgBox(strMsgConfirmDeleteSelectedPlacement, MsgBoxStyle.YesNo, strConfirmDelete) = MsgBoxResult.Yes Then
                With GridView1
                    Dim bDeleteSuccessful As Boolean = False
                    Dim totalItemDeleted As Integer = 0
                    ' Cancellations are sent one at a time. If one throws, the earlier ones are
                    ' already done, and GridBinding is skipped.
                    For i = 0 To GridView1.RowCount - 1
                        If GridView1.GetRowCellValue(i, "Selection") = True Then
                            FendarenServices.CashService.CancelTradeFoCshPositionTrnByID(.GetRowCellValue(i, "qCshTrnID"), SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.g_dtSysNow)
                            bDeleteSuccessful = True
                            totalItemDeleted += 1
                        End If
                    Next

                    ' The count message appears only when at least one row was checked.
                    If bDeleteSuccessful Then
                        MsgBox(strMsgTotal & totalItemDeleted & strMsgDeleteSuccessful)
                    End If
                End With
                ' The grid is rebound after any Yes answer, even one that deleted nothing, so
                ' cancelled placements drop out of the view.
                GridBinding()
            End If


        Catch ex As Exception
            If HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
