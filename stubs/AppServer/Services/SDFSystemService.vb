' Stand-in for the application server's SDFSystemService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFSystem

Namespace Services

    Partial Public Class SDFSystemService
        Implements ISDFSystemService

        Public Sub AddBoAAARollPendingList(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal TriggerFrom As String, ByVal RollType As String) Implements ISDFSystemService.AddBoAAARollPendingList
            Insert("BoAAARollPendingListView", "qRollIndex", RollIndex, "qFundCode", FundCode, "qStockCode", StockCode, "RollStartDate", StartDate, "LastTriggerFrom", TriggerFrom, "RollIndexDesc", RollType, "KeyInDate", Date.Now)
        End Sub

        Public Sub AddFundCharge(ByVal FundCode As String, ByVal ChargeCode As String) Implements ISDFSystemService.AddFundCharge
            Insert("aaAAAFundChargeSdf", "qFundCode", FundCode, "qChargeCode", ChargeCode)
        End Sub

        Public Sub DBEventLog(ByVal EventType As String, ByVal MachineName As String, ByVal Message As String, ByVal MethodName As String, ByVal ErrorText As String, ByVal TypeName As String) Implements ISDFSystemService.DBEventLog
            Insert("_EventLog", "EventType", EventType, "MachineName", MachineName, "Message", Message, "MethodName", MethodName, "ErrorText", ErrorText, "TypeName", TypeName, "KeyInDate", Date.Now)
        End Sub

        Public Sub DeleteBoAAARollPendingListByKeyStartDate(ByVal RollIndex As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal StartDate As Date, ByVal ByFundGroup As Boolean) Implements ISDFSystemService.DeleteBoAAARollPendingListByKeyStartDate
            Delete("BoAAARollPendingListView", "qRollIndex", RollIndex, "qFundCode", FundCode, "qStockCode", StockCode, "RollStartDate", StartDate)
        End Sub

        Public Sub DelFundCharge(ByVal FundCode As String, ByVal ChargeCode As String) Implements ISDFSystemService.DelFundCharge
            Delete("aaAAAFundChargeSdf", "qFundCode", FundCode, "qChargeCode", ChargeCode)
        End Sub

        Public Function GetaaAAANotification_FunctionRolePdf() As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable Implements ISDFSystemService.GetaaAAANotification_FunctionRolePdf
            Return Filtered(New dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable)
        End Function

        Public Function GetaaAAANotification_FunctionRolePdfByFunctionRole(ByVal FunctionValue As String, ByVal Role As String) As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable Implements ISDFSystemService.GetaaAAANotification_FunctionRolePdfByFunctionRole
            Return Filtered(New dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable, "qFunction", FunctionValue, "qRoleID", Role)
        End Function

        Public Function GetBoAAADiminutionPctTrnByDate(ByVal DtDate As Date) As dsSDFSystem.BoAAADiminutionPctTrnDataTable Implements ISDFSystemService.GetBoAAADiminutionPctTrnByDate
            Return Filtered(New dsSDFSystem.BoAAADiminutionPctTrnDataTable, "DiminutionDate", DtDate.Date)
        End Function

        Public Function GetBoAAADiminutionPctTrnByDateStock(ByVal DateValue As Date, ByVal Agency As String, ByVal Stage As Integer, ByVal Secured As Integer, ByVal iranking As Double) As dsSDFSystem.BoAAADiminutionPctTrnDataTable Implements ISDFSystemService.GetBoAAADiminutionPctTrnByDateStock
            Return Filtered(New dsSDFSystem.BoAAADiminutionPctTrnDataTable, "Agency", Agency, "Stage", Stage, "Secured", Secured)
        End Function

        Public Function GetBoAAARollPendingListCount() As Integer Implements ISDFSystemService.GetBoAAARollPendingListCount
            Return Filtered(New dsSDFSystem.BoAAARollPendingListViewDataTable).Count
        End Function

        Public Function GetBoAAARollPendingListView() As dsSDFSystem.BoAAARollPendingListViewDataTable Implements ISDFSystemService.GetBoAAARollPendingListView
            Return Filtered(New dsSDFSystem.BoAAARollPendingListViewDataTable)
        End Function

        Public Function GetChargeByFundCode(ByVal FundCode As String) As dsSDFSystem.BoAAAChargesChartDataTable Implements ISDFSystemService.GetChargeByFundCode
            Return Filtered(New dsSDFSystem.BoAAAChargesChartDataTable, "qFundCode", FundCode)
        End Function

        Public Function GetChargesCode() As dsSDFSystem.BoAAAChargesCodeDataTable Implements ISDFSystemService.GetChargesCode
            Return Filtered(New dsSDFSystem.BoAAAChargesCodeDataTable)
        End Function

        Public Function GetCorpTransactionLookup(ByVal TranCode As String, ByVal Top As String) As dsSDFSystem.paaAAATransactionSdfCorpLookUpDataTable Implements ISDFSystemService.GetCorpTransactionLookup
            ' The equity corporate event codes (CorpEvt 1) that start with the code typed ("%%" all of them).
            Return FilteredFrom("aaAAATransactionSdf", New dsSDFSystem.paaAAATransactionSdfCorpLookUpDataTable, "qTrnCode", TranCode & "%", "qProductType", "EQT", "CorpEvt", "1")
        End Function

        Public Function GetNotificationByU_ID(ByVal U_ID As String) As dsSDFSystem.aaAAANotificationDataTable Implements ISDFSystemService.GetNotificationByU_ID
            Return Filtered(New dsSDFSystem.aaAAANotificationDataTable, "U_ID", U_ID)
        End Function

        Public Function GetProductTypeLookUp(ByVal ProductType As String, ByVal Top As String) As dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable Implements ISDFSystemService.GetProductTypeLookUp
            Return FilteredFrom("aaAAAProductTypeSdf", New dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable, "qProductType", ProductType)
        End Function

        Public Function GetTranCodeByProductType(ByVal ProductType As String) As dsSDFSystem.aaAAATransactionSdfDataTable Implements ISDFSystemService.GetTranCodeByProductType
            Return Filtered(New dsSDFSystem.aaAAATransactionSdfDataTable, "qProductType", ProductType)
        End Function

        Public Function GetTransactionCodeDetail(ByVal ProductType As String, ByVal TranCode As String) As DataTable Implements ISDFSystemService.GetTransactionCodeDetail
            ' The transaction code of the product type (aaAAATransactionSdf), with its description.
            Return Listing("aaAAATransactionSdf", "qProductType", ProductType, "qTrnCode", TranCode)
        End Function

        Public Sub UpdateaaAAANotification(ByVal dtNotification As dsSDFSystem.aaAAANotificationDataTable) Implements ISDFSystemService.UpdateaaAAANotification
            Save(dtNotification)
        End Sub

        Public Sub UpdateaaAAANotification_FunctionRolePdf(ByVal myresutl As dsSDFSystem.aaAAANotification_FunctionRolePdfDataTable) Implements ISDFSystemService.UpdateaaAAANotification_FunctionRolePdf
            Save(myresutl)
        End Sub

        Public Sub UpdateBoAAADiminutionPctTrn(ByVal dt As dsSDFSystem.BoAAADiminutionPctTrnDataTable) Implements ISDFSystemService.UpdateBoAAADiminutionPctTrn
            Save(dt)
        End Sub

    End Class

End Namespace
