' Builds and maintains a grid of proposed cash placements for each fund. A new row gets default
' values, and the table's column schema is added on first use. Cash available per fund is then
' loaded and carried down through that fund's rows, and selected rows are checked against amount
' and tenor limits before upload. grdCshTrn is bound to dt, and the routines read and write rows
' either through GridView1 or directly on dt. Each routine passes exceptions to the
' "PresentationPolicy" handler and rethrows only when the handler returns True.
Imports System.Object
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Accounting.DsProGenBo
Imports FendarenServiceRef.RS_BoProcess.DsProBoPrc
Imports FendarenServiceRef.RS_Compliance.DsProComp_CP
Imports FendarenServiceRef.RS_Compliance.DsProComp_SI
Imports FendarenServiceRef.RS_Equity.DsProSecFo
Imports FendarenServiceRef.RS_Equity.DsProStkFo
Imports FendarenServiceRef.RS_FixedIncome.DsProSecFo
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports FendarenServiceRef.RS_Market.DsProGenMr
Imports FendarenServiceRef.RS_Master.DsProGenMa
Imports FendarenServiceRef.RS_PortFolio.DsProGenFo
Imports FendarenServiceRef.RS_PortFolio.DsProPorFo
Imports FendarenServiceRef.RS_Radar.DsProPosRr
Imports FendarenServiceRef.RS_DerivativeRadar.DsProDerRr
Imports FendarenServiceRef.RS_DerivativeRadar.DsProDerFo
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo
Imports FendarenServiceRef.RS_FinInst.DsProSecFo
Imports FendarenServiceRef.RS_Report

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Dataset/Datatable"

