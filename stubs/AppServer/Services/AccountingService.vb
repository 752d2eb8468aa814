' Stand-in for the application server's AccountingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_Accounting

Namespace Services

    Partial Public Class AccountingService
        Implements IAccountingService

        Public Sub AddNewGLChart(ByVal qGLCode As String, ByVal IsValuation As Boolean, ByVal Description As String) Implements IAccountingService.AddNewGLChart
            Upsert("BoAAAGLChartSdf", 1, "qGLCode", qGLCode, "Description", Description, "ValGL", IsValuation)
        End Sub

        Public Sub ApproveByJournalID(ByVal JournalID As String) Implements IAccountingService.ApproveByJournalID
            For Each row As DsProGenBo.BoAAAManualJournalTrnRow In Rows(New DsProGenBo.BoAAAManualJournalTrnDataTable, "JournalID", JournalID)
                Upsert("BoAAAManualJournalTrn", 1, "GLKey", row.GLKey, "ApprovalStatus", "A", "AppDtTime", Now)
            Next
        End Sub

        Public Function GetBoAAAManualJournalTrnByAccDate(ByVal AccDate As Date) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements IAccountingService.GetBoAAAManualJournalTrnByAccDate
            Return Rows(New DsProGenBo.BoAAAManualJournalTrnDataTable, "AccDate", AccDate.Date)
        End Function

        Public Function GetBoAAAManualJournalTrnByJournalID(ByVal JournalID As String) As DsProGenBo.BoAAAManualJournalTrnDataTable Implements IAccountingService.GetBoAAAManualJournalTrnByJournalID
            Return Rows(New DsProGenBo.BoAAAManualJournalTrnDataTable, "JournalID", JournalID)
        End Function

        Public Function GetFundBizDateBankBal(ByVal qFundCode As String, ByVal GLCode As String, ByVal Currency As String) As Double Implements IAccountingService.GetFundBizDateBankBal
            Return Rows(New DsProGenBo.BoAAAManualJournalTrnDataTable, "qFundCode", qFundCode, "GLCode", GLCode, "qCurrencyCode", Currency).Where(Function(r) Not r.IsNull("Amount")).Sum(Function(r) CDbl(r.Amount))
        End Function

        Public Function LoadNAVDatabyFundCodeValueDate(ByVal qFundCode As String, ByVal ValueDate As Date) As DsProGenBo.BoAAANavTwrrHstDataTable Implements IAccountingService.LoadNAVDatabyFundCodeValueDate
            Return Rows(New DsProGenBo.BoAAANavTwrrHstDataTable, "qFundCode", qFundCode, "ValueDate", ValueDate.Date)
        End Function

        Public Sub UpdateBoAAAManualJournalTrn(ByVal dt As DsProGenBo.BoAAAManualJournalTrnDataTable) Implements IAccountingService.UpdateBoAAAManualJournalTrn
            Save(dt)
        End Sub

    End Class

End Namespace
