' Helpers for pulling cash placement deals from an Excel workbook into the proposed-deal grid's
' data table. GetMaxRecord sizes a worksheet by its filled cells in column A, and releaseObject
' frees the Excel COM objects afterwards. UploadTrans turns one deal's fields into a new table
' row. It builds a security code, looks up its basis, exchange rate and payment location, and
' derives totals and interest. The grid-only columns are added to the shared table the first time
' a row is uploaded.
Imports DevExpress.XtraEditors
Partial Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Function GetMaxRecord(ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer
        Try
            ' CountA counts the non-empty cells in column A, header included. If the exception
            ' policy swallows an error, the function falls through and returns 0.
            Return CType(xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("A:A")), Integer)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub releaseObject(ByVal obj As Object)
        Try
            ' ReleaseComObject drops one reference to the Excel object, and FinalReleaseComObject
            ' then drops any that remain.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect() 'Always call garbage collector after you try to release the com object eventhough you have call explicit dispose above
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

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
                            ByVal sRemarks As String)
        Try

            Dim sSecurityCode As String = ""

            Dim dExhRate As Double

            Dim sBankCode As String = ""
            ' Uses the first counterparty record returned for the institution. If no record comes
            ' back, the index throws and the catch block below handles it.
            sBankCode = FendarenServiceRef.FendarenServices.SDFCashService.GetCshCounterParty(sFinancialInstitution)(0).CshCP
            ' Security code is placement type, settlement currency and bank code joined by
            ' asterisks, for example "P1*C1*B1".
            sSecurityCode = sPlacementType & "*" & sSettCurrency & "*" & sBankCode
            ' The Basis value of the security is later the divisor for the interest calculation,
            ' so a non-numeric value makes this conversion throw.
            Dim dCashLinking As Double = CType(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", sSecurityCode, ""), Double)

            ' A row is only built when the security code exists. Otherwise the user is shown the
            ' unknown code and nothing is added.
            If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qStockCode", sSecurityCode, "aaAAASecuritySdf", "") = True Then

                If sPlacementType.Substring(0, 3) = "FDI" Or sPlacementType.Substring(0, 3) = "FDC" Then
                End If

                Dim iEntity As Integer = 0
                ' The fund's FXSource value is passed as the entity argument of the rate lookup.
                iEntity = CInt(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFundCode, ""))
                ' The exchange rate is taken on the trade date from the fund's currency to the
                ' security's currency.
                dExhRate = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(dtTradeDate, FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(sFundCode), FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(sSecurityCode), 1, "F", 3, "", "", iEntity)

                Dim drCsh As DataRow
                ' The typed row stays detached until it is added at the end, so a failure part-way
                ' leaves the table unchanged.
                drCsh = dt.NewpBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow

                ' Only "Selection" is checked, so the grid columns are added together and just
                ' once per table.
                If dt.Columns.Contains("Selection") = False Then
                    dt.Columns.Add(New DataColumn("Selection", GetType(Boolean)))
                    dt.Columns.Add(New DataColumn("Tenure", GetType(System.Int32)))
                    dt.Columns.Add(New DataColumn("Injection", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("Total", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("TranIncomeAdj", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("CashLeft", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("DatePlaced", GetType(Date)))
                    dt.Columns.Add(New DataColumn("CashType", GetType(String)))
                    dt.Columns.Add(New DataColumn("FIDealer", GetType(String)))
                    dt.Columns.Add(New DataColumn("Rate", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("New", GetType(Boolean)))
                    dt.Columns.Add(New DataColumn("InterestDue", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("ValueDate", GetType(Date)))
                    dt.Columns.Add(New DataColumn("LastProfit", GetType(Decimal)))
                    dt.Columns.Add(New DataColumn("FinancialInstitution", GetType(String)))
                    dt.Columns.Add(New DataColumn("Remarks", GetType(String)))
                    dt.Columns.Add(New DataColumn("RolloverFlag", GetType(Integer)))
                End If

                drCsh("Selection") = False
                drCsh("New") = True
                drCsh("FIDealer") = sFIDealer
                drCsh("Tenure") = iTenor
                ' Money amounts are rounded to two decimals with midpoints moved away from zero.
                drCsh("Injection") = Math.Round(GetRoundNum(dAmount), 2, MidpointRounding.AwayFromZero)
                drCsh("qStockCode") = sSecurityCode
                drCsh("TranIncomeAdj") = 0
                ' The placed and purchase dates are today's business date, while the value date is
                ' the deal's trade date.
                drCsh("DatePlaced") = dtTodayBizDate
                drCsh("PurchaseDate") = drCsh("DatePlaced")
                drCsh("ValueDate") = dtTradeDate
                drCsh("MaturityDate") = dtMaturityDate
                drCsh("CashType") = sPlacementType
                drCsh("qFundCode") = sFundCode
                ' The rate arrives as a percentage and is stored as a fraction, so 4 becomes 0.04.
                drCsh("PurchaseYTM") = dRate / 100
                drCsh("Rate") = drCsh("PurchaseYTM")
                drCsh("FinancialInstitution") = sFinancialInstitution
                drCsh("qProductType") = "CSH"
                drCsh("qBankAccNo") = sBankAccNo
                drCsh("ExchgRate") = dExhRate
                drCsh("UnitFaceValue") = Math.Round(GetRoundNum(dMaturityPrinciple), 2, MidpointRounding.AwayFromZero)
                drCsh("PaymentEntityLoc") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", sFundCode, "")
                drCsh("LastProfit") = Math.Round(GetRoundNum(dMaturityProfit), 2, MidpointRounding.AwayFromZero)
                drCsh("qMasterID") = "N/A"
                drCsh("Remarks") = sRemarks
                ' Total is injection plus maturity principal plus maturity profit.
                drCsh("Total") = drCsh("Injection") + drCsh("UnitFaceValue") + drCsh("LastProfit")
                ' Interest uses the percentage rate, not the fraction. For example, Total 1000,
                ' rate 4, tenure 30 and basis 360 give 1000 × 4 × 30 / 360 = 333.33. This
                ' Math.Round uses the default banker's rounding.
                drCsh("InterestDue") = Math.Round((((drCsh("Total") * dRate) * drCsh("Tenure")) / dCashLinking), 2)
                drCsh("RolloverFlag") = iCshRollOverFlag
                drCsh("FoCshProposeAccruedValuation") = iAccruedValuation
                dt.Rows.Add(drCsh)
            Else
                MsgBox(strMsgSecurityCodeNotFound & "  -  " & sSecurityCode)
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown to the caller or handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
