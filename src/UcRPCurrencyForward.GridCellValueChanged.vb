' Reacts to each edited cell in the currency forward grid by filling in the cells of the same row
' that depend on it. In manual entry (bExcel False), a fund code edit loads client region, client
' type and veto results. A face value edit is first given the sign that matches the Buy/Sell
' combo, then priced from the form's rate controls into SettledAmt, and in WS mode also into
' WSProfit and the form-level CalcSettleAmt. When bExcel is True, the row's own currency pair,
' prices and codes drive the hedge/settled currency lists, qStockCode, the SettledAmt of WC rows
' and the veto columns. Many steps write back with SetRowCellValue, which raises this same event
' again, so one edit can set off a chain of passes through this handler.
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenServiceRef.FendarenServices

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim view As GridView = CType(sender, GridView)
            Dim cFundRegion, cClientTypeDesc As String
            cFundRegion = ""
            cClientTypeDesc = ""
            Dim WSProfit, SettledAmt As Double
            WSProfit = 0
            SettledAmt = 0
            Dim SettledBase As Double
            SettledBase = 0
            Dim SettledForwardPrice, forwardprice As Decimal
            SettledForwardPrice = 0
            forwardprice = 0

            ' The row total is refreshed on every edit, before any branch can leave the handler
            ' early.
            txtTotalRow.EditValue = GetTotalRow()
            ' This fund code branch runs only in manual mode; in Excel mode, fund code edits are
            ' handled by the veto block at the end instead.
            If e.Column.FieldName = "qFundCode" And bExcel = False Then
                If e.Value <> "" Then
                    Dim cMessageTag As String
                    Dim cClientCode As String

                    ' The currency fields joined with "*" form the tag that VetoChecking receives
                    ' as its second argument; the Excel path passes the row's qStockCode in that
                    ' position instead.
                    cMessageTag = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

                    cClientCode = view.GetRowCellValue(e.RowHandle, "qFundCode").ToString
                    Dim bVeto As Boolean = True
                    Dim cVetoErr As String = CType(bVeto, String)
                    ' SetClientInfo fills cFundRegion and cClientTypeDesc through its arguments;
                    ' these are written to the row below.
                    SetClientInfo(cClientCode, cFundRegion, cClientTypeDesc)

                    ' cVetoErr starts from the converted Boolean and is passed in before the call;
                    ' the row then gets whatever VetoChecking leaves in it.
                    bVeto = VetoChecking(cClientCode, cMessageTag, cVetoErr, "")
                    view.SetRowCellValue(e.RowHandle, GvVeto, bVeto)
                    view.SetRowCellValue(e.RowHandle, GvVetoErr, cVetoErr)
                    view.SetRowCellValue(e.RowHandle, "ClientRegion", cFundRegion)
                    view.SetRowCellValue(e.RowHandle, "ClientType", cClientTypeDesc)

                End If
            End If

            ' This sign block runs in both modes. A positive face value on a SELL becomes negative
            ' and a negative one on a BUY becomes positive, e.g. 5000 on SELL becomes -5000.
            If e.Column.FieldName = "DEV_FaceValue" Then
                Dim view2 As GridView = CType(sender, GridView)
                Dim DEV_FaceValue As Decimal = 0
                If Decimal.TryParse(view2.GetRowCellValue(e.RowHandle, e.Column).ToString, DEV_FaceValue) Then
                    If cmbBuySell.EditValue IsNot Nothing Then
                        If cmbBuySell.EditValue.ToString.ToUpper = "SELL" Then
                            If DEV_FaceValue > 0 Then
                                ' Writing the corrected value raises this event again for the same
                                ' cell, and the settlement math runs on that second pass. Exit Sub
                                ' stops this pass from pricing the uncorrected sign.
                                view2.SetRowCellValue(e.RowHandle, e.Column, -1 * DEV_FaceValue)
                                Exit Sub
                            End If
                        ElseIf cmbBuySell.EditValue.ToString.ToUpper = "BUY" Then
                            If DEV_FaceValue < 0 Then
                                view2.SetRowCellValue(e.RowHandle, e.Column, Math.Abs(DEV_FaceValue))
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            End If

            ' This pricing block is not gated by bExcel, so it also runs on Excel rows before the
            ' WC block further down.
            If e.Column.FieldName = "DEV_FaceValue" Then
                If cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "" Then
                    ' The currency pair text is passed to GetParam with "/" and position 1. When
                    ' the hedge combo equals that result, prices are used as quoted; otherwise
                    ' they are inverted with 1/x.
                    Dim HedgeCurrency As String = GetParam(cmbCurrPair.Text, "/", 1).ToString
                    If bWSFlag = True Then
                        ' Both the new face value and the bank rate must be nonzero, because the
                        ' inverse branch divides by CalcExRateBnk.
                        If e.Value <> 0 And CalcExRateBnk.Value <> 0 Then

                            If cmbHedgeCurr.Text = HedgeCurrency Then
                                ' Example of the direct case: client forward points 0.0025 plus
                                ' bank rate 1.1000 give 1.1025. With fRefPrice 1.0900 and a face
                                ' value of 100000, SettledAmt is 0.0125 × 100000 = 1250 before
                                ' CurrencyRound.
                                SettledForwardPrice = Math.Round(view.GetRowCellValue(e.RowHandle, "DEV_ForwardPointClient") + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                SettledAmt = UtilityService.CurrencyRound((SettledForwardPrice - view.GetRowCellValue(e.RowHandle, "fRefPrice")) * e.Value, cmbSettledCurr.EditValue)
                                forwardprice = Math.Round(CalcFwdPointBnk.Value + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                ' SettledBase comes only from form controls (bank forward points,
                                ' list WS price and total amount), not from the row. It is what
                                ' ends up in CalcSettleAmt.
                                SettledBase = UtilityService.CurrencyRound(((forwardprice - CalcListWSPrice.Value) * CalcTotalAmt.Value), cmbSettledCurr.EditValue)
                            Else
                                ' Inverse case: with bank rate 1.25 and zero client points, the
                                ' price is 0.8. With fRefPrice 1.25, also inverted to 0.8,
                                ' SettledAmt is 0 for any face value.
                                SettledForwardPrice = view.GetRowCellValue(e.RowHandle, "DEV_ForwardPointClient") + (1 / CalcExRateBnk.Value)
                                SettledAmt = UtilityService.CurrencyRound((SettledForwardPrice - (1 / view.GetRowCellValue(e.RowHandle, "fRefPrice"))) * e.Value, cmbSettledCurr.EditValue)
                                forwardprice = CalcFwdPointBnk.Value + (1 / CalcExRateBnk.Value)
                                SettledBase = UtilityService.CurrencyRound(((forwardprice - (1 / CalcListWSPrice.Value)) * CalcTotalAmt.Value), cmbSettledCurr.EditValue)
                            End If

                            view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                            ' WSProfit reads the face value back from the row instead of using
                            ' e.Value; on this path the two are the same cell.
                            WSProfit = UtilityService.CurrencyRound((CalcListWSPrice.Value - view.GetRowCellValue(e.RowHandle, "fRefPrice")) * view.GetRowCellValue(e.RowHandle, "DEV_FaceValue"), cmbSettledCurr.EditValue)
                            view.SetRowCellValue(e.RowHandle, "WSProfit", WSProfit)
                            CalcSettleAmt.Value = SettledBase
                        End If
                    Else
                        ' The direct case may go ahead with CalcCloseRefPrice at zero, but the
                        ' inverse case divides by it, so it needs a nonzero close price.
                        If e.Value <> 0 And CalcExRateBnk.Value <> 0 And (cmbHedgeCurr.Text = HedgeCurrency Or CalcCloseRefPrice.Value <> 0) Then

                            If cmbHedgeCurr.Text = HedgeCurrency Then
                                SettledForwardPrice = Math.Round(CalcFwdPointBnk.Value + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                ' Outside WS mode, the row's client points and fRefPrice are not
                                ' used. The bank forward price is compared against the form's
                                ' close reference price.
                                SettledAmt = UtilityService.CurrencyRound((SettledForwardPrice - CalcCloseRefPrice.Value) * e.Value, cmbSettledCurr.EditValue)
                            Else
                                SettledForwardPrice = CalcFwdPointBnk.Value + (1 / CalcExRateBnk.Value)
                                SettledAmt = UtilityService.CurrencyRound((SettledForwardPrice - (1 / CalcCloseRefPrice.Value)) * e.Value, cmbSettledCurr.EditValue)
                            End If

                            view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                        End If

                    End If

                Else
                    ' If either the pair or the hedge combo is empty, nothing is priced and focus
                    ' moves to the pair combo so the user can fill it.
                    cmbCurrPair.Focus()
                End If
            End If

            If bExcel = True Then
                If e.Column.FieldName = "CurrencyPair" Then
                    ' The shared dropdown is rebuilt from the new pair, and the same repository
                    ' item is assigned to both the hedge and the settled currency columns.
                    riCurrencyPair.Items.Clear()
                    If bExcelCurrPair = False Then
                        ' Unless bExcelCurrPair is set, changing the pair clears both currencies.
                        ' Each clearing write raises the event again with an empty value, and the
                        ' HedgeCurrency branch ignores that value.
                        view.SetRowCellValue(e.RowHandle, "HedgeCurrency", "")
                        view.SetRowCellValue(e.RowHandle, "SettledCurrency", "")
                    End If
                    If e.Value <> "" Then
                        ' The pair code is looked up through GetDesc. The first and second "/"
                        ' parts of the result become the only two choices in the dropdown.
                        Dim cCurrencyPair As String = UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", e.Value, "")
                        Dim cHedge As String = GetParam(cCurrencyPair, "/", 1).ToString
                        Dim cSettle As String = GetParam(cCurrencyPair, "/", 2).ToString
                        Dim cPairCurrencies() As String = {cHedge, cSettle}
                        riCurrencyPair.Items.AddRange(cPairCurrencies)
                        GridControl1.RepositoryItems.Add(riCurrencyPair)
                        GvHedgeCurr.ColumnEdit = riCurrencyPair
                        GvSettledCurr.ColumnEdit = riCurrencyPair
                    End If
                End If

                If e.Column.FieldName = "HedgeCurrency" Then
                    If view.GetRowCellValue(e.RowHandle, "CurrencyPair") <> "" Then
                        Dim cCurrencyPairDesc As String = UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", view.GetRowCellValue(e.RowHandle, "CurrencyPair"), "")
                        Dim cCurrPairDescCurr1 As String = GetParam(cCurrencyPairDesc, "/", 1).ToString
                        Dim cCurrPairDescCurr2 As String = GetParam(cCurrencyPairDesc, "/", 2).ToString
                        If e.Value <> "" Then
                            ' Choosing either side of the pair as the hedge makes the other side
                            ' the settled currency. A value that matches neither side leaves
                            ' SettledCurrency as it was.
                            If e.Value = cCurrPairDescCurr1 Then
                                view.SetRowCellValue(e.RowHandle, "SettledCurrency", cCurrPairDescCurr2)
                            ElseIf e.Value = cCurrPairDescCurr2 Then
                                view.SetRowCellValue(e.RowHandle, "SettledCurrency", cCurrPairDescCurr1)
                            End If
                            If view.GetRowCellValue(e.RowHandle, "SettledCurrency") <> "" And view.GetRowCellValue(e.RowHandle, "qCPCode") <> "" Then
                                ' Example: hedge AAA, settled BBB and qCPCode X1 give
                                ' "DCF*AAA*BBB*X1". Writing qStockCode raises the event again, and
                                ' the veto block at the end then rechecks the row.
                                Dim cStockCode As String = "DCF*" & e.Value & "*" & view.GetRowCellValue(e.RowHandle, "SettledCurrency") & "*" & view.GetRowCellValue(e.RowHandle, "qCPCode")
                                view.SetRowCellValue(e.RowHandle, "qStockCode", cStockCode)
                            End If
                        End If

                    End If

                End If

                ' Editing qCPCode builds the same code only once both currencies are present, so
                ' the fields may be filled in any order.
                If e.Column.FieldName = "qCPCode" Then
                    If e.Value <> "" Then
                        If view.GetRowCellValue(e.RowHandle, "HedgeCurrency") <> "" And view.GetRowCellValue(e.RowHandle, "SettledCurrency") <> "" Then
                            Dim cStockCode As String = "DCF*" & view.GetRowCellValue(e.RowHandle, "HedgeCurrency") & "*" & view.GetRowCellValue(e.RowHandle, "SettledCurrency") & "*" & e.Value
                            view.SetRowCellValue(e.RowHandle, "qStockCode", cStockCode)
                        End If
                    End If
                End If

                If e.Column.FieldName = "ForwardPrice" Or e.Column.FieldName = "CloseRefPrice" Then
                    ' Only rows whose qTrnCode is WC are priced from their own ForwardPrice and
                    ' CloseRefPrice.
                    If view.GetRowCellValue(e.RowHandle, "qTrnCode") = "WC" Then
                        If view.GetRowCellValue(e.RowHandle, "CurrencyPair") <> "" And view.GetRowCellValue(e.RowHandle, "HedgeCurrency") <> "" Then
                            Dim HedgeCurrency As String = GetParam(view.GetRowCellValue(e.RowHandle, "CurrencyPair"), "/", 1).ToString
                            ' With bCalculate set, SettledAmt is always recomputed. Without it, a
                            ' nonzero SettledAmt already in the row is kept and only a zero one is
                            ' filled.
                            If bCalculate = True Then
                                If view.GetRowCellValue(e.RowHandle, "ForwardPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "CloseRefPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "DEV_FaceValue") <> 0 Then
                                    If view.GetRowCellValue(e.RowHandle, "HedgeCurrency") = HedgeCurrency Then
                                        SettledForwardPrice = Math.Round(view.GetRowCellValue(e.RowHandle, "CloseRefPrice"), 8, MidpointRounding.AwayFromZero)
                                        ' Direct case: ForwardPrice 1.2, CloseRefPrice 1.25 and
                                        ' face value 1000 give (1.2 − 1.25) × 1000 = -50, rounded
                                        ' for the row's settled currency.
                                        SettledAmt = UtilityService.CurrencyRound((view.GetRowCellValue(e.RowHandle, "ForwardPrice") - SettledForwardPrice) * view.GetRowCellValue(e.RowHandle, "DEV_FaceValue"), view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                    Else
                                        SettledForwardPrice = 1 / view.GetRowCellValue(e.RowHandle, "CloseRefPrice")
                                        ' Inverse case with the same numbers: (1/1.2 − 1/1.25) ×
                                        ' 1000 ≈ 33.33. All three prices are checked as nonzero
                                        ' first, so neither division can be by zero.
                                        SettledAmt = UtilityService.CurrencyRound(((1 / view.GetRowCellValue(e.RowHandle, "ForwardPrice")) - SettledForwardPrice) * view.GetRowCellValue(e.RowHandle, "DEV_FaceValue"), view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                    End If
                                    view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                                End If
                            Else
                                If view.GetRowCellValue(e.RowHandle, "SettledAmt") = 0 Then
                                    If view.GetRowCellValue(e.RowHandle, "ForwardPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "CloseRefPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "DEV_FaceValue") <> 0 Then
                                        If view.GetRowCellValue(e.RowHandle, "HedgeCurrency") = HedgeCurrency Then
                                            SettledForwardPrice = Math.Round(view.GetRowCellValue(e.RowHandle, "CloseRefPrice"), 8, MidpointRounding.AwayFromZero)
                                            SettledAmt = UtilityService.CurrencyRound((view.GetRowCellValue(e.RowHandle, "ForwardPrice") - SettledForwardPrice) * view.GetRowCellValue(e.RowHandle, "DEV_FaceValue"), view.GetRowCellValue(e.RowHandle, "SettledCurrency"))

                                        Else
                                            SettledForwardPrice = 1 / view.GetRowCellValue(e.RowHandle, "CloseRefPrice")

                                            SettledAmt = UtilityService.CurrencyRound(((1 / view.GetRowCellValue(e.RowHandle, "ForwardPrice")) - SettledForwardPrice) * view.GetRowCellValue(e.RowHandle, "DEV_FaceValue"), view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                        End If
                                        view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' This mirrors the price block above but takes the face value from e.Value. A face
                ' value written by the sign correction earlier comes back through this branch on
                ' the re-raised event.
                If e.Column.FieldName = "DEV_FaceValue" Then
                    If view.GetRowCellValue(e.RowHandle, "qTrnCode") = "WC" Then
                        If view.GetRowCellValue(e.RowHandle, "CurrencyPair") <> "" And view.GetRowCellValue(e.RowHandle, "HedgeCurrency") <> "" Then
                            Dim HedgeCurrency As String = GetParam(view.GetRowCellValue(e.RowHandle, "CurrencyPair"), "/", 1).ToString
                            If bCalculate = True Then
                                If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "CloseRefPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "ForwardPrice") <> 0 Then
                                    If view.GetRowCellValue(e.RowHandle, "HedgeCurrency") = HedgeCurrency Then
                                        SettledForwardPrice = Math.Round(view.GetRowCellValue(e.RowHandle, "CloseRefPrice"), 8, MidpointRounding.AwayFromZero)
                                        SettledAmt = UtilityService.CurrencyRound((view.GetRowCellValue(e.RowHandle, "ForwardPrice") - SettledForwardPrice) * e.Value, view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                    Else
                                        SettledForwardPrice = 1 / view.GetRowCellValue(e.RowHandle, "CloseRefPrice")
                                        SettledAmt = UtilityService.CurrencyRound(((1 / view.GetRowCellValue(e.RowHandle, "ForwardPrice")) - SettledForwardPrice) * e.Value, view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                    End If
                                    view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                                End If
                            Else
                                ' A zero SettledAmt is the only signal for "not yet calculated",
                                ' so a genuinely zero settlement is recomputed on every later
                                ' edit.
                                If view.GetRowCellValue(e.RowHandle, "SettledAmt") = 0 Then
                                    If e.Value <> 0 And view.GetRowCellValue(e.RowHandle, "CloseRefPrice") <> 0 And view.GetRowCellValue(e.RowHandle, "ForwardPrice") <> 0 Then
                                        If view.GetRowCellValue(e.RowHandle, "HedgeCurrency") = HedgeCurrency Then
                                            SettledForwardPrice = Math.Round(view.GetRowCellValue(e.RowHandle, "CloseRefPrice"), 8, MidpointRounding.AwayFromZero)
                                            SettledAmt = UtilityService.CurrencyRound((view.GetRowCellValue(e.RowHandle, "ForwardPrice") - SettledForwardPrice) * e.Value, view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                        Else
                                            SettledForwardPrice = 1 / view.GetRowCellValue(e.RowHandle, "CloseRefPrice")
                                            SettledAmt = UtilityService.CurrencyRound(((1 / view.GetRowCellValue(e.RowHandle, "ForwardPrice")) - SettledForwardPrice) * e.Value, view.GetRowCellValue(e.RowHandle, "SettledCurrency"))
                                        End If
                                        view.SetRowCellValue(e.RowHandle, "SettledAmt", SettledAmt)
                                    End If

                                End If
                            End If

                        End If
                    End If
                End If

                ' In Excel mode the veto columns are recomputed whenever the fund or stock code
                ' changes, including when qStockCode was just built by the branches above. The
                ' row's qTrnCode is passed as the last argument.
                If e.Column.FieldName = "qStockCode" Or e.Column.FieldName = "qFundCode" Then
                    Dim cVetoErr As String
                    Dim bVeto As Boolean = VetoChecking(view.GetRowCellValue(e.RowHandle, "qFundCode"),
                                                        view.GetRowCellValue(e.RowHandle, "qStockCode"), cVetoErr, view.GetRowCellValue(e.RowHandle, "qTrnCode"))
                    view.SetRowCellValue(e.RowHandle, "Veto", bVeto)
                    view.SetRowCellValue(e.RowHandle, "VetoErr", cVetoErr)
                End If
            End If
        Catch ex As Exception
            ' Every exception is handed to the "PresentationPolicy" exception handling policy and
            ' is rethrown only when that policy asks for it; otherwise the edit ends quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
