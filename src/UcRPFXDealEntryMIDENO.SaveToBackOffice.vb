' Turns the forex deal grid on this control into a back-office transaction table and submits it,
' and also validates and loads that grid. SaveToBackOffice reads the grid rows and the form's
' rate, amount and currency editors into DTFRX. It appends or rebuilds two sGlobalFundCode rows at
' the end, then passes the table to ProcessingService.FRXEventMIDENO. Validation and CheckTotalAmt
' compare the grid against CalcAmt1 and CalcRate2, and CheckTotalAmt leaves its sum in the shared
' field dTotalAmt. Changing the fund group refills DTFXDeal with one row per fund unless the grid
' already ends in a sGlobalFundCode row.
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenMultilingual

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds one DTFRX row per client fund row plus two sGlobalFundCode rows: the first at
    ''' CalcRate1 in the trade's direction, the second at CalcRate2 with buy and sell reversed. Init
    ''' is called both after a successful submit and on the zero-total exit, so the form is reset
    ''' either way.
    ''' </summary>
    Private Sub SaveToBackOffice()
        Try
            Dim nRow As Integer

            ' DTFRX is recreated on every call with the columns in sCol, so nothing from an
            ' earlier save carries over.
            DTFRX = New DataTable
            Call QuickDTColumn(DTFRX, sCol)
            DTFRX.TableName = "FRXTrn"

            With GridView1
                ' nRow is the last loop index. With 3 fund rows and no global row, nRow = 4, so
                ' indexes 3 and 4 become the two appended global rows. With 5 rows ending in a
                ' global row, nRow = 4 as well, and indexes 3 and 4 are rebuilt in place.
                If .GetRowCellValue(.RowCount - 1, "qFundCode") = sGlobalFundCode Then
                    nRow = .RowCount - 1
                Else
                    nRow = .RowCount + 1
                End If

                If nRow > 0 Then
                    Dim dr As DataRow
                    ' The loop includes nRow itself, so when the global rows are not yet in the
                    ' grid it runs two indexes past the last grid row.
                    For i As Integer = 0 To nRow
                        dr = DTFRX.NewRow
                        dr("qGroupID") = txtGroupID.Text

                        ' Client fund rows keep their grid values. On a sell trade the sides swap:
                        ' the grid's BuyAmt goes to SellAmt, cmbCurr1 becomes the sell currency,
                        ' and the code is XS instead of XP.
                        If .GetRowCellValue(i, "qFundCode") <> sGlobalFundCode Then
                            If i < .RowCount Then
                                If IsDBNull(.GetRowCellValue(i, "Remarks")) Then
                                    ' The blank is written into the grid itself, so the Remarks
                                    ' copied below is never DBNull.
                                    .SetRowCellValue(i, "Remarks", "")
                                End If

                                dr("qFundCode") = .GetRowCellValue(i, "qFundCode")
                                dr("ExchgRateRetail") = .GetRowCellValue(i, "ExchgRateRetail")
                                dr("WSProfit") = .GetRowCellValue(i, "WSProfit")
                                dr("Remarks") = .GetRowCellValue(i, "Remarks")
                                dr("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                dr("dbWSRate") = CalcRate1.Value

                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    dr("BuyAmt") = .GetRowCellValue(i, "BuyAmt")
                                    dr("SellAmt") = .GetRowCellValue(i, "SellAmt")
                                    dr("sBuyCurrency") = cmbCurr1.Text
                                    dr("sSellCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XP"

                                Else
                                    dr("SellAmt") = .GetRowCellValue(i, "BuyAmt")
                                    dr("BuyAmt") = .GetRowCellValue(i, "SellAmt")
                                    dr("sSellCurrency") = cmbCurr1.Text
                                    dr("sBuyCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XS"
                                End If
                            ElseIf i = .RowCount Then
                                dr("qFundCode") = sGlobalFundCode
                                dr("ExchgRateRetail") = CalcRate1.Value
                                dr("WSProfit") = 0
                                dr("Remarks") = ""
                                dr("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                dr("dbWSRate") = CalcRate1.Value

                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    dr("BuyAmt") = CalcAmt1.EditValue
                                    dr("SellAmt") = GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue
                                    dr("sBuyCurrency") = cmbCurr1.Text
                                    dr("sSellCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XP"

                                Else
                                    dr("SellAmt") = CalcAmt1.EditValue
                                    dr("BuyAmt") = GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue
                                    dr("sSellCurrency") = cmbCurr1.Text
                                    dr("sBuyCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XS"
                                End If

                            ElseIf i = .RowCount + 1 Then
                                dr("qFundCode") = sGlobalFundCode
                                dr("ExchgRateRetail") = CalcRate2.Value
                                dr("WSProfit") = 0
                                dr("Remarks") = ""
                                dr("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                dr("dbWSRate") = CalcRate2.Value

                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    dr("SellAmt") = CalcAmt1.EditValue
                                    dr("BuyAmt") = .Columns("SellAmt").SummaryItem.SummaryValue
                                    dr("sSellCurrency") = cmbCurr1.Text
                                    dr("sBuyCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XS"

                                Else
                                    dr("BuyAmt") = CalcAmt1.EditValue
                                    dr("SellAmt") = .Columns("SellAmt").SummaryItem.SummaryValue
                                    dr("sBuyCurrency") = cmbCurr1.Text
                                    dr("sSellCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XP"
                                End If
                            End If
                        End If

                        ' Global rows already in the grid are recomputed from the form rather than
                        ' copied; only Remarks and qEventTrxID come from the grid. Index nRow - 1
                        ' matches the first appended row and index nRow matches the second.
                        If .GetRowCellValue(i, "qFundCode") = sGlobalFundCode Then
                            If i = nRow - 1 Then
                                dr("qFundCode") = sGlobalFundCode
                                dr("ExchgRateRetail") = CalcRate1.Value
                                dr("WSProfit") = 0
                                dr("Remarks") = .GetRowCellValue(i, "Remarks")
                                dr("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                dr("dbWSRate") = CalcRate1.Value

                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    dr("BuyAmt") = CalcAmt1.EditValue
                                    dr("SellAmt") = GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue
                                    dr("sBuyCurrency") = cmbCurr1.Text
                                    dr("sSellCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XP"

                                Else
                                    dr("SellAmt") = CalcAmt1.EditValue
                                    dr("BuyAmt") = GridView1.Columns("AdvisorAmt").SummaryItem.SummaryValue
                                    dr("sSellCurrency") = cmbCurr1.Text
                                    dr("sBuyCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XS"
                                End If

                            ElseIf i = nRow Then
                                dr("qFundCode") = sGlobalFundCode
                                dr("ExchgRateRetail") = CalcRate2.Value
                                dr("WSProfit") = 0
                                dr("Remarks") = .GetRowCellValue(i, "Remarks")
                                dr("qEventTrxID") = .GetRowCellValue(i, "qEventTrxID")
                                dr("dbWSRate") = CalcRate2.Value

                                If cmbTranType1.Text = StrCmdTranTypeBuy Then
                                    dr("SellAmt") = CalcAmt1.EditValue
                                    dr("BuyAmt") = .Columns("SellAmt").SummaryItem.SummaryValue
                                    dr("sSellCurrency") = cmbCurr1.Text
                                    dr("sBuyCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XS"

                                Else
                                    dr("BuyAmt") = CalcAmt1.EditValue
                                    dr("SellAmt") = .Columns("SellAmt").SummaryItem.SummaryValue
                                    dr("sBuyCurrency") = cmbCurr1.Text
                                    dr("sSellCurrency") = cmbCurr2.Text
                                    dr("sTrnCode") = "XP"
                                End If

                            End If
                        End If

                        DTFRX.Rows.Add(dr)
                    Next
                End If

                ' This check runs after DTFRX is built but before any service call. If either the
                ' BuyAmt or the SellAmt column total is zero or negative, nothing is sent and the
                ' form is reset.
                If .Columns("BuyAmt").SummaryItem.SummaryValue <= 0 Or .Columns("SellAmt").SummaryItem.SummaryValue <= 0 Then
                    MsgBox("Total Amount must greater than 0", vbOKOnly, "Warning")
                    Call Init()
                    Exit Sub
                End If

            End With

            Dim stCurrSecCode As String

            ' The four currency fields are joined with "*" in this fixed order, and the same
            ' string is passed to FRXEventMIDENO.
            stCurrSecCode = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

            FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency()

            ' The security-code check runs only for a new deal with all three currency fields
            ' filled. It is given the part of cmbCurrPair before "/", so "USD/JPY" yields "USD".
            If txtCurr1.Text <> "" And txtCurr2.Text <> "" And txtCshCP.Text <> "" And bNew = True Then
                Dim strCurrPair() As String = cmbCurrPair.Text.Split("/")
                CheckSecCodeExist(stCurrSecCode, strCurrPair(0), False, "", "", "")
            End If

            ' The last argument is the inverse of bNew, so it is True when an existing deal is
            ' being saved.
            FendarenServiceRef.FendarenServices.ProcessingService.FRXEventMIDENO(DTFRX, dtpTradeDate.EditValue, dtpSpotDate.EditValue, cmbCurrPair.EditValue, cmbSettCurr.EditValue, cmbFI.EditValue, stCurrSecCode, chkAutoSettle.Checked, IIf(bNew = True, False, True))

            DevExpress.XtraEditors.XtraMessageBox.Show("Create Forex Event Done.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Call Init()
        Catch ex As Exception
            ' Exceptions are passed to the "PresentationPolicy" handler and rethrown only when it
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails sets r_sErrMsg.
    ''' </summary>
    Private Function Validation(ByRef r_sErrMsg As String) As Boolean
        Dim bFlag As Boolean = True
        Dim sTmp As String = ""

        If ValidateEntry(sTmp) = False Then
            r_sErrMsg = MYLanguage.Str_InvalidFndCode
            Return False
        ElseIf CheckTotalAmt() = False Then
            ' The expected total is shown with thousands separators and up to two decimals, for
            ' example 1234.5 shows as 1,234.5.
            r_sErrMsg = "Total of amount in grid should be " & Format(CalcAmt1.Value, "#,##0.##")
            Return False
        ElseIf CalcAmt1.Value <= 0 Then
            r_sErrMsg = MYLanguage.Str_InvalidWSAmt
            CalcAmt1.Focus()
        ElseIf CalcRate2.Value <> GridView1.GetRowCellValue(0, GcRetailExRate) Then
            r_sErrMsg = "Exchange rate error. Please click 'Add' button to update exchange rate in grid"
            Return False
        Else
            ' bFlag is never changed, so this branch returns True.
            Return bFlag
        End If
    End Function

    ''' <summary>
    ''' Sums GcRetailAmt over every grid row into the field dTotalAmt, which is reset first so
    ''' repeated calls don't accumulate. The sum includes any global rows present.
    ''' </summary>
    Private Function CheckTotalAmt() As Boolean
        Dim bTrue As Boolean = False
        dTotalAmt = 0

        For i As Integer = 0 To GridView1.RowCount - 1
            dTotalAmt += GridView1.GetRowCellValue(i, GcRetailAmt)
        Next

        ' The sum is rounded to two decimals away from zero before an exact comparison. For
        ' example, 100.125 + 50 = 150.125 becomes 150.13, so CalcAmt1 must be 150.13.
        If Math.Round(dTotalAmt, 2, MidpointRounding.AwayFromZero) = Convert.ToDouble(CalcAmt1.Value) Then
            bTrue = True
        End If

        Return bTrue

    End Function

    ''' <summary>
    ''' Handles both TextChanged and EditValueChanged, so a single edit can run this twice, and each
    ''' run clears chkAutoDistribute.
    ''' </summary>
    Public Sub cmbFundGrp_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundGrp.TextChanged, cmbFundGrp.EditValueChanged
        Try
            chkAutoDistribute.Checked = False

            If cmbFundGrp.EditValue <> "" Then
                ' Reloads only when row 0 has no fund code or the last row is not the global fund.
                ' Once the global rows exist, the grid contents are kept.
                If GridView1.GetRowCellValue(0, "qFundCode") = "" Or GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") <> sGlobalFundCode Then

                    Dim dt As New RS_SDFTran.dsSDFTran.aaAAAFundGrpAssignSdfDataTable

                    dt = FendarenServices.SDFTranService.GetFundByFundGroup(cmbFundGrp.EditValue.ToString)

                    ' The table is cleared before the count check, so a group with no funds leaves
                    ' DTFXDeal empty and the grid is not rebound.
                    DTFXDeal.Rows.Clear()

                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow

                        For i As Integer = 0 To dt.Rows.Count - 1
                            dr = DTFXDeal.NewRow
                            ' Only qFundCode is filled; the other columns keep their defaults for
                            ' the user to enter.
                            dr("qFundCode") = dt(i).qFundCode
                            DTFXDeal.Rows.Add(dr)
                        Next
                        gcFxTrn.DataSource = DTFXDeal
                        GridView1.BestFitColumns()
                        btnCancel.Enabled = True
                    End If

                Else
                    Dim nCount As Integer
                    If GridView1.GetRowCellValue(GridView1.RowCount - 1, "qFundCode") = sGlobalFundCode Then
                        nCount = GridView1.RowCount - 3
                    Else
                        nCount = GridView1.RowCount - 1
                    End If

                    GridView1.BestFitColumns()
                    btnCancel.Enabled = True

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
