' Reloads the cash maturity grid for the current business date and currency. Maturing cash
' transactions, fund cash availability and deals proposed to mature today are downloaded. The code
' then adds working columns to the downloaded table and fills each row with defaults and derived
' amounts such as total, interest due, cash left and buffer. The whole table goes through the
' batch limit check before binding, and the batchupload flag decides how the grid is bound. Issuer
' failures are collected during the loop and shown after binding, and exceptions are passed to the
' presentation policy.
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "General"
    Sub GridBinding()
        Try
            'Gridview
            grdCshTrn.DataSource = Nothing
            dt.Rows.Clear()
            Dim strSecDesc As String
            ' An empty combo selection is passed to the service as Nothing rather than as a
            ' string, and the fund and trustee filters below follow the same rule.
            If Convert.ToString(CmbFI.EditValue).Length > 0 Then
                strSecDesc = Convert.ToString(CmbFI.EditValue)
            Else
                strSecDesc = Nothing
            End If

            Dim strFundCode As String
            If Convert.ToString(cmbFundCode.EditValue).Length > 0 Then
                strFundCode = Convert.ToString(cmbFundCode.EditValue)
            Else
                strFundCode = Nothing
            End If

            Dim strTrustee As String
            If Convert.ToString(cmbTrustee.EditValue).Length > 0 Then
                strTrustee = Convert.ToString(cmbTrustee.EditValue)
            Else
                strTrustee = Nothing
            End If

            ' The same business date is passed for both the start and the end of the range, with
            ' dtLazBizDate as a further date argument.
            dt = ConvertTableSerialization("CASH", CashService.DownloadMaturity(CmbCurrency.Text, dtBizDate, dtBizDate, dtLazBizDate, strSecDesc, strFundCode, strTrustee, FendarenServiceRef.SecurityManager.CurrentUser.U_ID))
            dtCsh = FendarenServiceRef.FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, CmbCurrency.Text)
            dtProposeDeal = FendarenServiceRef.FendarenServices.RadarCashService.GetCshProposeDealMatureToday(dtBizDate, dtLazBizDate, CmbCurrency.Text)
            ' These columns are not in the downloaded data, so they must exist before the loop
            ' below writes to them.
            dt.Columns.Add(New DataColumn("Selection", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("Tenure", GetType(Integer)))
            dt.Columns.Add(New DataColumn("Injection", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("Total", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("TranIncomeAdj", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("TotalCashAvailable", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("CashLeft", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("DatePlaced", GetType(Date)))
            dt.Columns.Add(New DataColumn("Maturity", GetType(Date)))

            '14.5.2018
            dt.Columns.Add(New DataColumn("CashType", GetType(String)))
            dt.Columns.Add(New DataColumn("Settled", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("Placed", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("FIDealer", GetType(String)))
            dt.Columns.Add(New DataColumn("Rate", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("New", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("Breach", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("Notes", GetType(String)))
            dt.Columns.Add(New DataColumn("Approved", GetType(Boolean)))
            dt.Columns.Add(New DataColumn("InterestDue", GetType(Decimal)))
            dt.Columns.Add(New DataColumn("ProposeDealFlag", GetType(String)))
            dt.Columns.Add(New DataColumn("Remarks", GetType(String)))
            dt.Columns.Add(New DataColumn("Veto", GetType(String)))
            dt.Columns.Add(New DataColumn("LimitTenor", GetType(Double)))
            dt.Columns.Add(New DataColumn("LimitThreshold", GetType(Double)))
            dt.Columns.Add(New DataColumn("LimitRuleMax", GetType(Double)))
            dt.Columns.Add(New DataColumn("TempTranID", GetType(String)))
            dt.Columns.Add(New DataColumn("FoCshAccruedValuation", GetType(Integer)))
            dt.Columns.Add(New DataColumn("Buffer", GetType(Decimal)))


            Dim strMsgIssuerFailed As String
            ' This starting value is a sentinel: the check after binding shows the message only if
            ' the loop appended at least one failed issuer line.
            strMsgIssuerFailed = "aaAAAIssuerSdf"
            For i As Integer = 0 To dt.Rows.Count - 1
                dt(i)("Selection") = False
                dt(i)("Placed") = False
                dt(i)("New") = False
                dt(i)("Breach") = False
                dt(i)("Approved") = False
                dt(i)("FIDealer") = ""
                dt(i)("Notes") = ""
                ' SettFlag 0 means unsettled, and every other value, including 1, is treated as
                ' settled.
                If dt(i)("SettFlag") = 0 Then
                    dt(i)("Settled") = False
                ElseIf dt(i)("SettFlag") = 1 Then
                    dt(i)("Settled") = True
                Else
                    dt(i)("Settled") = True
                End If

                dt(i)("qBankAccNo") = dt(i)("qBankAccNo")
                dt(i)("Tenure") = 1
                dt(i)("Injection") = 0.0
                dt(i)("DatePlaced") = dt(i)("TradeDate")
                ' Tenure defaults to 1, so a trade dated the 10th gets a maturity of the 11th.
                dt(i)("Maturity") = DateAdd(DateInterval.Day, dt(i)("Tenure"), dt(i)("DatePlaced"))

                dt(i)("TranIncomeAdj") = 0
                dt(i)("TotalCashAvailable") = 0
                dt(i)("CashLeft") = 0
                dt(i)("FoCshAccruedValuation") = dt(i)("CshTrnAccruedValuation")
                If bIncludeInterest = True Then
                    ' With interest, Total is face value plus the absolute income, so a negative
                    ' TranIncome still adds to it, and the result is rounded to 2 decimals away
                    ' from zero.
                    dt(i)("Total") = Math.Round(GetRoundNum(dt(i)("UnitFaceValue") + Math.Abs(dt(i)("TranIncome"))), 2, MidpointRounding.AwayFromZero)
                ElseIf bIncludeInterest = False Then
                    dt(i)("Total") = Math.Round(GetRoundNum(dt(i)("UnitFaceValue")), 2, MidpointRounding.AwayFromZero)
                End If
                dt(i)("CashType") = Strings.Left(dt(i)("qStockCode").ToString(), 3)
                Dim intBasis As Double = 0
                ' Rows without a stock code use a 365-day basis, and all others look their basis
                ' up by stock code.
                If dt(i)("qStockCode") = "" Then
                    intBasis = 365
                Else
                    intBasis = UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dt(i)("qStockCode"), "")
                End If
                ' This must run before TranYTM is scaled below. For example, a Total of 1,000,000
                ' at a TranYTM of 0.035 for 1 day on basis 365 gives 95.89.
                dt(i)("InterestDue") = Math.Round(((dt(i)("Total") * dt(i)("TranYTM")) * dt(i)("Tenure")) / intBasis, 2)

                dt(i)("TranYTM") = CDbl(dt(i)("TranYTM") * 100)   'Multiply by 100 for to make it look better.
                ' Rate therefore holds the percentage, for example 3.5 rather than 0.035.
                dt(i)("Rate") = CDbl(dt(i)("TranYTM"))
                Dim strCsh As String
                ' One fund-code filter serves both the availability table and the proposed deal
                ' table, and only the first matching row of each is used.
                strCsh = "qFundCode='" & dt(i)("qFundCode") & "'"
                If dtCsh.Select(strCsh).Length > 0 Then
                    dt(i)("TotalCashAvailable") = dtCsh.Select(strCsh)(0)("CashAvailable")
                    ' Funds with no availability row keep 0 in both TotalCashAvailable and
                    ' CashLeft.
                    dt(i)("CashLeft") = dt(i)("TotalCashAvailable") - dt(i)("Total")
                End If

                If dtProposeDeal.Select(strCsh).Length > 0 Then
                    ' Only the first proposed deal for the fund is compared. A matching master ID
                    ' sets Injection to minus Total, so that the maturing amount is offset.
                    If dt(i)("qMasterID") = dtProposeDeal.Select(strCsh)(0)("qMasterID") Then
                        dt(i)("ProposeDealFlag") = "YES"
                        dt(i)("Injection") = -dt(i)("Total")
                    Else
                        dt(i)("ProposeDealFlag") = "NO"
                    End If
                Else
                    dt(i)("ProposeDealFlag") = "NO"
                End If
                dt(i)("Remarks") = ""
                dt(i)("Veto") = False
                dt(i)("LimitTenor") = 0
                dt(i)("LimitThreshold") = 0
                dt(i)("LimitRuleMax") = 0
                dt(i)("TempTranID") = "N/A"
                If dt(i)("qIssuerGrpCode").ToString = "Failed" Then
                    strMsgIssuerFailed = strMsgIssuerFailed & vbCrLf & MYLanguage.Str_MsgIssuerFailed1 & dt(i)("qCPCode") & MYLanguage.Str_MsgIssuerFailed2
                End If
                Dim dblNAV As Double
                dblNAV = 0
                Dim dtNav As New FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAANavTwrrHstDataTable
                ' The NAV is fetched per row for the fund at dtLazBizDate and stays 0 when no row
                ' is returned.
                dtNav = AccountingService.LoadNAVDatabyFundCodeValueDate(dt(i)("qFundCode"), dtLazBizDate)
                If dtNav.Rows.Count > 0 Then
                    dblNAV = dtNav(0).NAV
                End If

                ' With an absolute buffer of 50,000, a percentage of 0.02 and a NAV of 1,000,000,
                ' the percentage buffer is 20,000. Because 50,000 is not below it and the
                ' percentage is positive, Buffer becomes 20,000.
                If dt(i)("BufferAbsolute") < dt(i)("BufferPercentage") * dblNAV Then
                    If dt(i)("BufferAbsolute") > 0 Then
                        dt(i)("Buffer") = dt(i)("BufferAbsolute")
                    Else
                        dt(i)("Buffer") = dt(i)("BufferPercentage") * dblNAV
                    End If
                ElseIf dt(i)("BufferPercentage") > 0 Then
                    dt(i)("Buffer") = dt(i)("BufferPercentage") * dblNAV
                Else
                    dt(i)("Buffer") = dt(i)("BufferAbsolute")
                End If

            Next

            ' The whole table is passed once after every row has been prepared.
            LimitEngineService.GetLimit_Batch_Cash(dt)
            If dt.Rows.Count > 0 Then
                ' In batch mode, balances are still calculated, but the rows are then cleared, so
                ' the grid binds an empty table that keeps its columns. The flag is reset so that
                ' the next call binds normally.
                If batchupload = True Then ' force binding alone
                    CalculateCashBalance(dt) ' added 03.12.2021
                    dt.Clear()
                    '14.5.2018
                    grdCshTrn.DataSource = dt
                    grdCshTrn.ForceInitialize()
                    InitCMB()
                    btnSettlement.Enabled = True
                    chkSelectAll.Checked = False
                    batchupload = False
                Else
                    CalculateCashBalance(dt) ' added 03.12.2021
                    grdCshTrn.DataSource = dt
                    grdCshTrn.ForceInitialize()
                    InitCMB()
                    btnSettlement.Enabled = True
                    chkSelectAll.Checked = False
                End If
            Else
                ' When nothing matures, batch mode binds the empty table silently, while
                ' interactive mode only shows the no-record message.
                If batchupload = True Then
                    grdCshTrn.DataSource = dt
                    grdCshTrn.ForceInitialize()
                    batchupload = False
                Else
                    MsgBox(strMsgNoMaturityRecord)
                End If
            End If
            If strMsgIssuerFailed <> "aaAAAIssuerSdf" Then
                MsgBox(strMsgIssuerFailed)
            End If

            ' Column widths are refitted on every path that reaches this line without an
            ' exception.
            GridView1.BestFitColumns()
        Catch ex As Exception
            ' The policy decides whether the exception is rethrown to the caller or swallowed
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

End Class
