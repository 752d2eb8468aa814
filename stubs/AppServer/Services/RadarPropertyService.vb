' Stand-in for the application server's RadarPropertyService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarProperty

Namespace Services

    Partial Public Class RadarPropertyService
        Implements IRadarPropertyService

        Public Function GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(ByVal FundCode As String, ByVal PropertyCode As String, ByVal ExpensesCode As String) As dsProProFo.aaProExpensesPdfDataTable Implements IRadarPropertyService.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode
            Return Filtered(New dsProProFo.aaProExpensesPdfDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetaaProParcelSdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProParcelPdfDataTable Implements IRadarPropertyService.GetaaProParcelSdfByStockCode
            Return Filtered(New dsProProFo.aaProParcelPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetaaProParcelSdfByStockCode_ParcelCode(ByVal StockCode As String, ByVal ParcelCode As String) As dsProProFo.aaProParcelPdfDataTable Implements IRadarPropertyService.GetaaProParcelSdfByStockCode_ParcelCode
            Return Filtered(New dsProProFo.aaProParcelPdfDataTable, "qStockCode", StockCode, "qParcelCode", ParcelCode)
        End Function

        Public Function GetaaProSecurityPdfByStockCode(ByVal StockCode As String) As dsProProFo.aaProSecurityPdfDataTable Implements IRadarPropertyService.GetaaProSecurityPdfByStockCode
            Return Filtered(New dsProProFo.aaProSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBoProExpPaymentTrnByStockCode(ByVal StockCode As String) As dsProProFo.BoProExpPaymentTrnDataTable Implements IRadarPropertyService.GetBoProExpPaymentTrnByStockCode
            Return Filtered(New dsProProFo.BoProExpPaymentTrnDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBoProExpPaymentTrnByTrxID(ByVal TrxID As String) As dsProProFo.BoProExpPaymentTrnDataTable Implements IRadarPropertyService.GetBoProExpPaymentTrnByTrxID
            Return Filtered(New dsProProFo.BoProExpPaymentTrnDataTable, "qProPaymentTrxID", TrxID)
        End Function

        Public Function GetBoProValuationHstByCode(ByVal StockCode As String) As dsProProFo.BoProValuationHstDataTable Implements IRadarPropertyService.GetBoProValuationHstByCode
            Return Filtered(New dsProProFo.BoProValuationHstDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBoProValuationHstByCode_ValueDate(ByVal StockCode As String, ByVal ValueDate As Date) As dsProProFo.BoProValuationHstDataTable Implements IRadarPropertyService.GetBoProValuationHstByCode_ValueDate
            Return Filtered(New dsProProFo.BoProValuationHstDataTable, "qStockCode", StockCode, "ValueDate", ValueDate)
        End Function

        Public Function GetCurrentHoldPropertyByFund(ByVal FundCode As String) As dsProProFo.BoAAAPositionMstHst_CurrentHoldPropertyDataTable Implements IRadarPropertyService.GetCurrentHoldPropertyByFund
            ' The fund's property (PRO) positions with a unit still held, named as the security master names them.
            Dim result As New dsProProFo.BoAAAPositionMstHst_CurrentHoldPropertyDataTable
            For Each row As DataRow In Listing("BoAAAPositionMstHst", "qFundCode", If(FundCode, ""), "qProductType", "PRO").Rows
                If Val(Text(row("UnitFaceValue"))) > 0 Then result.Rows.Add(row("qStockCode"), Desc("StockName", "aaAAASecuritySdf", "qStockCode", row("qStockCode")))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub Update_aaProExpensesPdf(ByVal m_rentinDataTable As dsProProFo.aaProExpensesPdfDataTable) Implements IRadarPropertyService.Update_aaProExpensesPdf
            Save(m_rentinDataTable)
        End Sub

        Public Sub Update_aaProParcelPdf(ByVal ProParcel As dsProProFo.aaProParcelPdfDataTable) Implements IRadarPropertyService.Update_aaProParcelPdf
            Save(ProParcel)
        End Sub

        Public Sub Update_aaProSecurityPdf(ByVal ProSecurityPdf As dsProProFo.aaProSecurityPdfDataTable) Implements IRadarPropertyService.Update_aaProSecurityPdf
            Save(ProSecurityPdf)
        End Sub

        Public Sub Update_BoProExpPaymentTrn(ByVal Distribution As dsProProFo.BoProExpPaymentTrnDataTable) Implements IRadarPropertyService.Update_BoProExpPaymentTrn
            Save(Distribution)
        End Sub

        Public Sub Update_BoProValuationHst(ByVal Valuation As dsProProFo.BoProValuationHstDataTable) Implements IRadarPropertyService.Update_BoProValuationHst
            Save(Valuation)
        End Sub

    End Class

End Namespace
