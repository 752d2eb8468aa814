' Prepares cash placement data for the back-office cash placement screen: it builds new placement
' rows in the grid's table, computes each issuer group's share of total deposits, counts worksheet
' rows, and keeps the limit engine's temporary working transactions in step. UploadTrans composes
' a stock code from placement type, currency and counterparty, fills one grid row with rounded
' amounts, limit results, a cash buffer and remaining cash, and appends it. GlobalLimit reads the
' grid table `dt` and sums only rows whose Selection flag is true. InsertRunTimeLimit creates or
' updates a temporary limit transaction and hands its ID back through a ByRef argument;
' RemoveRunTimeLimit deletes every row stored under that ID.
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Returns one row per issuer group: TotalDeposit is existing holdings plus selected grid
    ''' totals, and GlobalLimit is that amount divided by the grand total dAmount. Example: holdings
    ''' A=300 and B=200, selected grid totals A=100 and C=50 give dAmount 650. The shares are A
    ''' 400/650, B 200/650 and C 50/650. Returns Nothing when the exception policy swallows an
    ''' error.
    ''' </summary>
    Private Function GlobalLimit() As DataTable
        Try
            Dim dtGLT As New RS_RadarCash.DsProCshBo.sp_GenGlobalLimitDataTable
            ' Holdings are loaded for the back-office business date returned by GetBoBizDate(0,
            ' 0).
            dtGLT = FendarenServices.RadarCashService.GetGlobalLimit(FendarenServices.UtilityService.GetBoBizDate(0, 0))
            ' Compute returns DBNull when no rows match, so each sum falls back to 0.0.
            ' Concatenating True produces the filter text "Selection=True".
            Dim dAmount As Double = IIf(IsDBNull(dtGLT.Compute("SUM(TotalHoldingMVFC)", "")), 0.0, dtGLT.Compute("SUM(TotalHoldingMVFC)", "")) + IIf(IsDBNull(dt.Compute("SUM(Total)", "Selection=" & True & "")), 0.0, dt.Compute("SUM(Total)", "Selection=" & True & ""))
            Dim dtLmt As New DataTable
            Dim ColKey As New DataColumn("qIssuerGrpCode", GetType(System.String))
            dtLmt.Columns.Add(ColKey)
            dtLmt.Columns.Add(New DataColumn("TotalDeposit", GetType(Double)))
            dtLmt.Columns.Add(New DataColumn("GlobalLimit", GetType(Decimal)))
            ' The primary key on qIssuerGrpCode makes a second row for the same group throw on
            ' Rows.Add. The key also lets the second loop test membership with Rows.Contains.
            dtLmt.Constraints.Add("key", ColKey, True)

            For Each objRow As RS_RadarCash.DsProCshBo.sp_GenGlobalLimitRow In dtGLT.Rows
                Dim objnew As DataRow = dtLmt.NewRow
                objnew("qIssuerGrpCode") = objRow.qIssuerGrpCode
                ' The holdings sum is left unguarded because the group was just read from dtGLT.
                ' Only the grid-side sum can be DBNull here.
                objnew("TotalDeposit") = dtGLT.Compute("SUM(TotalHoldingMVFC)", "qIssuerGrpCode=" & "'" & objRow.qIssuerGrpCode & "'") + IIf(IsDBNull(dt.Compute("SUM(Total)", "qIssuerGrpCode=" & "'" & objRow.qIssuerGrpCode & "'" & " and Selection=" & True & "")), 0.0, dt.Compute("SUM(Total)", "qIssuerGrpCode=" & "'" & objRow.qIssuerGrpCode & "'" & " and Selection=" & True & ""))

                objnew("GlobalLimit") = objnew("TotalDeposit") / dAmount
                dtLmt.Rows.Add(objnew)
            Next
            ' This second pass adds groups that appear only in selected grid rows, with no
            ' existing holding. Contains skips groups already added, including ones added earlier
            ' in this same loop.
            For Each objRow As RS_CashService.DsProCshBo.pBoCshDownloadMaturityRow In dt.Rows
                If objRow("Selection") = True And Not dtLmt.Rows.Contains(objRow.qIssuerGrpCode) Then
                    Dim objnew As DataRow = dtLmt.NewRow
                    objnew("qIssuerGrpCode") = objRow.qIssuerGrpCode
                    objnew("TotalDeposit") = dt.Compute("SUM(Total)", "qIssuerGrpCode=" & "'" & objRow.qIssuerGrpCode & "'" & " and Selection=" & True & "")
                    ' TotalDeposit may hold DBNull if the group's totals are null, so 0 is used
                    ' before dividing.
                    objnew("GlobalLimit") = IIf(IsDBNull(objnew("TotalDeposit")), 0D, objnew("TotalDeposit")) / dAmount
                    dtLmt.Rows.Add(objnew)
                End If
            Next
            Return dtLmt
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Return Nothing
            End If
        End Try
    End Function


    ''' <summary>
    ''' WorksheetFunction.CountA counts the non-empty cells in column A, so the result matches the
    ''' row count only when column A has no gaps. If the policy swallows an error, the function ends
    ''' with no Return and yields the Integer default 0.
    ''' </summary>
    Private Function GetMaxRecord(ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer
        Try
            Return xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A:A"))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Builds one new placement row in the grid's DataTable and appends it, but only if the
    ''' composed stock code exists in the security table. Otherwise the user gets a message and
    ''' nothing is added. It also replaces dtCsh with fresh cash-available data for the currency
    ''' chosen in CmbCurrency.
    ''' </summary>
    Private Sub UploadTrans(ByVal sFundCode As String, _
                            ByVal dRate As Double, _
                            ByVal iTenor As Integer, _
                            ByVal dtTradeDate As Date, _
                            ByVal dtMaturityDate As Date, _
                            ByVal sFinancialInstitution As String, _
                            ByVal sPlacementType As String, _
                            ByVal dAmount As Double, _
                            ByVal sFIDealer As String, _
                            ByVal sBankAccNo As String, _
                            ByVal sSettCurrency As String, _
                            ByVal iCshRollOverFlag As Integer, _
                            ByVal dMaturityPrinciple As Double, _
                            ByVal dMaturityProfit As Double, _
                            ByVal iAccruedValuation As Integer, _
                            ByVal dRemarks As String)

        Try
            Dim sTrnCode As String = ""
            Dim sStkCode As String = ""
            Dim sCshCP As String = ""

            Dim objNewRow As DataRow = CType(grdCshTrn.DataSource, DataTable).NewRow
            dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, CmbCurrency.Text)
            ' Only the first counterparty record returned for the institution is used.
            sCshCP = FendarenServices.SDFCashService.GetCshCounterParty(sFinancialInstitution)(0).CshCP
            ' Stock codes take the form type*currency*counterparty. For example, "FDC", "SGD" and
            ' "CP1" give "FDC*SGD*CP1".
            sStkCode = sPlacementType & "*" & sSettCurrency & "*" & sCshCP

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", sStkCode, "aaAAASecuritySdf", "") Then
                ' Substring(0, 3) requires sPlacementType to be at least three characters. Types
                ' starting with FDI or FDC are booked as FP, and every other type as RP.
                If sPlacementType.Substring(0, 3) = "FDI" Or sPlacementType.Substring(0, 3) = "FDC" Then
                    sTrnCode = "FP"
                Else
                    sTrnCode = "RP"
                End If
                Dim iFXSource As Integer = 0
                iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFundCode, "")

                ' The rate converts from the fund's currency to the stock's currency on the trade
                ' date, using the FX source configured for the fund.
                Dim dExRateToSGD As Double = FendarenServices.UtilityService.GetExchangeRate(dtTradeDate, FendarenServices.UtilityService.GetFundCurrency(sFundCode), FendarenServices.UtilityService.GetStockCurrency(sStkCode), 1, "F", 3, "", "", iFXSource)

                objNewRow("qEventTrxID") = FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                objNewRow("qTrnCode") = sTrnCode
                objNewRow("qProductType") = "CSH"
                objNewRow("qFundCode") = sFundCode
                objNewRow("qStockCode") = sStkCode
                objNewRow("UnitFaceValue") = Math.Round(dMaturityPrinciple, 2, MidpointRounding.AwayFromZero)
                objNewRow("TranIncome") = Math.Round(dMaturityProfit, 2, MidpointRounding.AwayFromZero)
                objNewRow("TranYTM") = 0
                objNewRow("CshRolloverFlag") = iCshRollOverFlag
                objNewRow("FoCshAccruedValuation") = iAccruedValuation
                objNewRow("SettCurrency") = sSettCurrency
                objNewRow("CustodianCode") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", sFundCode, "")
                objNewRow("qCPCode") = sFinancialInstitution
                objNewRow("CustodianFeeFC") = 0
                objNewRow("ExchgRateSF") = dExRateToSGD
                objNewRow("PaymentEntity") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", sFundCode, "")
                objNewRow("qBankAccNo") = sBankAccNo
                objNewRow("SettFlag") = True
                objNewRow("qIssuerCode") = ""
                objNewRow("qIssuerGrpCode") = ""
                objNewRow("qMasterID") = ""
                objNewRow("Selection") = True
                objNewRow("Tenure") = iTenor
                ' With no rollover, the whole rounded amount is new money. On rollover, the
                ' maturing principal and profit are reinvested, so only the excess counts as
                ' injection. Example: amount 1,000,000, principal 900,000 and profit 5,000 give an
                ' injection of 95,000.
                If iCshRollOverFlag = 0 Then
                    objNewRow("Injection") = Math.Round(GetRoundNum(dAmount), 2, MidpointRounding.AwayFromZero)
                Else
                    objNewRow("Injection") = Math.Round(dAmount - dMaturityPrinciple - dMaturityProfit, 2, MidpointRounding.AwayFromZero)
                End If
                objNewRow("Total") = Math.Round(GetRoundNum(dAmount), 2, MidpointRounding.AwayFromZero)

                objNewRow("TranIncomeAdj") = 0
                objNewRow("TotalCashAvailable") = 0
                objNewRow("CashLeft") = 0
                objNewRow("DatePlaced") = dtTradeDate
                objNewRow("Maturity") = dtMaturityDate
                objNewRow("CashType") = sPlacementType
                objNewRow("Settled") = True
                objNewRow("Placed") = False
                objNewRow("FIDealer") = sFIDealer
                objNewRow("Rate") = dRate
                objNewRow("New") = True
                objNewRow("Breach") = False
                objNewRow("Notes") = ""
                objNewRow("Approved") = False
                objNewRow("TradeDate") = dtTradeDate
                objNewRow("Remarks") = dRemarks
                ' Basis is the day-count divisor looked up for this cash security.
                Dim dBasis As Double = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", sStkCode, "")
                ' Rate is a percentage, so the formula divides by 100. Example: Total 1,000,000,
                ' rate 3.5, tenure 90 and basis 365 give 315,000,000 / 36,500 = 8,630.14.
                objNewRow("InterestDue") = Math.Round(((objNewRow("Total") * dRate) * objNewRow("Tenure")) / (dBasis * 100), 2)
                objNewRow("ProposeDealFlag") = False

                'run time limit
                Dim iLimitTenor As Integer = 0
                Dim sVeto As String = ""
                Dim dLimitThreshold As Double = 0
                Dim dLimitRuleMax As Double = 0
                ' The limit check runs per fund and stock code. Whatever values the call leaves in
                ' sVeto, iLimitTenor, dLimitThreshold and dLimitRuleMax are copied onto the row
                ' below.
                FendarenServices.LimitEngineService.GetLimit_Cash(objNewRow("qFundCode").ToString, objNewRow("qStockCode").ToString, sVeto, iLimitTenor, dLimitThreshold, dLimitRuleMax, objNewRow("TempTranID").ToString)
                objNewRow("Veto") = sVeto
                objNewRow("LimitTenor") = iLimitTenor
                objNewRow("LimitThreshold") = dLimitThreshold
                objNewRow("LimitRuleMax") = dLimitRuleMax
                objNewRow("TempTranID") = ""

                'Upload Buffer
                Dim dtBuffer As New RS_RadarCash.DsProCshFo.FoCshBufferSettingSdfDataTable
                dtBuffer = FendarenServices.RadarCashService.GetFoCshBufferSettingByFundCode(objNewRow("qFundCode"))
                ' Without a buffer setting for the fund, all three buffer columns are zeroed.
                If dtBuffer.Rows.Count > 0 Then
                    objNewRow("BufferPercentage") = dtBuffer.Item(0).BufferPercentage
                    objNewRow("BufferAbsolute") = dtBuffer.Item(0).BufferAbsolute
                    Dim dNAV As Double = 0
                    Dim dtNAV As New RS_Accounting.DsProGenBo.BoAAANavTwrrHstDataTable
                    ' NAV stays 0 when no NAV row exists for the fund on dtLazBizDate. In that
                    ' case any percentage-based buffer becomes 0.
                    dtNAV = FendarenServices.AccountingService.LoadNAVDatabyFundCodeValueDate(objNewRow("qFundCode"), dtLazBizDate)
                    If dtNAV.Rows.Count > 0 Then dNAV = Convert.ToDouble(dtNAV.Item(0).NAV)


                    ' The smaller of the absolute buffer and the percentage of NAV is chosen,
                    ' provided it is positive. Otherwise the other value is used. Example:
                    ' absolute 50,000, percentage 0.02 and NAV 10,000,000 give 200,000 by
                    ' percentage, so the buffer is 50,000. With absolute 0, the buffer would be
                    ' 200,000.
                    If objNewRow("BufferAbsolute") < objNewRow("BufferPercentage") * dNAV Then
                        If objNewRow("BufferAbsolute") > 0 Then
                            objNewRow("Buffer") = objNewRow("BufferAbsolute")
                        Else
                            objNewRow("Buffer") = objNewRow("BufferPercentage") * dNAV
                        End If
                    Else
                        If objNewRow("BufferPercentage") > 0 Then
                            objNewRow("Buffer") = objNewRow("BufferPercentage") * dNAV
                        Else
                            objNewRow("Buffer") = objNewRow("BufferAbsolute")
                        End If
                    End If
                Else
                    objNewRow("Buffer") = 0
                    objNewRow("BufferAbsolute") = 0
                    objNewRow("BufferPercentage") = 0
                End If
                ' A row from NewRow is detached until added. Adding it only after every column is
                ' set means the table never holds a half-filled row.
                If objNewRow.RowState = DataRowState.Detached Then objNewRow.Table.Rows.Add(objNewRow)


                ' The fund code is quoted directly into the filter text.
                Dim sCriteria As String = "qFundCode='" & sFundCode & "'"

                If dtCsh.Select(sCriteria).Length > 0 Then
                    ' The first matching fund row supplies the cash available. CashLeft is that
                    ' amount minus this placement's Total. When no row matches, both columns keep
                    ' the 0 set earlier.
                    objNewRow("TotalCashAvailable") = dtCsh.Select(sCriteria)(0).Item("CashAvailable")
                    objNewRow("CashLeft") = objNewRow("TotalCashAvailable") - objNewRow("Total")
                End If
            Else
                MsgBox(strMsgSecurityCodeNotFound & "  -  " & sStkCode)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates or updates the limit engine's temporary working transaction for a fund and stock
    ''' pair. After saving, it writes the row's temp ID back into v_sTempTranID so later calls
    ''' update the same record.
    ''' </summary>
    Private Sub InsertRunTimeLimit(ByVal v_sFundCode As String, _
                                ByVal v_sStockCode As String, _
                                ByVal v_dNetProceed As Double, _
                                ByVal v_dExchangeRate As Double, _
                                ByRef v_sTempTranID As String)
        Try
            ' Each code is looked up against its master table and cleared when the lookup does not
            ' return it unchanged. Either one failing makes the whole method do nothing.
            If v_sFundCode <> FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", v_sFundCode, "").ToString Then v_sFundCode = ""
            If v_sStockCode <> FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", v_sStockCode, "").ToString Then v_sStockCode = ""
            If v_sFundCode <> "" And v_sStockCode <> "" Then
                Dim dtFoTempWorkingTrn As New RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable
                dtFoTempWorkingTrn = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByTempTrnID(v_sTempTranID)
                Dim objRow As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnRow
                ' The rate stays 1 unless both codes are valid. Otherwise it converts from fund
                ' currency to stock currency on dtBizDate, using the fund's FX source.
                Dim dExchangeRateToSGD As Double = 1
                If v_sFundCode <> "" Then
                    If v_sStockCode <> "" Then dExchangeRateToSGD = FendarenServices.UtilityService.GetExchangeRate(dtBizDate, FendarenServices.UtilityService.GetFundCurrency(v_sFundCode), FendarenServices.UtilityService.GetStockCurrency(v_sStockCode), 1, "F", 3, "", "", FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", v_sFundCode, ""))
                End If

                ' An existing temp row keeps its section, trade code and keying user; only the
                ' fund, stock, amounts and rate are refreshed. A new row gets a fresh TID run
                ' number, product CSH, trade code RP and the current user.
                If dtFoTempWorkingTrn.Rows.Count > 0 Then
                    objRow = dtFoTempWorkingTrn.Item(0)
                    objRow.qFundCode = v_sFundCode
                    objRow.qStockCode = v_sStockCode
                    objRow.OrderCost = v_dNetProceed
                    objRow.NetProceed = v_dNetProceed
                    objRow.ExchgRateSF = dExchangeRateToSGD
                Else
                    objRow = dtFoTempWorkingTrn.NewFoTempWorkingTrnRow
                    objRow.qSectionID = m_SectionID
                    objRow.qTempTrnID = FendarenServices.UtilityService.GetFendarenRunNo("TID")
                    objRow.qProductType = "CSH"
                    objRow.qFundCode = v_sFundCode
                    objRow.qStockCode = v_sStockCode
                    objRow.qTrnCode = "RP"
                    objRow.OrderCost = v_dNetProceed
                    objRow.NetProceed = v_dNetProceed
                    objRow.ExchgRateSF = dExchangeRateToSGD
                    objRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtFoTempWorkingTrn.Rows.Add(objRow)
                End If
                ' Item(0) is the row just updated or added. Its ID is returned through the ByRef
                ' argument before the table is sent to the service.
                If dtFoTempWorkingTrn.Rows.Count > 0 Then
                    v_sTempTranID = dtFoTempWorkingTrn.Item(0).qTempTrnID
                    FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtFoTempWorkingTrn)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marks every temporary working row under the given ID as deleted, then sends the table back
    ''' so the service removes them. An unknown ID finds no rows, and nothing is sent.
    ''' </summary>
    Private Sub RemoveRunTimeLimit(ByVal v_sTempTranID As String)
        Try
            Dim dtFoTempWorkingTrn As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByTempTrnID(v_sTempTranID)
            If dtFoTempWorkingTrn.Rows.Count > 0 Then
                For i As Integer = 0 To dtFoTempWorkingTrn.Rows.Count - 1
                    ' Delete marks each fetched row as Deleted but keeps it in the collection, so
                    ' the indices stay valid through the loop.
                    dtFoTempWorkingTrn.Item(i).Delete()
                Next
                FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtFoTempWorkingTrn)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
