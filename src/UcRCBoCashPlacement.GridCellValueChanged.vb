' Recalculates the dependent cells of a cash placement row in GridView1 whenever the user edits
' one of its cells, all inside one CellValueChanged handler. The edited column picks the branch:
' date, tenure and rate edits keep Maturity, Tenure and InterestDue consistent; Injection and
' income edits rebuild Total; Total edits pass the remaining cash on to later rows of the same
' fund; fund, counterparty, cash type and stock code edits pull reference data, limit rules,
' buffers and FX rates from FendarenServices. Ticked rows stay registered through
' InsertRunTimeLimit with their id kept in TempTranID, and unticked rows are removed and marked
' "N/A". The handler reads state shared with the rest of the partial class, such as dtBizDate,
' dtLazBizDate, bIncludeInterest, CmbCurrency and the message strings, and it replaces dtCsh.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenCommonLib.Repository
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Accounting
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports FendarenMultilingual
Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Other Pre-Defined SUbRoutine "

    ''' <summary>
    ''' Each column test below is a separate If, not ElseIf, but a single event carries one
    ''' FieldName, so only one branch runs per event. Cells written by SetRowCellValue raise this
    ''' event again for their own column in DevExpress, so one edit can chain through several
    ''' branches.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim dtView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Kept as Object so a blank Rate cell can be caught through ToString before it is used
            ' in arithmetic.
            Dim dRate As Object
            Dim dDays As Double
            Dim sLimitID As String
            dDays = 0
            ' Ticking registers the row's fund, stock, Total and ExchgRateSF through
            ' InsertRunTimeLimit, passing the current TempTranID; whatever sLimitID holds after
            ' the call is written back to TempTranID. Unticking removes the entry and resets the
            ' id to "N/A".
            If e.Column.FieldName = "Selection" Then
                If dtView.GetRowCellValue(e.RowHandle, "Selection") = True Then
                    sLimitID = dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString
                    InsertRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, CDbl(dtView.GetRowCellValue(e.RowHandle, "Total")), CDbl(dtView.GetRowCellValue(e.RowHandle, "ExchgRateSF")), sLimitID)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", sLimitID)
                Else
                    RemoveRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", "N/A")
                End If
            End If
            ' Tenure is a day count between DatePlaced and Maturity. A blank Tenure is first
            ' rebuilt from those two dates, and Maturity is then moved to DatePlaced plus Tenure.
            ' For example, a tenure of 30 gives a maturity 30 days after placement.
            If e.Column.FieldName = "Tenure" Then
                dRate = dtView.GetRowCellValue(e.RowHandle, "Rate")
                If dtView.GetRowCellValue(e.RowHandle, "Tenure").ToString = "" Then
                    dtView.SetRowCellValue(e.RowHandle, "Tenure", DateDiff(DateInterval.Day, dtView.GetRowCellValue(e.RowHandle, "DatePlaced"), dtView.GetRowCellValue(e.RowHandle, "Maturity")))
                End If
                dtView.SetRowCellValue(e.RowHandle, "Maturity", DateAdd(DateInterval.Day, dtView.GetRowCellValue(e.RowHandle, "Tenure"), dtView.GetRowCellValue(e.RowHandle, "DatePlaced")))
                ' This only warns when a funded row would mature before the business date; the
                ' values already written stay as they are.
                If dtView.GetRowCellValue(e.RowHandle, "Maturity") < dtBizDate And dtView.GetRowCellValue(e.RowHandle, "Total") > 0 Then
                    MessageBox.Show(strMsgMaturity, strError, MessageBoxButtons.OK)
                End If
                ' The day-count divisor is 365 when there is no stock code; otherwise it is the
                ' security's Basis looked up by qStockCode.
                If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dtView.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                ' InterestDue = Total × Rate/100 × Tenure / dDays, rounded to 2 places. Example:
                ' 1,000,000 × 0.0365 × 30 / 365 = 3000.00.
                dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(dRate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
            End If
            ' Moving the placement date keeps Maturity fixed and recomputes Tenure from it, which
            ' is the reverse of the Tenure branch, and then reprices interest.
            If e.Column.FieldName = "DatePlaced" Then
                dRate = dtView.GetRowCellValue(e.RowHandle, "Rate")
                dtView.SetRowCellValue(e.RowHandle, "Tenure", DateDiff("d", dtView.GetRowCellValue(e.RowHandle, "DatePlaced"), dtView.GetRowCellValue(e.RowHandle, "Maturity")))
                If dtView.GetRowCellValue(e.RowHandle, "Maturity") < dtBizDate And dtView.GetRowCellValue(e.RowHandle, "Total") > 0 Then
                    MessageBox.Show(strMsgMaturity, strError, MessageBoxButtons.OK)
                End If
                If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dtView.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(dRate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
            End If
            If e.Column.FieldName = "Rate" Then
                dRate = dtView.GetRowCellValue(e.RowHandle, "Rate")
                ' A cleared Rate is stored back as 0 so later interest calculations read a number;
                ' with a rate of 0, InterestDue becomes 0.00.
                If dRate.ToString = "" Then
                    dRate = 0
                    dtView.SetRowCellValue(e.RowHandle, "Rate", 0)
                End If
                If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dtView.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(dRate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
            End If
            ' A blank Injection is stored as 0 first. A negative Injection is a withdrawal and may
            ' not exceed the current Total. For example, -200 against a Total of 150 is rejected
            ' and reset to 0, so Total is left unchanged.
            If e.Column.FieldName = "Injection" Then
                If dtView.GetRowCellValue(e.RowHandle, "Injection").ToString = "" Then
                    dtView.SetRowCellValue(e.RowHandle, "Injection", 0)
                End If
                If CDbl(dtView.GetRowCellValue(e.RowHandle, "Injection")) < 0 And Math.Abs(CDbl(dtView.GetRowCellValue(e.RowHandle, "Injection"))) > CDbl(dtView.GetRowCellValue(e.RowHandle, "Total")) Then
                    MessageBox.Show("Cannot withdraw more than Total Placement.", "Error", MessageBoxButtons.OK)
                    dtView.SetRowCellValue(e.RowHandle, "Injection", 0)
                Else
                    ' When interest is included, Total = Injection + UnitFaceValue + income.
                    ' TranIncomeAdj is used in place of TranIncome whenever it is non-zero.
                    ' Example: 100 + 1000 with TranIncomeAdj 0 and TranIncome 5 gives
                    ' GetRoundNum(1105).
                    If bIncludeInterest = True Then
                        If CDec(dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) <> 0 Then
                            dtView.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(dtView.GetRowCellValue(e.RowHandle, "Injection") + dtView.GetRowCellValue(e.RowHandle, "UnitFaceValue") + dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj")))
                        ElseIf CDec(dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) = 0 Then
                            dtView.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(dtView.GetRowCellValue(e.RowHandle, "Injection") + dtView.GetRowCellValue(e.RowHandle, "UnitFaceValue") + dtView.GetRowCellValue(e.RowHandle, "TranIncome")))
                        End If
                    ElseIf bIncludeInterest = False Then
                        dtView.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(dtView.GetRowCellValue(e.RowHandle, "Injection") + dtView.GetRowCellValue(e.RowHandle, "UnitFaceValue")))
                    End If
                End If
            End If
            ' Rebuilds Total with the same income choice as the Injection branch, but without
            ' checking bIncludeInterest, so income is always added here.
            If e.Column.FieldName = "TranIncomeAdj" Then
                If dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj").ToString = "" Then
                    dtView.SetRowCellValue(e.RowHandle, "TranIncomeAdj", 0)
                End If
                If CDec(dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) <> 0 Then
                    dtView.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj") + dtView.GetRowCellValue(e.RowHandle, "UnitFaceValue") + dtView.GetRowCellValue(e.RowHandle, "Injection")))
                ElseIf CDec(dtView.GetRowCellValue(e.RowHandle, "TranIncomeAdj")) = 0 Then
                    dtView.SetRowCellValue(e.RowHandle, "Total", GetRoundNum(dtView.GetRowCellValue(e.RowHandle, "UnitFaceValue") + dtView.GetRowCellValue(e.RowHandle, "Injection") + dtView.GetRowCellValue(e.RowHandle, "TranIncome")))
                End If

            End If
            ' Sets this row's CashLeft to TotalCashAvailable minus Total, then carries it forward.
            ' Each later row of the same fund takes the CashLeft of the nearest same-fund row
            ' above it as its TotalCashAvailable. Example: 500 available with 200 placed leaves
            ' 300; the next row of that fund then starts at 300 and, placing 100, leaves 200.
            If e.Column.FieldName = "Total" Then
                Dim dTTL_CashAvailable As Double
                Dim sFundCode As String
                Dim dTotalPlacement As Double
                dTTL_CashAvailable = dtView.GetRowCellValue(e.RowHandle, "TotalCashAvailable")
                sFundCode = dtView.GetRowCellValue(e.RowHandle, "qFundCode")
                dTotalPlacement = dtView.GetRowCellValue(e.RowHandle, "Total")
                dtView.SetRowCellValue(e.RowHandle, "CashLeft", dTTL_CashAvailable - dTotalPlacement)
                ' The pairs are visited in increasing i, so a row j is last written from the
                ' closest preceding same-fund row, whose CashLeft has already been updated.
                For i As Integer = e.RowHandle To dtView.RowCount - 1
                    For j As Integer = i + 1 To dtView.RowCount - 1
                        If sFundCode = dtView.GetRowCellValue(i, "qFundCode") AndAlso sFundCode = dtView.GetRowCellValue(j, "qFundCode") Then
                            dtView.SetRowCellValue(j, "TotalCashAvailable", dtView.GetRowCellValue(i, "CashLeft"))
                            dtView.SetRowCellValue(j, "CashLeft", dtView.GetRowCellValue(j, "TotalCashAvailable") - dtView.GetRowCellValue(j, "Total"))
                        End If
                    Next
                Next
                dRate = dtView.GetRowCellValue(e.RowHandle, "Rate")
                If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dtView.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(dRate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
                ' Re-registers or removes the runtime limit so the stored entry reflects the new
                ' Total.
                If dtView.GetRowCellValue(e.RowHandle, "Selection") = True Then
                    sLimitID = dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString
                    InsertRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, CDbl(dtView.GetRowCellValue(e.RowHandle, "Total")), CDbl(dtView.GetRowCellValue(e.RowHandle, "ExchgRateSF")), sLimitID)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", sLimitID)
                Else
                    RemoveRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", "N/A")
                End If
            End If
            ' Focuses the edited row first, then reloads the start-of-day cash for every fund in
            ' the selected currency into the shared dtCsh.
            If e.Column.FieldName = "qFundCode" Then
                'Focused Row
                dtView.FocusedRowHandle = e.RowHandle
                Dim t0Date As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                Dim lazDate As Date = FendarenServices.UtilityService.GetWorkDay(t0Date, -1, g_CurrentCompanyID)
                dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, CmbCurrency.EditValue)
                ' Sums Total over all grid rows of this fund, the edited row included, to get the
                ' cash already committed to it.
                Dim dTotFundCash As Double
                For i As Integer = 0 To dtView.RowCount - 1
                    If dtView.GetRowCellValue(i, "qFundCode") = dtView.GetRowCellValue(e.RowHandle, "qFundCode") Then
                        dTotFundCash = dTotFundCash + dtView.GetRowCellValue(i, "Total")
                    End If
                Next
                For j As Integer = 0 To dtCsh.Rows.Count - 1
                    ' A DBNull CashAvailable is replaced with 0 in dtCsh itself so the subtraction
                    ' below works.
                    If IsDBNull(dtCsh.Rows(j)("CashAvailable")) Then dtCsh.Rows(j)("CashAvailable") = 0
                    If dtCsh.Rows(j)("qFundCode") = dtView.GetRowCellValue(e.RowHandle, "qFundCode") Then

                        ' Both TotalCashAvailable and CashLeft start at the fund's available cash
                        ' minus all placements of that fund in the grid. Example: 1000 available
                        ' with 300 and 200 placed gives 500.
                        GridView1.SetRowCellValue(e.RowHandle, "TotalCashAvailable", dtCsh.Rows(j)("CashAvailable") - dTotFundCash)
                        GridView1.SetRowCellValue(e.RowHandle, "CashLeft", dtCsh.Rows(j)("CashAvailable") - dTotFundCash)
                    End If
                Next
                ' PaymentEntity is filled from the fund's PaymentEntityLoc only for rows flagged
                ' New, so existing rows keep their stored value.
                If dtView.GetRowCellValue(e.RowHandle, "New") = True Then dtView.SetRowCellValue(e.RowHandle, "PaymentEntity", FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", dtView.GetRowCellValue(e.RowHandle, "qFundCode"), ""))

                ' The limit entry is refreshed before GetLimit_Cash below, which receives the
                ' resulting TempTranID.
                If dtView.GetRowCellValue(e.RowHandle, "Selection") = True Then
                    sLimitID = dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString
                    InsertRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, CDbl(dtView.GetRowCellValue(e.RowHandle, "Total")), CDbl(dtView.GetRowCellValue(e.RowHandle, "ExchgRateSF")), sLimitID)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", sLimitID)
                Else
                    RemoveRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", "N/A")
                End If
                '***************Limit Rule******************************************************************
                Dim iLimitTenor As Integer = 0
                Dim sVeto As String = ""
                Dim dLimitThreshold As Double = 0
                Dim dLimitRuleMax As Double = 0
                ' The values left in the four locals after this call are copied into the row's
                ' Veto, LimitTenor, LimitThreshold and LimitRuleMax.
                FendarenServices.LimitEngineService.GetLimit_Cash(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, sVeto, iLimitTenor, dLimitThreshold, dLimitRuleMax, dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                dtView.SetRowCellValue(e.RowHandle, "Veto", sVeto)
                dtView.SetRowCellValue(e.RowHandle, "LimitTenor", iLimitTenor)
                dtView.SetRowCellValue(e.RowHandle, "LimitThreshold", dLimitThreshold)
                dtView.SetRowCellValue(e.RowHandle, "LimitRuleMax", dLimitRuleMax)
                '*******************************************************************************************
                dtView.SetRowCellValue(e.RowHandle, "FoCshAccruedValuation", FendarenServices.UtilityService.GetFundCshAccruedValuation(dtView.GetRowCellValue(e.RowHandle, "qFundCode")))
                ' When the fund has a buffer setting, the first row's BufferPercentage and
                ' BufferAbsolute are copied to the grid. The percentage is multiplied by the
                ' fund's NAV at dtLazBizDate, and that NAV stays 0 when no record exists.
                Dim dtSetting As New RS_RadarCash.DsProCshFo.FoCshBufferSettingSdfDataTable
                dtSetting = FendarenServices.RadarCashService.GetFoCshBufferSettingByFundCode(dtView.GetRowCellValue(e.RowHandle, "qFundCode"))
                If dtSetting.Rows.Count > 0 Then
                    dtView.SetRowCellValue(e.RowHandle, "BufferPercentage", dtSetting(0).BufferPercentage)
                    dtView.SetRowCellValue(e.RowHandle, "BufferAbsolute", dtSetting(0).BufferAbsolute)
                    Dim dTotalNAV As Double = 0
                    Dim dtTotalNAV As New RS_Accounting.DsProGenBo.BoAAANavTwrrHstDataTable
                    dtTotalNAV = FendarenServices.AccountingService.LoadNAVDatabyFundCodeValueDate(dtView.GetRowCellValue(e.RowHandle, "qFundCode"), dtLazBizDate)
                    If dtTotalNAV.Rows.Count > 0 Then dTotalNAV = dtTotalNAV(0).NAV
                    ' The smaller of BufferAbsolute and BufferPercentage × NAV becomes Buffer,
                    ' unless that smaller one is not positive, in which case the other is used.
                    ' Example: 50,000 against 0.02 × 10,000,000 = 200,000 gives 50,000; with an
                    ' absolute of 0 it gives 200,000.
                    If dtView.GetRowCellValue(e.RowHandle, "BufferAbsolute") < dtView.GetRowCellValue(e.RowHandle, "BufferPercentage") * dTotalNAV Then
                        If dtView.GetRowCellValue(e.RowHandle, "BufferAbsolute") > 0 Then
                            dtView.SetRowCellValue(e.RowHandle, "Buffer", dtView.GetRowCellValue(e.RowHandle, "BufferAbsolute"))
                        Else
                            dtView.SetRowCellValue(e.RowHandle, "Buffer", dtView.GetRowCellValue(e.RowHandle, "BufferPercentage") * dTotalNAV)
                        End If
                    Else
                        If dtView.GetRowCellValue(e.RowHandle, "BufferPercentage") > 0 Then
                            dtView.SetRowCellValue(e.RowHandle, "Buffer", dtView.GetRowCellValue(e.RowHandle, "BufferPercentage") * dTotalNAV)
                        Else
                            dtView.SetRowCellValue(e.RowHandle, "Buffer", dtView.GetRowCellValue(e.RowHandle, "BufferAbsolute"))
                        End If
                    End If
                End If
                ' The rate between the fund and stock currencies needs both codes, so it is
                ' skipped while either is blank. The fund's FXSource is passed as an integer.
                If dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString <> "" AndAlso dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString <> "" Then
                    dtView.SetRowCellValue(e.RowHandle, "ExchgRateSF", FendarenServices.UtilityService.GetExchangeRate(dtBizDate, FendarenServices.UtilityService.GetFundCurrency(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString), FendarenServices.UtilityService.GetStockCurrency(dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString), 1, "F", 3, "", "", CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, ""))))
                End If
            End If
            ' A counterparty change resolves its issuer and issuer group, then builds the stock
            ' code as CashType*SettCurrency*CshCP. Only the first counterparty row returned is
            ' used.
            If e.Column.FieldName = "qCPCode" Then
                dRate = dtView.GetRowCellValue(e.RowHandle, "Rate")
                dtView.SetRowCellValue(e.RowHandle, "qIssuerCode", FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", dtView.GetRowCellValue(e.RowHandle, "qCPCode"), ""))
                dtView.SetRowCellValue(e.RowHandle, "qIssuerGrpCode", FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", dtView.GetRowCellValue(e.RowHandle, "qIssuerCode"), ""))
                Dim sCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(dtView.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
                Dim sStockCode As String = dtView.GetRowCellValue(e.RowHandle, "CashType") + "*" + dtView.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + sCshCP
                ' A built code that exists among the securities replaces qStockCode and reprices
                ' interest. Otherwise the user is told, and LimitThreshold and LimitRuleMax are
                ' cleared.
                If FendarenServices.UtilityService.CheckRecExist("qStockCode", sStockCode, "aaAAASecuritySdf", "") Then
                    dtView.SetRowCellValue(e.RowHandle, "qStockCode", sStockCode)
                    If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", sStockCode, "")
                    dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(dRate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
                Else
                    MsgBox(strMsgSecurityCodeNotFound)
                    dtView.SetRowCellValue(e.RowHandle, "LimitThreshold", 0)
                    dtView.SetRowCellValue(e.RowHandle, "LimitRuleMax", 0)
                End If
            End If

            If e.Column.FieldName = "CashType" Then
                ' Rebuilds the stock code only when a real counterparty is set; a blank or "N/A"
                ' qCPCode leaves the row untouched.
                If (dtView.GetRowCellValue(e.RowHandle, "qCPCode") <> "" And dtView.GetRowCellValue(e.RowHandle, "qCPCode") <> "N/A") Then
                    Dim sCshCP As String = FendarenServices.SDFCashService.GetCshCounterParty(dtView.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
                    Dim sStockCode As String = dtView.GetRowCellValue(e.RowHandle, "CashType") + "*" + dtView.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + sCshCP
                    If FendarenServices.UtilityService.CheckRecExist("qStockCode", sStockCode, "aaAAASecuritySdf", "") Then
                        dtView.SetRowCellValue(e.RowHandle, "qStockCode", sStockCode)
                        If dtView.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then dDays = 365 Else dDays = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", sStockCode, "")
                        dtView.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(((dtView.GetRowCellValue(e.RowHandle, "Total") * CDec(rate / 100)) * dtView.GetRowCellValue(e.RowHandle, "Tenure")) / dDays, 2))
                    Else
                        MsgBox(strMsgSecurityCodeNotFound)
                        dtView.SetRowCellValue(e.RowHandle, "LimitThreshold", 0)
                        dtView.SetRowCellValue(e.RowHandle, "LimitRuleMax", 0)
                    End If
                End If
            End If

            ' A new stock code moves Maturity to DatePlaced plus Tenure. It then refreshes the
            ' limit registration, the limit rule values and ExchgRateSF in the same order as the
            ' fund branch.
            If e.Column.FieldName = "qStockCode" Then
                dtView.SetRowCellValue(e.RowHandle, "Maturity", DateAdd(DateInterval.Day, dtView.GetRowCellValue(e.RowHandle, "Tenure"), dtView.GetRowCellValue(e.RowHandle, "DatePlaced")))
                If dtView.GetRowCellValue(e.RowHandle, "Selection") = True Then
                    sLimitID = dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString
                    InsertRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, CDbl(dtView.GetRowCellValue(e.RowHandle, "Total")), CDbl(dtView.GetRowCellValue(e.RowHandle, "ExchgRateSF")), sLimitID)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", sLimitID)
                Else
                    RemoveRunTimeLimit(dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                    dtView.SetRowCellValue(e.RowHandle, "TempTranID", "N/A")
                End If
                '***************Limit Rule******************************************************************
                Dim iLimitTenor As Integer = 0
                Dim sVeto As String = ""
                Dim dLimitThreshold As Double = 0
                Dim dLimitRuleMax As Double = 0
                FendarenServices.LimitEngineService.GetLimit_Cash(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString, sVeto, iLimitTenor, dLimitThreshold, dLimitRuleMax, dtView.GetRowCellValue(e.RowHandle, "TempTranID").ToString)
                dtView.SetRowCellValue(e.RowHandle, "Veto", sVeto)
                dtView.SetRowCellValue(e.RowHandle, "LimitTenor", iLimitTenor)
                dtView.SetRowCellValue(e.RowHandle, "LimitThreshold", dLimitThreshold)
                dtView.SetRowCellValue(e.RowHandle, "LimitRuleMax", dLimitRuleMax)
                '*******************************************************************************************
                If dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString <> "" AndAlso dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString <> "" Then
                    dtView.SetRowCellValue(e.RowHandle, "ExchgRateSF", FendarenServices.UtilityService.GetExchangeRate(dtBizDate, FendarenServices.UtilityService.GetFundCurrency(dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString), FendarenServices.UtilityService.GetStockCurrency(dtView.GetRowCellValue(e.RowHandle, "qStockCode").ToString), 1, "F", 3, "", "", CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtView.GetRowCellValue(e.RowHandle, "qFundCode").ToString, ""))))
                End If
            End If
        Catch ex As Exception
            ' The exception policy decides the outcome; the exception is rethrown only when
            ' HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