#End Region


    ''' <summary>
    ''' Appends one placement row with default values and rebinds the grid so that the new row can
    ''' be edited.
    ''' </summary>
    Public Sub NewPlacementBinding()
        Try
            Dim row As DataRow
            row = dt.NewRow
            Dim strCurrency As String = ""
            ' "Selection" serves as the marker for whether the schema is already present, so the
            ' whole column set is added only once per table. Adding it again would throw on the
            ' duplicate column names.
            If Not dt.Columns.Contains("Selection") Then
                dt.Columns.Add(New DataColumn("qEventTrxID", GetType(System.String)))
                dt.Columns.Add(New DataColumn("CshRollOverFlag", GetType(System.Int32)))
                dt.Columns.Add(New DataColumn("TranIncome", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("Selection", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("Tenure", GetType(System.Int32)))
                dt.Columns.Add(New DataColumn("Injection", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("Total", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("TranIncomeAdj", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("TotalCashAvailable", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("CashLeft", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("DatePlaced", GetType(System.DateTime)))
                dt.Columns.Add(New DataColumn("TradeDate", GetType(System.DateTime)))
                dt.Columns.Add(New DataColumn("Maturity", GetType(System.DateTime)))
                dt.Columns.Add(New DataColumn("qFundCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("qStockCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("qIssuerCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("qIssuerGrpCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("TranYTM", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("qCPCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("qTrnCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("qBankAccNo", GetType(System.String)))
                dt.Columns.Add(New DataColumn("FoCshAccruedValuation", GetType(System.Int32)))
                dt.Columns.Add(New DataColumn("CustodianCode", GetType(System.String)))
                dt.Columns.Add(New DataColumn("ExchgRateSF", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("CustodianFeeFC", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("UnitFaceValue", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("qProductType", GetType(System.String)))
                dt.Columns.Add(New DataColumn("PaymentEntity", GetType(System.String)))
                dt.Columns.Add(New DataColumn("SettFlag", GetType(System.Int32)))
                dt.Columns.Add(New DataColumn("qMasterID", GetType(System.String)))
                dt.Columns.Add(New DataColumn("CashType", GetType(System.String)))
                dt.Columns.Add(New DataColumn("Settled", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("Placed", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("FIDealer", GetType(System.String)))
                dt.Columns.Add(New DataColumn("Rate", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("New", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("Breach", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("Notes", GetType(System.String)))
                dt.Columns.Add(New DataColumn("SettCurrency", GetType(System.String)))
                dt.Columns.Add(New DataColumn("Approved", GetType(System.Boolean)))
                dt.Columns.Add(New DataColumn("InterestDue", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("Remarks", GetType(System.String)))
                dt.Columns.Add(New DataColumn("ProposeDealFlag", GetType(System.String)))
                dt.Columns.Add(New DataColumn("Veto", GetType(System.String)))
                dt.Columns.Add(New DataColumn("LimitTenor", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("LimitThreshold", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("LimitRuleMax", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("TempTranID", GetType(System.String)))
                dt.Columns.Add(New DataColumn("Buffer", GetType(System.Decimal)))
                dt.Columns.Add(New DataColumn("BufferPercentage", GetType(System.Double)))
                dt.Columns.Add(New DataColumn("BufferAbsolute", GetType(System.Decimal)))
            End If



            ' Each new row takes a fresh run number with the "CSH" prefix as its event ID.
            ' UploadPlacement later matches placed transactions back to grid rows by this ID.
            row("qEventTrxID") = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
            row("Selection") = True
            row("Placed") = False
            row("Breach") = False
            row("Approved") = False
            row("Settled") = True
            row("New") = True
            row("FIDealer") = ""
            row("Notes") = ""
            row("CshRollOverFlag") = 0
            ' A new placement starts with a one-day tenure, which matches the maturity set below.
            row("Tenure") = 1
            row("Injection") = 0
            row("Total") = 0
            row("TranIncomeAdj") = 0
            row("TranIncome") = 0
            row("TotalCashAvailable") = 0
            row("CashLeft") = 0

            ' Placement and trade dates both default to the back-office business date.
            row("DatePlaced") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            row("TradeDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' Maturity is one working day after the business date, so it agrees with Tenure = 1.
            row("Maturity") = FendarenServices.UtilityService.GetWorkDay(FendarenServices.UtilityService.GetBoBizDate(0, 0), 1, "N/A")
            row("CashType") = "RPC"

            row("qFundCode") = ""

            row("qStockCode") = ""
            row("qIssuerCode") = ""
            row("qIssuerGrpCode") = ""
            row("TranYTM") = 0.0
            ' Rate starts equal to TranYTM, which is 0.0 here.
            row("Rate") = row("TranYTM")
            row("qCPCode") = "N/A"
            row("qTrnCode") = "NP"
            row("qBankAccNo") = "DF"
            row("FoCshAccruedValuation") = 1
            row("CustodianCode") = ""
            row("ExchgRateSF") = 1
            row("CustodianFeeFC") = 0
            row("UnitFaceValue") = 0
            row("qProductType") = "CSH"
            row("PaymentEntity") = ""
            row("SettFlag") = 1
            row("qMasterID") = "N/A"
            row("InterestDue") = 0
            row("Remarks") = ""

            ' If the currency combo is empty, the settlement currency falls back to the global
            ' currency. Otherwise the combo's value is used.
            If CmbCurrency.EditValue = "" Then
                strCurrency = FendarenServices.UtilityService.GetGlobalCurrency()
            Else
                strCurrency = CStr(CmbCurrency.EditValue)
            End If

            row("ProposeDealFlag") = "NO"
            row("SettCurrency") = strCurrency

            row("LimitThreshold") = 0
            row("LimitRuleMax") = 0
            row("LimitTenor") = 0
            ' Veto is a String column, so this stores "False". CheckVeto compares the text against
            ' "True".
            row("Veto") = False
            row("TempTranID") = ""
            row("Buffer") = 0
            row("BufferPercentage") = 0
            row("BufferAbsolute") = 0

            ' The row is added before the binding check, so the count is at least one here and the
            ' grid is always re-initialised. Focus goes to the first row.
            dt.Rows.Add(row)

            If dt.Rows.Count > 0 Then
                InitCMB()
                grdCshTrn.DataSource = dt
                grdCshTrn.ForceInitialize()
                GridView1.BestFitColumns()
                GridView1.FocusedRowHandle = 0
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, _
            "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rounds a cash amount down to a multiple of RoundMultiple, or to two decimals when
    ''' RoundMultiple is 1. If an exception is handled without a rethrow, the function returns 0.
    ''' </summary>
    Private Function GetRoundNum(number As Double) As Double
        Try

            If RoundMultiple = 1 Then
                Return Math.Round(number, 2, MidpointRounding.AwayFromZero)
            End If

            Dim result As Double = 0
            ' CLng rounds the quotient to the nearest whole number. With multiple 1,000, 12,700
            ' gives 12.7, which rounds to 13 and yields 13,000.
            result = CLng(number / RoundMultiple) * RoundMultiple

            ' A result above the input means the quotient rounded up, so one multiple is taken
            ' off. 13,000 becomes 12,000, while 12,345 stays at 12,000. Negative inputs also go
            ' down: -12,300 gives -13,000.
            If result <= number Then
                Return Math.Round(result, 2, MidpointRounding.AwayFromZero)
            ElseIf result > number Then
                Return Math.Round(result - RoundMultiple, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex,
             "PresentationPolicy") = True) Then
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' Reloads start-of-day cash available for each fund, sets each row's cash-left and buffer,
    ''' then carries the balance down through rows of the same fund.
    ''' </summary>
    Private Sub UpdateCashAvailable()
        Try
            Dim dtCurBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim dtPrevBizDate As DateTime = FendarenServices.UtilityService.GetWorkDay(dtCurBizDate, -1, MdlGlobalVariable.g_CurrentCompanyID)

            ' Fetches cash available for all funds in the selected currency on dtBizDate.
            dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, CmbCurrency.Text)

            For countjjji As Integer = 0 To GridView1.RowCount - 1

                For K As Integer = 0 To dtCsh.Rows.Count - 1
                    ' Each grid row is matched to its fund's cash line. CashLeft is that fund's
                    ' full cash minus this row's own Total, before any chaining.
                    If dtCsh(K).Item("qFundCode") = GridView1.GetRowCellValue(countjjji, "qFundCode") Then
                        GridView1.SetRowCellValue(countjjji, "TotalCashAvailable", dtCsh(K).Item("CashAvailable"))

                        GridView1.SetRowCellValue(countjjji, "CashLeft", dtCsh(K).Item("CashAvailable") - GridView1.GetRowCellValue(countjjji, "Total"))
                    End If

                    ' for buffer setting
                    Dim dtCashBufferSetting As New FoCshBufferSettingSdfDataTable
                    ' Buffer settings are looked up by the grid row's fund on each pass of the
                    ' inner loop, whether or not the cash line matched.
                    dtCashBufferSetting = FendarenServices.RadarCashService.GetFoCshBufferSettingByFundCode(GridView1.GetRowCellValue(countjjji, "qFundCode"))

                    If dtCashBufferSetting.Rows.Count > 0 Then
                        GridView1.SetRowCellValue(countjjji, "BufferPercentage", dtCashBufferSetting(0).BufferPercentage)
                        GridView1.SetRowCellValue(countjjji, "BufferAbsolute", dtCashBufferSetting(0).BufferAbsolute)
                        Dim dblTotalNAV As Double = 0.0
                        Dim dtNAV As New BoAAANavTwrrHstDataTable
                        dtNAV = FendarenServices.AccountingService.LoadNAVDatabyFundCodeValueDate(GridView1.GetRowCellValue(countjjji, "qFundCode"), dtLazBizDate)
                        If dtNAV.Rows.Count > 0 Then
                            dblTotalNAV = dtNAV(0).NAV
                        End If
                        ' Buffer takes the smaller of BufferAbsolute and BufferPercentage × NAV,
                        ' and falls back to the other term when the chosen one is not positive.
                        ' With NAV 10,000,000 and a percentage of 0.02, the NAV term is 200,000.
                        ' An absolute of 150,000 gives 150,000, an absolute of 0 gives 200,000,
                        ' and an absolute of 300,000 gives 200,000. If no NAV row exists, NAV is 0
                        ' and so is its term.
                        If GridView1.GetRowCellValue(countjjji, "BufferAbsolute") < (GridView1.GetRowCellValue(countjjji, "BufferPercentage") * dblTotalNAV) Then
                            If GridView1.GetRowCellValue(countjjji, "BufferAbsolute") > 0 Then
                                GridView1.SetRowCellValue(countjjji, "Buffer", GridView1.GetRowCellValue(countjjji, "BufferAbsolute"))
                            Else
                                GridView1.SetRowCellValue(countjjji, "Buffer", (GridView1.GetRowCellValue(countjjji, "BufferPercentage") * dblTotalNAV))
                            End If
                        Else
                            If GridView1.GetRowCellValue(countjjji, "BufferPercentage") > 0 Then
                                GridView1.SetRowCellValue(countjjji, "Buffer", (GridView1.GetRowCellValue(countjjji, "BufferPercentage") * dblTotalNAV))
                            Else
                                GridView1.SetRowCellValue(countjjji, "Buffer", GridView1.GetRowCellValue(countjjji, "BufferAbsolute"))
                            End If
                        End If
                    End If

                Next
            Next

            ' Chains the balances on the table after the grid has been written with each fund's
            ' full cash.
            CalculateCashBalance(dt)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, _
            "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works on the table passed in, not on the field of the same name. For each row, every later
    ''' row of the same fund takes this row's CashLeft as its cash available and subtracts its own
    ''' Total. Because the outer loop runs in order, the nearest earlier row writes last. For
    ''' example, with cash 1,000,000 and Totals of 300,000, 200,000 and 100,000, CashLeft becomes
    ''' 700,000, then 500,000, then 400,000.
    ''' </summary>
    Private Sub CalculateCashBalance(ByRef dt As DataTable)
        Try
            For countjjji As Integer = 0 To dt.Rows.Count - 1
                Dim m As Integer = countjjji + 1

                For count As Integer = m To dt.Rows.Count - 1
                    If dt(count).Item("qFundCode") = dt(countjjji).Item("qFundCode") Then
                        dt(count).Item("TotalCashAvailable") = dt(countjjji).Item("CashLeft")
                        dt(count).Item("CashLeft") = dt(count).Item("TotalCashAvailable") - dt(count).Item("Total")
                    End If
                Next
            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, _
            "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same chaining as CalculateCashBalance, but it follows the grid's row order through GridView1
    ''' rather than the table's row order.
    ''' </summary>
    Private Sub CalculateGridCashBalance()

        Try
            For countjjji As Integer = 0 To GridView1.RowCount - 1
                Dim m As Integer = countjjji + 1

                For count As Integer = m To GridView1.RowCount - 1
                    If GridView1.GetRowCellValue(countjjji, "qFundCode") = GridView1.GetRowCellValue(count, "qFundCode") Then
                        GridView1.SetRowCellValue(count, "TotalCashAvailable", GridView1.GetRowCellValue(countjjji, "CashLeft"))
                        GridView1.SetRowCellValue(count, "CashLeft", GridView1.GetRowCellValue(count, "TotalCashAvailable") - GridView1.GetRowCellValue(count, "Total"))
                    End If
                Next
            Next

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, _
            "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends PlacementDT to the service and does all of the follow-up steps only if the service
    ''' returns True. Nothing happens when the table is empty.
    ''' </summary>
    Private Sub UploadPlacement()
        Try
            If PlacementDT.Rows.Count > 0 Then
                ' Breach approval and breach detail records are saved only after a successful
                ' placement upload.
                If FendarenServices.RadarCashService.UploadCashPlacement(PlacementDT) Then
                    FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTBreachAprTrn)
                    FendarenServices.LimitEngineService.UpdateBreachDetailTrn(DTBreachDetailsTrn)
                    MsgBox(strMsgTotal & PlacementDT.Rows.Count & strMsgUploadedSuccessful)
                    ' Cash is reloaded and re-chained so that remaining balances reflect the
                    ' placements just uploaded.
                    UpdateCashAvailable()
                    CalculateGridCashBalance()
                    chkSelectAll.Checked = False
                    ' Temporary working transactions for the current section are deleted and saved
                    ' before a new section ID is drawn, so the deletion applies to the old ID.
                    Dim dt_temp_trn As New FoTempWorkingTrnDataTable
                    dt_temp_trn = FendarenServices.LimitEngineService.GetFoTempWorkingTrnBySectionID(m_SectionID)
                    For i = 0 To dt_temp_trn.Rows.Count - 1
                        dt_temp_trn(i).Delete()
                    Next
                    FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dt_temp_trn)
                    m_SectionID = FendarenServices.UtilityService.GetFendarenRunNo("SEC")

                    ''Update CashRollOverFlag
                    If PlacedTransDT.Rows.Count > 0 Then
                        ' Each placed transaction marks its grid row as Placed, matched by event
                        ' ID. Only the first matching row is marked.
                        For i = 0 To PlacedTransDT.Rows.Count - 1
                            For countjjji As Integer = 0 To GridView1.RowCount - 1
                                If GridView1.GetRowCellValue(countjjji, "qEventTrxID") = PlacedTransDT(i).Item("qEventTrxID") Then
                                    GridView1.SetRowCellValue(countjjji, "Placed", True)
                                    Exit For
                                End If
                            Next

                            ' The roll-over flag is written back to the position transaction only
                            ' when it is non-zero, recorded under the current user.
                            If PlacedTransDT(i).Item("CshRollOverFlag") <> 0 Then
                                FendarenServices.RadarCashService.UpdatePostionTrnCashRollOverFlagByEventID(PlacedTransDT(i).Item("qEventTrxID"), PlacedTransDT(i).Item("CshRollOverFlag"), SecurityManager.CurrentUser.U_ID)
                            End If
                        Next

                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex,
            "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False as soon as a selected row's Veto text is anything but "True". It returns True
    ''' when every selected row is vetoed or when no row is selected. A handled exception makes it
    ''' return False.
    ''' </summary>
    Private Function CheckVeto() As Boolean
        Try

            'loop checking veto is ticked or not
            For i As Integer = 0 To GridView1.RowCount - 1

                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    Dim VetoValue As String
                    VetoValue = GridView1.GetRowCellValue(i, "Veto").ToString
                    If VetoValue <> "True" Then
                        Return False
                    End If
                End If
            Next

            Return True

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex,
            "PresentationPolicy") = True) Then
                Throw
            End If

        End Try
    End Function

    ''' <summary>
    ''' Sets Breach on each selected row. Unselected rows keep whatever value they already had.
    ''' </summary>
    Private Sub SaveBreachCheck()
        Try
            For y As Integer = 0 To GridView1.RowCount - 1

                If GridView1.GetRowCellValue(y, "Selection") = True Then
                    ' A limit of 0 means there is no limit. The amount check is tested first:
                    ' Total 5,000,000 against LimitRuleMax 4,000,000 is a breach, but against a
                    ' LimitRuleMax of 0 it is not. Because And does not short-circuit, both CDbl
                    ' calls run, so a null cell throws and goes to the handler.
                    If CDbl(GridView1.GetRowCellValue(y, "Total")) > CDbl(GridView1.GetRowCellValue(y, "LimitRuleMax")) And CDbl(GridView1.GetRowCellValue(y, "LimitRuleMax")) <> 0 Then
                        GridView1.SetRowCellValue(y, "Breach", True)
                    ElseIf CDbl(GridView1.GetRowCellValue(y, "Tenure")) > CDbl(GridView1.GetRowCellValue(y, "LimitTenor")) And CDbl(GridView1.GetRowCellValue(y, "LimitTenor")) <> 0 Then
                        GridView1.SetRowCellValue(y, "Breach", True)
                    Else
                        GridView1.SetRowCellValue(y, "Breach", False)
                    End If

                    ' skip limit checking
                    If CBool(FendarenServices.UtilityService.GetDesc("SkipLimitCheck", "aaAAAFundSdf", "qFundCode", GridView1.GetRowCellValue(y, "qFundCode"), "")) = True Then
                        GridView1.SetRowCellValue(y, "Breach", False)
                    End If
                End If
            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex,
             "PresentationPolicy") = True) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Sets the Injection of the rows whose counterparty is in BalanceBank. The amount is the
    ''' lowest cash left for that fund, minus BalanceOption, rounded down by GetRoundNum.
    ''' </summary>
    Private Sub DRAVARELBalance()

        Try
            ' BalanceBank may separate counterparty codes with commas or semicolons. Empty entries
            ' are dropped.
            Dim delimiterChars As [Char]() = {",", ";"}
            Dim BalanceBank_Arr As String()
            BalanceBank_Arr = BalanceBank.Split(delimiterChars, StringSplitOptions.RemoveEmptyEntries)

            ' Runs once per fund; later rows of a fund already handled are skipped, so each fund
            ' passes through the bank loop once.
            Dim doneFunds As New System.Collections.Generic.List(Of String)
            For count As Integer = 0 To dt.Rows.Count - 1
                Dim minCshLeft As Double = 0
                Dim adjcshAvailable As Double = 0
                Dim fundcode As String = dt(count).Item("qFundCode")
                If doneFunds.Contains(fundcode) Then Continue For
                doneFunds.Add(fundcode)
                ' Takes the lowest CashLeft among all of this fund's rows in the table, which
                ' after chaining is usually the last row's balance.
                minCshLeft = dt.Compute("MIN(CashLeft)", "qFundCode='" & fundcode & "'")

                ' For example, with a lowest balance of 1,234,567, a BalanceOption of 200,000 and
                ' a RoundMultiple of 1,000, the result is 1,034,567 rounded down to 1,034,000.
                adjcshAvailable = GetRoundNum(minCshLeft - BalanceOption)

                For count1 As Integer = 0 To GridView1.RowCount - 1

                    If GridView1.GetRowCellValue(count1, "qFundCode") = fundcode _
                        And BalanceBank_Arr.Contains(GridView1.GetRowCellValue(count1, "qCPCode")) Then
                        ' The running amount adds each matching row's existing Injection and keeps
                        ' the sum for the next match. With injections of 0 and then 50,000, the
                        ' rows become 1,034,000 and then 1,084,000.
                        adjcshAvailable += GridView1.GetRowCellValue(count1, "Injection")
                        GridView1.SetRowCellValue(count1, "Injection", adjcshAvailable)
                    End If
                Next
            Next

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex,
              "PresentationPolicy") = True) Then
                Throw
            End If

        End Try
    End Sub
End Class
