' Keeps each row of the proposed cash deal grid consistent by recalculating dependent cells
' whenever GridView1 reports an edited cell, branching on the edited column's field name. A
' security code is built as CashType*CurrencyCode*counterparty and checked against the security
' table. The day-count divisor is that security's Basis, or 365 when the row has no stock code.
' Maturity date is derived from value date, tenure and security code, and interest due from total,
' rate, day span and divisor. SetRowCellValue raises CellValueChanged again, so writes to Total,
' Rate, Injection, TranIncomeAdj and qStockCode re-enter this handler and cascade into the
' matching branch.
Imports FendarenServiceRef
Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The If blocks test distinct field names, so one branch runs per event, and every read and
    ''' write targets the edited row, e.RowHandle.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.Column.FieldName = "Tenure" Then
            Dim strCP As String = ""

            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" Then

                ' The counterparty code is the CshCP of the first record returned for the
                ' institution; it stays empty when no institution is set.
                strCP = FendarenServices.SDFCashService.GetCshCounterParty(CStr(gv.GetRowCellValue(e.RowHandle, "FinancialInstitution")))(0).CshCP

            End If

            Dim strSecurityCode As String = "N/A"
            ' Example: CashType FD, CurrencyCode USD and counterparty C1 give FD*USD*C1; if any of
            ' the three row values is empty the code stays N/A.
            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" And gv.GetRowCellValue(e.RowHandle, "CurrencyCode") <> "" Then
                strSecurityCode = gv.GetRowCellValue(e.RowHandle, "CashType") + "*" + gv.GetRowCellValue(e.RowHandle, "CurrencyCode") + "*" + strCP
            End If
            ' An N/A counterparty forces the security code back to N/A even when all three fields
            ' are filled.
            If strCP = "N/A" Then
                strSecurityCode = "N/A"
            End If

            Dim ValRate As Object = gv.GetRowCellValue(e.RowHandle, "Rate")

            Dim dblDivisor As Integer = 0
            ' The day-count divisor is 365 when the row has no stock code, otherwise the Basis
            ' looked up for that stock code, held as an Integer.
            If gv.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
                dblDivisor = 365
            Else
                dblDivisor = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
            End If

            ' MaturityDate is written first, from the new tenure in e.Value, so the DateDiff on
            ' the next line counts days up to the new maturity.
            gv.SetRowCellValue(e.RowHandle, "MaturityDate", FendarenServices.UtilityService.GetWorkDayCash(gv.GetRowCellValue(e.RowHandle, "ValueDate"), e.Value, strSecurityCode))
            ' Interest is |Total × Rate/100 × days/divisor| rounded to 2 places away from zero;
            ' Total 1,000,000 at 3.65 over 30 days with divisor 365 gives 3000.00.
            gv.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec((gv.GetRowCellValue(e.RowHandle, "Total") * (ValRate / 100)) * DateDiff("d", gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "MaturityDate")) / dblDivisor)), 2, MidpointRounding.AwayFromZero))
        End If

        If e.Column.FieldName = "Rate" Then
            If IsNumeric(gv.GetRowCellValue(e.RowHandle, "Rate")) Then
                Dim dblDivi As Integer = 0
                If gv.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
                    dblDivi = 365
                Else
                    dblDivi = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                End If
                ' Same interest formula as the tenure branch, but measured to the maturity date
                ' already in the row.
                gv.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec((gv.GetRowCellValue(e.RowHandle, "Total") * (gv.GetRowCellValue(e.RowHandle, "Rate") / 100)) * DateDiff("d", gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "MaturityDate")) / dblDivi)), 2, MidpointRounding.AwayFromZero))
            Else
                ' A non-numeric rate is reset to 0; that write re-enters this branch, where 0 is
                ' numeric and interest due recalculates to 0.00.
                gv.SetRowCellValue(e.RowHandle, "Rate", 0)
            End If
        End If

        If e.Column.FieldName = "Injection" Then
            If IsNumeric(gv.GetRowCellValue(e.RowHandle, "Injection")) Then
                ' Total is Injection + UnitFaceValue + TranIncomeAdj when the adjustment is
                ' nonzero, otherwise + LastProfit; 500 + 10,000 with a zero adjustment and
                ' LastProfit 120 gives GetRoundNum(10,620). Writing Total re-enters the handler
                ' and refreshes InterestDue.
                If CDec(gv.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) <> 0 Then
                    gv.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(e.Value + gv.GetRowCellValue(e.RowHandle, "UnitFaceValue") + gv.GetRowCellValue(e.RowHandle, "TranIncomeAdj")))
                ElseIf CDec(gv.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) = 0 Then
                    gv.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(e.Value + gv.GetRowCellValue(e.RowHandle, "UnitFaceValue") + gv.GetRowCellValue(e.RowHandle, "LastProfit")))
                End If
            Else
                ' A non-numeric injection is reset to 0, which re-enters this branch and rebuilds
                ' Total with a zero injection.
                gv.SetRowCellValue(e.RowHandle, "Injection", 0)
            End If
        End If

        If e.Column.FieldName = "TranIncomeAdj" Then
            If IsNumeric(gv.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) Then
                ' Mirror of the injection rule: a nonzero adjustment takes the place of LastProfit
                ' in the total, and a zero one falls back to LastProfit.
                If CDec(e.Value) <> 0 Then
                    gv.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(e.Value + gv.GetRowCellValue(e.RowHandle, "UnitFaceValue") + gv.GetRowCellValue(e.RowHandle, "Injection")))
                ElseIf CDec(e.Value) = 0 Then
                    gv.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(gv.GetRowCellValue(e.RowHandle, "UnitFaceValue") + gv.GetRowCellValue(e.RowHandle, "Injection") + gv.GetRowCellValue(e.RowHandle, "LastProfit")))
                End If
            Else
                gv.SetRowCellValue(e.RowHandle, "TranIncomeAdj", 0)
            End If
        End If

        If e.Column.FieldName = "Total" Then
            Dim strFund As String = gv.GetRowCellValue(e.RowHandle, "qFundCode")
            Dim dblTotal As Double = gv.GetRowCellValue(e.RowHandle, "Total")

            Dim ValRate As Object = gv.GetRowCellValue(e.RowHandle, "Rate")

            Dim dblDivisor As Integer = 0
            If gv.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
                dblDivisor = 365
            Else
                dblDivisor = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
            End If
            ' Uses the new total from e.Value instead of reading the cell; this branch also runs
            ' after the Injection and TranIncomeAdj branches write Total.
            gv.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec((e.Value * (ValRate / 100)) * DateDiff("d", gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "MaturityDate")) / dblDivisor)), 2, MidpointRounding.AwayFromZero))
        End If

        If e.Column.FieldName = "qFundCode" Then
            gv.FocusedRowHandle = e.RowHandle
            Dim i As Integer
            Dim dbTotalAmount As Double
            ' Adds up Total over row handles 0 to RowCount-1 whose fund code matches the edited
            ' row's.
            For i = 0 To gv.RowCount - 1
                If gv.GetRowCellValue(i, "qFundCode") = gv.GetRowCellValue(e.RowHandle, "qFundCode") Then
                    dbTotalAmount = dbTotalAmount + gv.GetRowCellValue(i, "Total")
                End If
            Next

            ' Payment entity location is filled from the fund lookup only for rows flagged New,
            ' while the accrued valuation below is refreshed on every fund change.
            If gv.GetRowCellValue(e.RowHandle, "New") = True Then
                gv.SetRowCellValue(e.RowHandle, "PaymentEntityLoc", FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", CStr(e.Value), ""))
            End If

            gv.SetRowCellValue(e.RowHandle, "FoCshProposeAccruedValuation", FendarenServices.UtilityService.GetFundCshAccruedValuation(CStr(e.Value)))

        End If

        If e.Column.FieldName = "FinancialInstitution" Then
            ' Needs institution and cash type; while the currency code is still empty, the
            ' security code stays N/A and is checked as N/A.
            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" Then
                Dim CP As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(gv.GetRowCellValue(e.RowHandle, "FinancialInstitution")))(0).CshCP

                Dim strSecurityCode As String = "N/A"
                If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" And gv.GetRowCellValue(e.RowHandle, "CurrencyCode") <> "" Then
                    strSecurityCode = gv.GetRowCellValue(e.RowHandle, "CashType") + "*" + gv.GetRowCellValue(e.RowHandle, "CurrencyCode") + "*" + CP
                End If

                Dim dblInterestRate As Double = gv.GetRowCellValue(e.RowHandle, "Rate")

                ' The divisor is read from the stock code held before it is replaced below, and
                ' is read again from the new security code once that code is written.
                Dim dblDivisor As Integer = 0
                If gv.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
                    dblDivisor = 365
                Else
                    dblDivisor = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                End If
                Dim bExist As Boolean = FendarenServices.UtilityService.CheckRecExist("qStockCode", strSecurityCode, "aaAAASecuritySdf", "")
                If bExist = True Then
                    ' Writing qStockCode re-enters the handler under the qStockCode branch, which
                    ' recalculates maturity and interest; the lines below then calculate them
                    ' again with the new code's Basis.
                    gv.SetRowCellValue(e.RowHandle, "qStockCode", strSecurityCode)
                    dblDivisor = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", strSecurityCode, "")
                    gv.SetRowCellValue(e.RowHandle, "MaturityDate", FendarenServices.UtilityService.GetWorkDayCash(gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "Tenure"), strSecurityCode))
                    gv.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec((gv.GetRowCellValue(e.RowHandle, "Total") * (dblInterestRate / 100)) * DateDiff("d", gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "MaturityDate")) / dblDivisor)), 2, MidpointRounding.AwayFromZero))
                Else
                    ' When the security code is not found, the row keeps its previous stock code,
                    ' maturity date and interest due.
                    MsgBox(strMsgSecurityCodeNotFound)
                End If
            End If
        End If

        If e.Column.FieldName = "CashType" Then
            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" And gv.GetRowCellValue(e.RowHandle, "CurrencyCode") <> "" Then
                ' Cash type changes only replace qStockCode; maturity date and interest due follow
                ' from the qStockCode branch that this write triggers.
                Dim CP As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(gv.GetRowCellValue(e.RowHandle, "FinancialInstitution")))(0).CshCP
                Dim strSecurityCode As String = gv.GetRowCellValue(e.RowHandle, "CashType") + "*" + gv.GetRowCellValue(e.RowHandle, "CurrencyCode") + "*" + CP
                Dim bExist As Boolean = FendarenServices.UtilityService.CheckRecExist("qStockCode", strSecurityCode, "aaAAASecuritySdf", "")
                If bExist = True Then
                    gv.SetRowCellValue(e.RowHandle, "qStockCode", strSecurityCode)

                Else
                    MsgBox(strMsgSecurityCodeNotFound)
                End If
            End If
        End If
        If e.Column.FieldName = "CurrencyCode" Then
            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" And gv.GetRowCellValue(e.RowHandle, "CurrencyCode") <> "" Then
                ' As for cash type, only qStockCode is written here, and the recalculation comes
                ' through the qStockCode branch.
                Dim CP As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(gv.GetRowCellValue(e.RowHandle, "FinancialInstitution")))(0).CshCP
                Dim strSecurityCode As String = gv.GetRowCellValue(e.RowHandle, "CashType") + "*" + gv.GetRowCellValue(e.RowHandle, "CurrencyCode") + "*" + CP
                Dim bExist As Boolean = FendarenServices.UtilityService.CheckRecExist("qStockCode", strSecurityCode, "aaAAASecuritySdf", "")
                If bExist = True Then
                    gv.SetRowCellValue(e.RowHandle, "qStockCode", strSecurityCode)

                Else
                    MsgBox(strMsgSecurityCodeNotFound)
                End If
            End If
        End If
        If e.Column.FieldName = "qStockCode" Then
            Dim CP As String = FendarenServices.SDFCashService.GetCshCounterParty(CStr(gv.GetRowCellValue(e.RowHandle, "FinancialInstitution")))(0).CshCP

            ' Rebuilds the security code as in the tenure branch, so GetWorkDayCash receives
            ' CashType*CurrencyCode*counterparty or N/A.
            Dim strSecurityCode As String = "N/A"
            If gv.GetRowCellValue(e.RowHandle, "FinancialInstitution") <> "" And gv.GetRowCellValue(e.RowHandle, "CashType") <> "" And gv.GetRowCellValue(e.RowHandle, "CurrencyCode") <> "" Then
                strSecurityCode = gv.GetRowCellValue(e.RowHandle, "CashType") + "*" + gv.GetRowCellValue(e.RowHandle, "CurrencyCode") + "*" + CP
            End If
            If CP = "N/A" Then
                strSecurityCode = "N/A"
            End If

            Dim ValRate As Object = gv.GetRowCellValue(e.RowHandle, "Rate")

            Dim dblDivisor As Integer = 0
            ' The divisor comes from the stock code just written, so interest uses the new
            ' security's Basis.
            If gv.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
                dblDivisor = 365
            Else
                dblDivisor = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
            End If

            ' Maturity uses the row's stored Tenure rather than e.Value, because the edited value
            ' here is the stock code.
            gv.SetRowCellValue(e.RowHandle, "MaturityDate", FendarenServices.UtilityService.GetWorkDayCash(gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "Tenure"), strSecurityCode))
            gv.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(Math.Abs(CDec((gv.GetRowCellValue(e.RowHandle, "Total") * (ValRate / 100)) * DateDiff("d", gv.GetRowCellValue(e.RowHandle, "ValueDate"), gv.GetRowCellValue(e.RowHandle, "MaturityDate")) / dblDivisor)), 2, MidpointRounding.AwayFromZero))
        End If
    End Sub
End Class
