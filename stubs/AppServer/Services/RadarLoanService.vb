' Stand-in for the application server's RadarLoanService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarLoan

Namespace Services

    Partial Public Class RadarLoanService
        Implements IRadarLoanService

        Public Function GenAgingAnalysis(ByVal ValueDate As Date, ByVal Tenor As String, ByVal LoanAccCode As String) As DataTable Implements IRadarLoanService.GenAgingAnalysis
            ' Each installment of a loan account that its Projected Schedule (GetLoanProjSchedule) has due before the
            ' value date and not paid is aged, with that payment's principal and interest, by its own days past due
            ' in ranges of the tenor's days: 1 - T, T+1 - 2T, 2T+1 - 3T, 3T+1 - 4T, over 4T, and the next installment
            ' not yet due is current; the loan's due date and days past due are its oldest unpaid installment's, its
            ' O/S payment principal and interest the sums of the installments shown. The installments paid are those on
            ' or before the last payment date (LCD) and before the next (NCD) of the loan's position on the value
            ' date as its booked events leave it (of several, the one paid last); a loan with a position in the
            ' store but none with principal left on that date (fully repaid, or drawn down later) is not listed;
            ' one never drawn down takes its master's authorised amount and last and next payment dates.
            ' The installments aged are worked out by those terms from the principal outstanding after the last
            ' payment (its positions' face value on the value date in every fund: drawdowns and interest capitalised
            ' less what was repaid), not its authorised amount, so they pay no more principal than is outstanding
            ' and interest on that balance.
            Dim days As Integer = CInt(Tenor)
            Dim result As New DataTable("AgingAnalysis")
            For Each name As String In {"qLoanAccCode", "qBorrowerCode", "BorrowerName", "qCurrencyCode"}
                result.Columns.Add(name, GetType(String))
            Next
            result.Columns.Add("NCD", GetType(Date))
            result.Columns.Add("DayPastDue", GetType(Integer))
            For Each name As String In {"AuthorizedAmt", "UnitFaceValue", "OSPmtPrincipal", "OSPmtInt", "AmtNotDue", "OvrDueRange1", "OvrDueRange2", "OvrDueRange3", "OvrDueRange4", "OvrDueRange5"}
                result.Columns.Add(name, GetType(Decimal)).DefaultValue = 0D
            Next
            Dim amount As Func(Of DataRow, String, Decimal) = Function(r, c) If(IsDBNull(r(c)), 0D, CDec(ToType(r(c), GetType(Decimal))))
            For Each loan As DataRow In Filtered(Table("BoLonApplicationMstSdf").Clone(), "qLoanAccCode", LoanAccCode).Rows
                Dim positions As DataRow() = HoldingsOn(ValueDate, "qProductType", "LON", "qLoanAccCode", loan("qLoanAccCode"))
                Dim held As DataRow = positions.Where(Function(p) Num(p("UnitFaceValue")) <> 0 AndAlso Not IsDBNull(p("NCD")) AndAlso Not IsDBNull(p("LCD"))).OrderBy(Function(p) CDate(ToType(p("LCD"), GetType(Date)))).LastOrDefault()
                If held Is Nothing AndAlso LatestHoldings("qProductType", "LON", "qLoanAccCode", loan("qLoanAccCode")).Length > 0 Then Continue For
                Dim lastPaid As Object = If(held Is Nothing, loan("LastPymtDate"), held("LCD"))
                Dim nextDue As Object = If(held Is Nothing, loan("NextPymtDate"), held("NCD"))
                If IsDBNull(nextDue) OrElse IsDBNull(lastPaid) Then Continue For
                Dim outstanding As Decimal = If(held Is Nothing, amount(loan, "AuthorizedAmt"), CDec(positions.Sum(Function(p) Num(p("UnitFaceValue")))))
                Dim paidTo As Date = CDate(ToType(lastPaid, GetType(Date))).Date, nextDate As Date = CDate(ToType(nextDue, GetType(Date))).Date
                Dim unpaid As DataRow() = GetLoanProjSchedule(CStr(loan("qLoanAccCode")), ValueDate, outstanding, Function(npd) npd <= paidTo AndAlso npd < nextDate).Select()
                Dim aged As DataRow() = unpaid.Take(unpaid.Count(Function(p) CDate(p("NPD")) < ValueDate.Date) + 1).ToArray()
                If aged.Length = 0 Then Continue For
                Dim pastDue As Func(Of DataRow, Integer) = Function(p) Math.Max(0, CInt((ValueDate.Date - CDate(p("NPD"))).TotalDays))
                Dim row As DataRow = result.NewRow()
                row("qLoanAccCode") = loan("qLoanAccCode")
                row("qBorrowerCode") = loan("qBorrowerCode")
                row("BorrowerName") = If(Find("BorrowerName", "BoLonBorrowerSdf", "qBorrowerCode", loan("qBorrowerCode")), "")
                row("qCurrencyCode") = loan("qCurrencyCode")
                row("AuthorizedAmt") = amount(loan, "AuthorizedAmt")
                row("UnitFaceValue") = outstanding
                row("NCD") = aged(0)("NPD")
                row("DayPastDue") = pastDue(aged(0))
                row("OSPmtPrincipal") = aged.Sum(Function(p) CDec(p("PrincipalPaid")))
                row("OSPmtInt") = aged.Sum(Function(p) CDec(p("IntPaid")))
                For Each payment As DataRow In aged
                    Dim range As String = If(pastDue(payment) = 0, "AmtNotDue", "OvrDueRange" & Math.Min(5, (pastDue(payment) - 1) \ days + 1))
                    row(range) = CDec(row(range)) + CDec(payment("PrincipalPaid")) + CDec(payment("IntPaid"))
                Next
                result.Rows.Add(row)
            Next
            Return result
        End Function

        Public Function GetBorrowerCode(ByVal BorrowerCode As String) As DSProLonBo.BoLonBorrowerSdfDataTable Implements IRadarLoanService.GetBorrowerCode
            Return Filtered(New DSProLonBo.BoLonBorrowerSdfDataTable, "qBorrowerCode", BorrowerCode)
        End Function

        Public Function GetCollateralMst(ByVal LoanAccCode As String) As DSProLonBo.BoLonCollateralMstDataTable Implements IRadarLoanService.GetCollateralMst
            Return Filtered(New DSProLonBo.BoLonCollateralMstDataTable, "qLoanAccCode", LoanAccCode)
        End Function

        Public Function GetCurLoanHolding(ByVal LoanAccCode As String, ByVal FundCode As String) As DataTable Implements IRadarLoanService.GetCurLoanHolding
            Return LoanHoldings(LoanAccCode, FundCode, Nothing)
        End Function

        Public Function GetCurLoanHoldingForLoanMaturity(ByVal LoanAccCode As String, ByVal FundCode As String, ByVal MaturityDate As Date) As DataTable Implements IRadarLoanService.GetCurLoanHoldingForLoanMaturity
            Return LoanHoldings(LoanAccCode, FundCode, MaturityDate)
        End Function

        ''' <summary>The loan (LON) positions of the account and fund asked ("%%" any) with principal outstanding,
        ''' each as it stands now (its latest row), and where a date is given those maturing on or before it.</summary>
        Private Shared Function LoanHoldings(ByVal LoanAccCode As String, ByVal FundCode As String, ByVal maturesBy As Date?) As DataTable
            Dim result As DataTable = Filtered(Table("BoAAAPositionMstHst").Clone(), "qProductType", "LON", "qLoanAccCode", LoanAccCode, "qFundCode", FundCode)
            Dim current As DataRow() = LatestHoldings("qProductType", "LON")
            For Each row As DataRow In result.Rows.Cast(Of DataRow)().ToList()
                If Not current.Any(Function(c) Same(c("qMasterID"), row("qMasterID")) AndAlso Same(c("HistoryDate"), row("HistoryDate"))) OrElse Num(row("UnitFaceValue")) = 0 OrElse
                   (maturesBy.HasValue AndAlso Not InRange(row, "MaturityDate", Date.MinValue, maturesBy.Value)) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        ''' <summary>The text of a frequency code (D, W, M, Q, SA, A, N) as Loan Approval's frequency lists show
        ''' it, "" for none.</summary>
        Public Function GetFreqDesc(ByVal PymtFreq As String) As String Implements IRadarLoanService.GetFreqDesc
            Dim index As Integer = GetFreqSelectedIndex(PymtFreq)
            Return If(index < 0, "", {"Daily", "Weekly", "Monthly", "Quarterly", "Semi Annually", "Annually", "None"}(index))
        End Function

        Public Function GetFreqSelectedIndex(ByVal CalcFreq As String) As Integer Implements IRadarLoanService.GetFreqSelectedIndex
            ' The position of the frequency's code in the frequency lists (D, W, M, Q, SA, A, N), -1 for none.
            Return Array.IndexOf({"D", "W", "M", "Q", "SA", "A", "N"}, CalcFreq)
        End Function

        Public Function GetLoanAppByLoanAccCodeNAppDate(ByVal LoanAccCode As String, ByVal AppStartDate As Date, ByVal AppEndDate As Date, ByVal Status As String) As DSProLonBo.pvGetLoanAppDataForApprovalDataTable Implements IRadarLoanService.GetLoanAppByLoanAccCodeNAppDate
            ' The applications of the statuses given ("P|R") applied for within the dates, with the amount
            ' proposed as the loan amount and the borrower's name.
            Dim result = FilteredFrom("BoLonApplicationSdf", New DSProLonBo.pvGetLoanAppDataForApprovalDataTable, "qLoanAccCode", LoanAccCode)
            For Each row As DataRow In result.Rows.Cast(Of DataRow)().ToList()
                Dim appDate As String = Find("AppDate", "BoLonApplicationSdf", "qLoanAccCode", row("qLoanAccCode"))
                If Not Status.Split("|"c).Contains(Convert.ToString(row("Status"))) OrElse String.IsNullOrEmpty(appDate) OrElse CDate(ToType(appDate, GetType(Date))).Date < AppStartDate.Date OrElse CDate(ToType(appDate, GetType(Date))).Date > AppEndDate.Date Then
                    result.Rows.Remove(row)
                    Continue For
                End If
                row("LoanAmount") = ToType(Find("ProposedLoanAmt", "BoLonApplicationSdf", "qLoanAccCode", row("qLoanAccCode")), result.Columns("LoanAmount").DataType)
                row("BorrowerName") = If(Find("BorrowerName", "BoLonBorrowerSdf", "qBorrowerCode", row("qBorrowerCode")), "")
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetLoanAppDetails(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationSdfDataTable Implements IRadarLoanService.GetLoanAppDetails
            Return Filtered(New DSProLonBo.BoLonApplicationSdfDataTable, "qLoanAccCode", LoanAccCode)
        End Function

        Public Function GetLoanAppMstByAccCode(ByVal LoanAccCode As String) As DSProLonBo.BoLonApplicationMstSdfDataTable Implements IRadarLoanService.GetLoanAppMstByAccCode
            Return Filtered(New DSProLonBo.BoLonApplicationMstSdfDataTable, "qLoanAccCode", LoanAccCode)
        End Function

        Public Function GetLoanAppMstByAccCodeView(ByVal LoanAccCode As String) As DSProLonBo.pvBoLonApplicationMstSdfDataTable Implements IRadarLoanService.GetLoanAppMstByAccCodeView
            Return FilteredFrom("BoLonApplicationMstSdf", New DSProLonBo.pvBoLonApplicationMstSdfDataTable, "qLoanAccCode", LoanAccCode)
        End Function

        Public Function GetLoanProjSchedule(ByVal LoanAccCode As String, ByVal BizDate As Date) As DataTable Implements IRadarLoanService.GetLoanProjSchedule
            Return GetLoanProjSchedule(LoanAccCode, BizDate, Nothing, Nothing)
        End Function

        Private Function GetLoanProjSchedule(ByVal LoanAccCode As String, ByVal BizDate As Date, ByVal outstanding As Decimal?, ByVal paid As Func(Of Date, Boolean)) As DataTable
            ' The account's payments worked out from its loan master's terms as Approval keeps them, whatever the
            ' business date: the first on the first payment date, then one each payment period (D, W, M, Q, SA, A),
            ' the last at maturity (with none, N, maturity's alone). A payment's interest is the opening balance at
            ' the rate and its spread for a period (the yearly rate compounded at the compounding frequency where it
            ' is another), for the days since the last payment (since the interest accrual date for the first) out
            ' of the period's. It pays that interest and, as its structure says, no principal (None), the payment
            ' amount (Fixed Principal) or what the payment amount leaves after the interest (Principal & Interest),
            ' the rest at maturity; Approval keeps one payment amount and no principal schedule, so Scheduled
            ' Principal is a plain stand-in paying the payment amount as Fixed Principal does. Nothing is kept for
            ' expenses, penalty interest or capitalised interest (0). The year's last payment shows the year-end balance.
            ' The first opening balance is the authorised amount; Aging Analysis gives the principal outstanding after
            ' the payments it says are paid, which are left out.
            Dim schedule As New DataTable("GetLoanProjSchedule")
            schedule.Columns.Add("qLoanAccCode", GetType(String))
            schedule.Columns.Add("RowNo", GetType(Integer))
            schedule.Columns.Add("NPD", GetType(Date))
            schedule.Columns.Add("NPDYear", GetType(String))
            For Each amount As String In {"OpenBal", "AccruedInt", "PrincipalPaid", "IntPaid", "ExpensePaid", "PenaltyIntPaid", "IntCapitalise", "EndBal", "YrEndBal"}
                schedule.Columns.Add(amount, GetType(Decimal))
            Next
            Dim perYear As Integer() = {365, 52, 12, 4, 2, 1}
            For Each loan As DSProLonBo.BoLonApplicationMstSdfRow In GetLoanAppMstByAccCode(LoanAccCode).Rows
                Dim freq As Integer = GetFreqSelectedIndex(loan.PymtFreq), compounding As Integer = GetFreqSelectedIndex(loan.IntCmpdFreq)
                Dim maturity As Date = loan.MaturityDate.Date
                ' with no payment frequency the one payment is at maturity, for its days out of a year
                Dim first As Date = If(freq < 0 OrElse freq > 5, maturity, loan.FirstPymtDate.Date)
                If freq < 0 OrElse freq > 5 Then freq = 5
                Dim rate As Decimal = loan.IntRate + loan.IntPlus
                If compounding >= 0 AndAlso compounding <= 5 AndAlso compounding <> freq Then rate = CDec(Math.Pow(1 + rate / perYear(compounding), perYear(compounding) / perYear(freq)) - 1) * perYear(freq)
                Dim due As Func(Of Integer, Date) = Function(n) If(freq < 2, first.AddDays(n * {1, 7}(freq)), first.AddMonths(n * 12 \ perYear(freq)))
                Dim balance As Decimal = If(outstanding, loan.AuthorizedAmt), since As Date = loan.IntAccrualDate.Date, k As Integer = 0
                Do While balance > 0
                    Dim npd As Date = If(due(k) < maturity, due(k), maturity)
                    If paid IsNot Nothing AndAlso paid(npd) Then
                        If npd = maturity Then Exit Do
                        since = npd
                        k += 1
                        Continue Do
                    End If
                    Dim interest As Decimal = Math.Round(Math.Max(0D, balance * rate * CDec((npd - since).TotalDays) / CDec((due(k) - due(k - 1)).TotalDays) / perYear(freq)), 2, MidpointRounding.AwayFromZero)
                    Dim principal As Decimal = If(npd = maturity, balance, Math.Min(balance, Math.Max(0D, {0D, loan.PymtAmt, loan.PymtAmt - interest, loan.PymtAmt}(loan.PymtStructure))))
                    Dim opening As Decimal = balance
                    balance -= principal
                    schedule.Rows.Add(loan.qLoanAccCode, k + 1, npd, CStr(npd.Year), opening, interest, principal, interest, 0D, 0D, 0D, balance,
                                      If(If(due(k + 1) < maturity, due(k + 1), maturity).Year <> npd.Year, balance, 0D))
                    since = npd
                    k += 1
                Loop
            Next
            Return schedule
        End Function

        Public Function GetLoanTrn(ByVal LoanAccCode As String, ByVal TradeDate As Date, ByVal FundCode As String, ByVal TranCode As String) As DataTable Implements IRadarLoanService.GetLoanTrn
            ' The loan events of the account (LoanEVT keeps it in ContractNote) and fund asked ("%%" any) of
            ' that transaction code traded on that date, but those reversed.
            Dim events As DataTable = FilteredBetween(Table("BoAAAPositionTrn").Clone(), "TradeDate", TradeDate, TradeDate, "ContractNote", LoanAccCode, "qFundCode", FundCode, "qTrnCode", TranCode)
            For Each row As DataRow In events.Select().Where(AddressOf Reversed)
                events.Rows.Remove(row)
            Next
            Return events
        End Function

        ''' <summary>The text of a payment structure code (the place in Loan Approval's payment structure list:
        ''' 0 None, 1 Fixed Principal, 2 Principal &amp; Interest, 3 Scheduled Principal), "" for none.</summary>
        Public Function GetPymtStructure(ByVal PymtStructure As String) As String Implements IRadarLoanService.GetPymtStructure
            Dim structures As String() = {"None", "Fixed Principal", "Principal & Interest", "Scheduled Principal"}
            Dim index As Integer
            Return If(Integer.TryParse(PymtStructure, index) AndAlso index >= 0 AndAlso index < structures.Length, structures(index), "")
        End Function

        Public Function GetSecAgentCode(ByVal SecAgentCode As String) As DSProLonBo.BoLonSecAgentSdfDataTable Implements IRadarLoanService.GetSecAgentCode
            Return Filtered(New DSProLonBo.BoLonSecAgentSdfDataTable, "qSecAgentCode", SecAgentCode)
        End Function

        Public Function ReverseLoanEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date) As Boolean Implements IRadarLoanService.ReverseLoanEvent
            ' Each event ticked is marked reversed on the accounting date, so it leaves the event lists, and its loan's
            ' position is booked again from the events left; True when an event was reversed (none is when none was ticked).
            Dim reversed As Integer = 0
            For Each sent As DataRow In ToTable.Rows
                Dim eventID As String = Text(sent("qEventTrxID"))
                Dim stored As DataRow = StoreRows("BoAAAPositionTrn", "qEventTrxID", eventID).Select().FirstOrDefault()
                If eventID = "" OrElse stored Is Nothing Then Continue For
                Upsert("BoAAAPositionTrn", 1, "qEventTrxID", eventID, "ReversalFlag", 1, "RevDate", RevAccDate)
                ProcessingService.BookLoanPosition(Text(stored("qMasterID")))
                reversed += 1
            Next
            Return reversed > 0
        End Function

        Public Sub UpdateBorrowerCode(ByVal DTBorrower As DSProLonBo.BoLonBorrowerSdfDataTable) Implements IRadarLoanService.UpdateBorrowerCode
            Save(DTBorrower)
        End Sub

        Public Sub UpdateLonApp(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal arg1 As Boolean, ByVal LoanAccCode As String, ByVal CollateralMst As DSProLonBo.BoLonCollateralMstDataTable) Implements IRadarLoanService.UpdateLonApp
            Save(LoanApp)
            Save(CollateralMst)
        End Sub

        Public Function UpdateLonAppMst(ByVal LoanApp As DSProLonBo.BoLonApplicationSdfDataTable, ByVal LonAppMst As DSProLonBo.BoLonApplicationMstSdfDataTable) As Boolean Implements IRadarLoanService.UpdateLonAppMst
            ' The application's status and its loan master; the master is the loan of the application's
            ' borrower in its currency (what the loan transaction, schedule and aging screens read of it).
            Save(LoanApp)
            Save(LonAppMst)
            For Each app As DSProLonBo.BoLonApplicationSdfRow In LoanApp.Rows
                For Each master As DataRow In Table("BoLonApplicationMstSdf").Rows.Cast(Of DataRow)().Where(Function(r) Same(r("qLoanAccCode"), app.qLoanAccCode))
                    master("qBorrowerCode") = app("qBorrowerCode")
                    master("qCurrencyCode") = app("qCurrencyCode")
                Next
            Next
            Table("BoLonApplicationMstSdf").AcceptChanges()
            Return True
        End Function

        Public Sub UpdateSecAgentCode(ByVal DTSecAgent As DSProLonBo.BoLonSecAgentSdfDataTable) Implements IRadarLoanService.UpdateSecAgentCode
            Save(DTSecAgent)
        End Sub

    End Class

End Namespace
