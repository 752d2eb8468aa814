' Stand-in for the application server's RadarPortFolioService: answers from the in-memory store.
Imports FendarenServiceRef.RS_RadarPortFolio

Namespace Services

    Partial Public Class RadarPortFolioService
        Implements IRadarPortFolioService

        Public Function AccountMovement(ByVal Startdate As Date, ByVal EndDate As Date, ByVal qFundCode As String, ByVal qFundCode2 As String, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_AccountMovementDataTable Implements IRadarPortFolioService.AccountMovement
            Return ListRows(New DsProGenBo.sp_AccountMovementDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Sub AddBNDMultipurposeTrn(ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal TranMethod As Integer, ByVal AccDate As Date, ByVal ValueDate As Date, ByVal ReversalDate As Date, ByVal Unit As Double, ByVal Price As Double, ByVal MeYield As Double, ByVal SCNetProceed As Double, ByVal Expenses As Double, ByVal AmortAccre As Double, ByVal PreAcq As Double, ByVal lstRemarks As String, ByVal MaturityDate As Date, ByVal ExchgRate As String, ByVal Income As String, ByVal InvType As String, ByVal arg19 As String, ByVal CPCode As String, ByVal Cost As String, ByVal Gains As String) Implements IRadarPortFolioService.AddBNDMultipurposeTrn
            ' The bond multipurpose transaction as entered (no master ID under the averaging method, TranMethod 5).
            Store.Insert("BoAAAMultipurposeTrn", "qMasterID", MasterID, "qFundCode", FundCode, "qStockCode", StockCode, "TranMethod", TranMethod, "AccDate", AccDate, "ValDate", ValueDate, "ReversalDate", ReversalDate,
                         "UnitFaceValue", Unit, "Price", Price, "PurchaseYield", MeYield, "SCNetProceed", SCNetProceed, "Expenses", Expenses, "AmortAccre", AmortAccre, "PreAcq", PreAcq, "Remarks", lstRemarks,
                         "MaturityDate", MaturityDate, "ExchgRate", ExchgRate, "Income", Income, "qInvType", InvType, "qCPCode", CPCode, "CostSC", Cost, "Gains", Gains)
        End Sub

        Public Sub AddCouponCapitalisation(ByVal EventID As String, ByVal SCNetProceed As String, ByVal Expenses As String, ByVal AccDate As Date, ByVal Unit As String, ByVal Price As String, ByVal lstRemarks As String) Implements IRadarPortFolioService.AddCouponCapitalisation
            ' The coupon income event is capitalised: a transaction of the capitalised amount joins its
            ' holding, and the income event is marked capitalised (SettFlag -1) and points to it.
            Dim income As DataRow = Table("BoAAAPositionTrn").Select().FirstOrDefault(Function(r) Same(r("qEventTrxID"), EventID))
            If income Is Nothing Then Return
            Dim capID As String = NextNo("CAP")
            Dim valueOf As Func(Of String, Object) = Function(column) If(income.Table.Columns.Contains(column), income(column), Nothing)
            Insert("BoAAAPositionTrn", "qEventTrxID", capID, "MasterBuyID", valueOf("MasterBuyID"), "qMasterID", valueOf("qMasterID"), "qFundCode", valueOf("qFundCode"), "qStockCode", valueOf("qStockCode"), "qProductType", valueOf("qProductType"), "qTrnCode", "CAP", "AccDate", AccDate, "UnitFaceValue", Unit, "TranPrice", Price, "TranBuyCapital", SCNetProceed, "TranExpenses", Expenses, "Remarks", lstRemarks)
            MarkCapitalised(EventID, -1, capID)
        End Sub

        ' Sets the capitalised mark (SettFlag) of the income event and the capitalisation it points to.
        Private Sub MarkCapitalised(ByVal EventID As String, ByVal flag As Integer, ByVal capID As String)
            Dim store As DataTable = Table("BoAAAPositionTrn")
            For Each column As String In {"SettFlag", "qVoucherID"}
                If Not store.Columns.Contains(column) Then store.Columns.Add(column, GetType(String))
            Next
            For Each row As DataRow In store.Select().Where(Function(r) Same(r("qEventTrxID"), EventID))
                row("SettFlag") = ToType(flag, store.Columns("SettFlag").DataType)
                row("qVoucherID") = capID
            Next
            store.AcceptChanges()
        End Sub

        Public Sub AddMultiFRXTrn(ByVal DTForex As DataTable, ByVal ForexAccDate As Date) Implements IRadarPortFolioService.AddMultiFRXTrn
            Save(DTForex)
        End Sub

        Public Sub AddMultipurposeTrn(ByVal DTHolAft As DataTable, ByVal EditType As String, ByVal ValDate As Date, ByVal AccDate As Date, ByVal Unit As Decimal, ByVal ExFaceValue As Decimal, ByVal Price As Double, ByVal Cost As Decimal, ByVal PreAcq As Decimal, ByVal Income As Decimal, ByVal Expenses As Decimal, ByVal AmortAccre As Decimal, ByVal Gains As Decimal, ByVal Impairment As Boolean, ByVal SCNetProceed As Decimal, ByVal SCNetProceed2 As Decimal, ByVal ExchgRate As Double, ByVal PurchaseYield As Double, ByVal AmortYTM As Double, ByVal RefPrice As Double, ByVal MaturityDate As Date, ByVal MatDate As Boolean, ByVal ValMethod As String, ByVal ValMethod2 As Boolean, ByVal CshAcrVal As Integer, ByVal CashAcrVal As Boolean, ByVal CPCode As String, ByVal lstRemarks As String, ByVal VoucherID As String) Implements IRadarPortFolioService.AddMultipurposeTrn
            Save(DTHolAft)
            ' The multipurpose transaction of each holding edited (the rows sent are the holdings after it, as listed).
            For Each row As DataRow In DTHolAft.Rows
                Store.Insert("BoAAAMultipurposeTrn", "qMasterID", row("qMasterID"), "qFundCode", row("qFundCode"), "qStockCode", row("qStockCode"), "EditType", EditType, "ValDate", ValDate, "AccDate", AccDate,
                             "UnitFaceValue", Unit, "Price", Price, "CostSC", Cost, "SCNetProceed", SCNetProceed, "Gains", Gains, "ExchgRate", ExchgRate, "qCPCode", CPCode, "Remarks", lstRemarks, "VoucherID", VoucherID,
                             "UnitFaceValueAfter", row("UnitFaceValue"), "CostSCAfter", row("CostSC"))
            Next
        End Sub

        Public Sub AddNewBonusFreezeTrn(ByVal dsEXTNLPROJBO As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable) Implements IRadarPortFolioService.AddNewBonusFreezeTrn
            Save(dsEXTNLPROJBO)
        End Sub

        Public Sub CouponCapitaliseReverse(ByVal EditEventID As String, ByVal ReversalDate As Date, ByVal MinValue As Date, ByVal EventID As String) Implements IRadarPortFolioService.CouponCapitaliseReverse
            ' The capitalisation is reversed and the income event may be capitalised again.
            TranReverse(EditEventID, ReversalDate, MinValue)
            MarkCapitalised(EventID, 0, "")
        End Sub

        Public Sub DeleteEInvoiceCPByCPCode(ByVal CounterPartyCode As String) Implements IRadarPortFolioService.DeleteEInvoiceCPByCPCode
            Delete("aaAAAEInvoiceCounterPartySdf", "CounterPartyCode", CounterPartyCode)
        End Sub

        Public Sub EInvoiceTmpInsert(ByVal dt As DataTable, ByVal InvoiceType As String, ByVal rgAction As Integer, ByVal CompanyId As String, ByVal yyMMdd As String) Implements IRadarPortFolioService.EInvoiceTmpInsert
            ' A plain stand-in: the server writes the invoices or credit notes chosen into the file of the
            ' e-invoice system (the EInvFilePath setting), an outside system that is not here.
        End Sub

        Public Function FENNODEX_AIMS_GenerateCAVC_Inc(ByVal DtBizDate As Date, ByVal CAVCDateFrom As String, ByVal CAVCDateTo As String, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateCAVC_Inc
            Result = ""
            Return True
        End Function

        Public Function FENNODEX_AIMS_GenerateCorpAction_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateCorpAction_Inc
            Result = ""
            Return True
        End Function

        Public Function FENNODEX_AIMS_GenerateNAV_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateNAV_Inc
            Result = ""
            Return True
        End Function

        Public Function FENNODEX_AIMS_GenerateNewSecFiltering_Inc(ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateNewSecFiltering_Inc
            Result = ""
            Return True
        End Function

        Public Function FENNODEX_AIMS_GenerateTSCF_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateTSCF_Inc
            Result = ""
            Return True
        End Function

        Public Function FENNODEX_GetImportedTransactionProcessFlagX() As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable Implements IRadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX
            Return ListRows(New DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable, "ProcessFlag", "X")
        End Function

        Public Function FENNODEX_GetImportedTransactionProcessFlagX_Count() As Integer Implements IRadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX_Count
            ' The imported trades the import left as exceptions (ProcessFlag X).
            Return Listing("TmpFENNODEX_AIMS_TradeImport", "ProcessFlag", "X").Rows.Count
        End Function

        Public Function FENNODEX_ProcessBloombergAIMTradeFiles(ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles
            Result = ""
            Return True
        End Function

        Public Function GenAccountMov(ByVal g_CurrentCompanyID As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Fund As String, ByVal GLCode As String, ByVal arg5 As Integer, ByVal arg6 As String) As DsProGenBo.sp_GenAccountMovementDataTable Implements IRadarPortFolioService.GenAccountMov
            ' The fund's movements on the ledger account asked (a bank's account: fund prefix, currency and bank GL):
            ' first its balance on the start date (the day before the range the screen shows), an "Open Balance" row
            ' summing the movements up to it (where there are any), then the movements after it up to the end date.
            Dim result As DsProGenBo.sp_GenAccountMovementDataTable = ListRows(New DsProGenBo.sp_GenAccountMovementDataTable, "qFundCode", KeyOrAll(Fund), "GLCode", GLCode)
            Dim before As DataRow() = result.Select().Where(Function(r) InRange(r, "TrnDate", Date.MinValue, StartDate)).ToArray()
            If before.Length > 0 Then
                Dim balance As Decimal = before.Sum(Function(r) CDec(Num(r("AmountDR")) + Num(r("AmountCR"))))
                Dim opening As DataRow = result.NewRow()
                opening.ItemArray = before(0).ItemArray
                opening("TranID") = ""
                opening("TrnDate") = StartDate.Date
                opening("TranDesc") = "Open Balance"
                opening("AmountDR") = Math.Max(balance, 0D)
                opening("AmountCR") = Math.Min(balance, 0D)
                opening("KeyInDate") = StartDate.Date
                result.Rows.InsertAt(opening, 0)
            End If
            For Each row As DataRow In result.Select().Where(Function(r) before.Contains(r) OrElse Not InRange(r, "TrnDate", Date.MinValue, EndDate)).ToArray()
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Sub GenCSVRamEcl(ByVal DtBizDate As Date) Implements IRadarPortFolioService.GenCSVRamEcl
            ' A plain stand-in: the server writes the CSV template for the outside rating agency's (RAM)
            ' ECL system, which is not here.
        End Sub

        Public Function GenerateECLDiminutionReport(ByVal DtRptDate As Date) As DsProBndBo.ECLDiminutionReportDataTable Implements IRadarPortFolioService.GenerateECLDiminutionReport
            Return ListRows(New DsProBndBo.ECLDiminutionReportDataTable, "HistoryDate", DtRptDate.Date)
        End Function

        Public Function GenerateSPPIPassFailReport(ByVal DtRptDate As Date) As DsProBndBo.SPPIPassFailReportDataTable Implements IRadarPortFolioService.GenerateSPPIPassFailReport
            Return ListRows(New DsProBndBo.SPPIPassFailReportDataTable, "HistoryDate", DtRptDate.Date)
        End Function

        Public Function GetaaAAAEnquirySdfByID(ByVal Item As String) As dsSDFGeneral.aaAAAEnquirySdfDataTable Implements IRadarPortFolioService.GetaaAAAEnquirySdfByID
            Return ListRows(New dsSDFGeneral.aaAAAEnquirySdfDataTable, "qEnquiryID", Item)
        End Function

        Public Function GetaaAAASqlEnqSdfByID(ByVal TemplateID As String) As dsSDFGeneral.aaAAASqlEnqSdfDataTable Implements IRadarPortFolioService.GetaaAAASqlEnqSdfByID
            Return ListRows(New dsSDFGeneral.aaAAASqlEnqSdfDataTable, "qEnqScriptID", TemplateID)
        End Function

        Public Sub GetActiveRSPRecord() Implements IRadarPortFolioService.GetActiveRSPRecord
            ' A plain stand-in: the server fetches the active regular savings plans from the outside
            ' investor platform, which is not here.
        End Sub

        Public Function GetBoaaaPositionMstHstByMasterFlagMasterID(ByVal FUND As Integer, ByVal qStockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetBoaaaPositionMstHstByMasterFlagMasterID
            Return ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", FUND, "qStockCode", KeyOrAll(qStockCode))
        End Function

        Public Function GetBoAAAPositionTrnCPListByTradeDate(ByVal DtTradedate As Date) As DsProGenBo.BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable Implements IRadarPortFolioService.GetBoAAAPositionTrnCPListByTradeDate
            ' The counterparties of the deals traded that day, each once, with their names.
            Dim result As New DsProGenBo.BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable
            For Each cpCode As String In Table("BoAAAPositionTrn").Select().Where(Function(r) InRange(r, "TradeDate", DtTradedate, DtTradedate)).Select(Function(r) Text(r("qCPCode"))).Where(Function(c) Not String.IsNullOrEmpty(c)).Distinct()
                result.Rows.Add(cpCode, Find("CPName", "aaAAACounterPartySdf", "qCPCode", cpCode))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetBoAAASSPIHstByDateStock(ByVal DtDate As Date, ByVal Stock As String) As DsProBndBo.BoAAASPPIHstDataTable Implements IRadarPortFolioService.GetBoAAASSPIHstByDateStock
            Return ListRows(New DsProBndBo.BoAAASPPIHstDataTable, "qStockCode", KeyOrAll(Stock))
        End Function

        Public Function GetBonusFreezeTrnByMasterID(ByVal MstID As String) As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable Implements IRadarPortFolioService.GetBonusFreezeTrnByMasterID
            Return ListRows(New DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable, "qMasterID", KeyOrAll(MstID))
        End Function

        Public Function GetBonusFreezeTrnBYStockCode(ByVal FreezeStock As String) As DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable Implements IRadarPortFolioService.GetBonusFreezeTrnBYStockCode
            ' The holdings of the stock, each with the units frozen on it and since when.
            Dim result As DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable = ListRows(New DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable, "qStockCode", KeyOrAll(FreezeStock))
            For Each row As DataRow In result.Rows
                Dim frozen As DataRow = Table("aaEqtBonusFreezeUnitTrn").Select().FirstOrDefault(Function(r) Same(r("qMasterID"), Text(row("qMasterID"))))
                If frozen IsNot Nothing Then
                    row("Freeze") = Text(frozen("FreezeUnit"))
                    row("FreezeDate") = frozen("FreezeDate")
                End If
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCollateralByFacilityID(ByVal qFacilityID As String) As DsProCshBo.BoCshCollateralMstTrnDataTable Implements IRadarPortFolioService.GetCollateralByFacilityID
            ' The bonds frozen for that facility (none without one).
            Return ListRows(New DsProCshBo.BoCshCollateralMstTrnDataTable, "qFacilityID", If(qFacilityID, ""))
        End Function

        Public Function GetCollateralHoldingByqFundCode(ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetCollateralHoldingByqFundCode
            ' The fund's holdings; one stored without an investment type takes the fund's, as GetTranInvType gives a new one.
            Dim result As DsProGenBo.BoAAAPositionMstHstDataTable = ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", KeyOrAll(FundCode))
            For Each row As DataRow In result.Rows
                If IsDBNull(row("qInvType")) Then row("qInvType") = If(Find("qInvType", "aaAAAFundSdf", "qFundCode", row("qFundCode")), "")
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCorpEventAfterSplit(ByVal EventID As String, ByVal TranDate As Date, ByVal DateValue As Date, ByVal BatchFundCode As String, ByVal BatchStockCode As String, ByVal TrnCode As String) As DsProEqtBo.spGetCorpEvtSplitDataDataTable Implements IRadarPortFolioService.GetCorpEventAfterSplit
            ' The events traded from TranDate to DateValue: each one's original transaction (_Ori) and its split
            ' lines as saved; an event not split yet has the whole of its original as its one balance line.
            Dim result As DsProEqtBo.spGetCorpEvtSplitDataDataTable = ListRows(New DsProEqtBo.spGetCorpEvtSplitDataDataTable, "EventID", KeyOrAll(EventID), "qTrnCode", KeyOrAll(TrnCode), "qFundCode", KeyOrAll(BatchFundCode), "qStockCode", KeyOrAll(BatchStockCode))
            For Each row As DataRow In result.Select()
                If Not InRange(row, "TradeDate", TranDate, DateValue) Then result.Rows.Remove(row)
            Next
            For Each ori As DataRow In result.Select().Where(Function(r) Same(r("SplitType"), "_Ori")).ToArray()
                If result.Select().Any(Function(r) Same(r("EventID"), Text(ori("EventID"))) AndAlso Not Same(r("SplitType"), "_Ori")) Then Continue For
                Dim balance As DataRow = result.NewRow()
                balance.ItemArray = ori.ItemArray
                balance("SplitType") = "_Balance"
                result.Rows.Add(balance)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCorpEvtSplitList(ByVal TranDate As Date, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetCorpEvtSplitList
            ' The events of the trade date chosen.
            Dim result As DsProGenBo.v_BoAAAPositionTrnDataTable = ListRows(New DsProGenBo.v_BoAAAPositionTrnDataTable, "qTrnCode", KeyOrAll(TrnCode), "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In result.Select()
                If Not InRange(row, "TradeDate", TranDate, TranDate) Then result.Rows.Remove(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetDailyTrialBalancebyTBDateqFundCodeGLCode(ByVal EndDate As Date, ByVal FundCode As String, ByVal GLCode As String) As DsProGenBo.BoAAADailyTrialBalanceMstDataTable Implements IRadarPortFolioService.GetDailyTrialBalancebyTBDateqFundCodeGLCode
            Return ListRows(New DsProGenBo.BoAAADailyTrialBalanceMstDataTable, "qFundCode", KeyOrAll(FundCode))
        End Function

        Public Function GetDataByHistoryDateNMasterID(ByVal AccDate As Date, ByVal qStockCode As String, ByVal arg2 As Integer) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetDataByHistoryDateNMasterID
            Return ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qStockCode", KeyOrAll(qStockCode))
        End Function

        Public Function GetDataByStockCodeWithdrawalFlag(ByVal StockCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetDataByStockCodeWithdrawalFlag
            Return ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetEInvoiceCPByCPCode(ByVal DupNewCode As String) As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable Implements IRadarPortFolioService.GetEInvoiceCPByCPCode
            Return ListRows(New DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable, "CounterPartyCode", KeyOrAll(DupNewCode))
        End Function

        Public Function GetEqtImpairmentHolding(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date) As DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable Implements IRadarPortFolioService.GetEqtImpairmentHolding
            Return ListRows(New DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable, "qFundCode", KeyOrAll(qFundCode), "qStockCode", KeyOrAll(qStockCode))
        End Function

        Public Function GetExpPaymentByFundNExpNDateNUploaded(ByVal FundObjID As String, ByVal ExpType As String, ByVal SubmissionDate As Date, ByVal SubmissionEndDate As Date, ByVal Status As String) As DsProGenGST.BoAAAExpPaymentTrnDataTable Implements IRadarPortFolioService.GetExpPaymentByFundNExpNDateNUploaded
            ' The fund's payments of the expense type paid within the dates, in the upload status given ("%%" any).
            Return FilteredBetween(New DsProGenGST.BoAAAExpPaymentTrnDataTable, "PaymentDate", SubmissionDate, SubmissionEndDate, "qFundCode", KeyOrAll(FundObjID), "qExpType", KeyOrAll(ExpType), "UploadFlag", KeyOrAll(Status))
        End Function

        Public Function GetFoAAAInstructionTrn() As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrn
            Return ListRows(New DsProGenFo.FoAAAInstructionTrnDataTable)
        End Function

        Public Function GetFoAAAInstructionTrnByID(ByVal qInstructionID As String) As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByID
            Return ListRows(New DsProGenFo.FoAAAInstructionTrnDataTable, "qInstructionID", KeyOrAll(qInstructionID))
        End Function

        Public Function GetFoAAAInstructionTrnByStatus() As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByStatus
            Return ListRows(New DsProGenFo.FoAAAInstructionTrnDataTable)
        End Function

        Public Function GetFoAAAInstructionTrnByMultipleID(ByVal RepID As String) As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByMultipleID
            ' The instructions whose IDs the list joins with commas (FormInstructionList's choice).
            Dim ids As String() = If(RepID, "").Split(","c).Select(Function(id) id.Trim()).ToArray()
            Dim result As DsProGenFo.FoAAAInstructionTrnDataTable = ListRows(New DsProGenFo.FoAAAInstructionTrnDataTable)
            For Each row As DataRow In result.Select()
                If Not ids.Any(Function(id) Same(row("qInstructionID"), id)) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        Public Sub GetFPXEMandateRecord() Implements IRadarPortFolioService.GetFPXEMandateRecord
            ' A plain stand-in: the server fetches the e-mandates from the outside FPX payment network,
            ' which is not here.
        End Sub

        Public Function GetFundExpenses4TranApproval(ByVal DtBizDate As Date, ByVal GetBoBizDate As Date, ByVal BaseCurrencyCountryCode As String, ByVal Site As String) As DsProGenGST.sp_GetFundExpenses4TranApprovalDataTable Implements IRadarPortFolioService.GetFundExpenses4TranApproval
            ' The fund expense payments of the date chosen that wait for approval: to upload (UploadFlag AT) or
            ' to cancel (AC), as the fund expenses payment screen saves them when the company approves them;
            ' each with its fund's name and cash available (as GetFundCashAvailable answers it).
            Dim result As New DsProGenGST.sp_GetFundExpenses4TranApprovalDataTable
            result.TableName = "BoAAAExpPaymentTrn"
            ListRows(result)
            result.TableName = "sp_GetFundExpenses4TranApproval"
            If Not result.Columns.Contains("FundName") Then result.Columns.Add("FundName", GetType(String))
            For Each row As DataRow In result.Select()
                If Not (Same(row("UploadFlag"), "AT") OrElse Same(row("UploadFlag"), "AC")) OrElse Not InRange(row, "PaymentDate", DtBizDate, DtBizDate) Then
                    result.Rows.Remove(row)
                Else
                    row("FundName") = Desc("FundName", "aaAAAFundSdf", "qFundCode", row("qFundCode"))
                    row("CashAvailable") = Text(SumOf("sp_GenRCSODCashAvailable", "CashAvailable", "qFundCode", Text(row("qFundCode"))))
                End If
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetGSTAmtNServAmtbyTBDateNShortGL(ByVal MainMonth As String, ByVal LongGL As String, ByVal ShortGL As String) As DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable Implements IRadarPortFolioService.GetGSTAmtNServAmtbyTBDateNShortGL
            ' Each fund's GST (the balance, debit less credit, of the payment type's GST GL code) and service
            ' amount (of its service GL, by short code) on the month's last trial balance date.
            Dim month As Date = CDate(MainMonth)
            Dim ofMonth As DataRow() = Table("BoAAADailyTrialBalanceMst").Select().Where(Function(r) InRange(r, "TBDate", New Date(month.Year, month.Month, 1), New Date(month.Year, month.Month, 1).AddMonths(1).AddDays(-1)) AndAlso
                                                                                            (Same(r("GLCode"), LongGL) OrElse (r.Table.Columns.Contains("ShortGL") AndAlso Same(r("ShortGL"), ShortGL)))).ToArray()
            Dim result As New DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable
            If ofMonth.Length = 0 Then Return result
            Dim tbDate As Date = ofMonth.Max(Function(r) CDate(ToType(r("TBDate"), GetType(Date))))
            Dim balance = Function(r As DataRow) Num(r("DebitAmt")) - Num(r("CreditAmt"))
            For Each fund In ofMonth.Where(Function(r) InRange(r, "TBDate", tbDate, tbDate)).GroupBy(Function(r) Text(r("qFundCode")))
                Dim row As DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTRow = result.NewpvBoAAADailyTrialBalanceMstGetGSTRow()
                row("qFundCode") = fund.Key
                row("GLCode") = LongGL
                row("qCurrencyCode") = fund.First()("qCurrencyCode")
                row("TBDate") = tbDate
                row("GSTAmt") = fund.Where(Function(r) Same(r("GLCode"), LongGL)).Sum(balance)
                row("ServAmt") = fund.Where(Function(r) r.Table.Columns.Contains("ShortGL") AndAlso Same(r("ShortGL"), ShortGL)).Sum(balance)
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetGSTByUploadFlag(ByVal UploadFlag As Integer) As DataTable Implements IRadarPortFolioService.GetGSTByUploadFlag
            Return Listing("BoAAAGSTPaymentTrn", "UploadFlag", UploadFlag.ToString())
        End Function

        Public Function GetGSTClientSdfByClientCode(ByVal ClientCode As String) As DsProGenGST.aaAAAGSTClientSdfDataTable Implements IRadarPortFolioService.GetGSTClientSdfByClientCode
            Return ListRows(New DsProGenGST.aaAAAGSTClientSdfDataTable, "qClientCode", KeyOrAll(ClientCode))
        End Function

        Public Function GetGSTRateSdfByCountryNDate(ByVal Country As String, ByVal EffectiveDate As Date) As DsProGenGST.aaAAAVATRateSdfDataTable Implements IRadarPortFolioService.GetGSTRateSdfByCountryNDate
            Return ListRows(New DsProGenGST.aaAAAVATRateSdfDataTable, "Country", KeyOrAll(Country), "EffectiveDate", EffectiveDate)
        End Function

        Public Function GetGSTTrnByFundNPayDate(ByVal Fund As String, ByVal PayDateFrom As Date, ByVal PayDateTo As Date, ByVal UploadSts As Integer) As DsProGenGST.BoAAAGSTPaymentTrnDataTable Implements IRadarPortFolioService.GetGSTTrnByFundNPayDate
            Return FilteredBetween(New DsProGenGST.BoAAAGSTPaymentTrnDataTable, "PayDate", PayDateFrom, PayDateTo, "qFundCode", KeyOrAll(Fund), "UploadFlag", UploadSts.ToString())
        End Function

        Public Function GetInvEvtGrpIDLookup(ByVal EvtDecID As String, ByVal Top As Integer) As DsProEqtBo.InvEventLookupDataTable Implements IRadarPortFolioService.GetInvEvtGrpIDLookup
            ' The event groups (with their events' names) whose ID starts with the text typed ("%%" any), the first Top of them.
            Dim result As New DsProEqtBo.InvEventLookupDataTable
            For Each row As DataRow In Listing("BoAAAInvEventTrn", "qEventGroupID", If(EvtDecID, "") & "%").Rows
                If result.Rows.Count >= Top Then Exit For
                If result.Select().Any(Function(r) Same(r("qEventGroupID"), row("qEventGroupID")) AndAlso Same(r("EventName"), row("EventName"))) Then Continue For
                result.Rows.Add(row("qEventGroupID"), row("EventName"))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetInvEvtGrpRec(ByVal GroupID As String) As DsProEqtBo.BoAAAInvEventTrnDataTable Implements IRadarPortFolioService.GetInvEvtGrpRec
            Return ListRows(New DsProEqtBo.BoAAAInvEventTrnDataTable, "qEventGroupID", GroupID)
        End Function

        Public Function GetIRSCashFlow(ByVal MasterBuyID As String) As DataTable Implements IRadarPortFolioService.GetIRSCashFlow
            ' The swap holding's cash flows, as the cash flow listing (IRSCshFlow) reads them.
            Return Listing("spGenIRSCashFlow", "qMasterID", MasterBuyID)
        End Function

        Public Function GetIRSTrnListing(ByVal FundCode As String, ByVal IRSType As String, ByVal TradeDate As Date, ByVal TradeDate2 As Date, ByVal TrnCode As String, ByVal arg5 As Boolean, ByVal arg6 As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable Implements IRadarPortFolioService.GetIRSTrnListing
            ' The fund's deals (every fund for "%%") whose stock code starts as the type asks ("IRS%"), traded in the
            ' dates given, under one of the transaction codes listed ("IO|II|IC"), that are not reversed.
            Dim codes As String() = If(TrnCode, "").Split("|"c)
            Dim result As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable = ListRows(New DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable, "qFundCode", KeyOrAll(FundCode))
            For Each row As DataRow In result.Select()
                If Reversed(row) OrElse Not codes.Any(Function(c) Same(row("qTrnCode"), c)) OrElse Not If(Text(row("qStockCode")), "").StartsWith(If(IRSType, "").TrimEnd("%"c), StringComparison.OrdinalIgnoreCase) OrElse
                   Not InRange(row, "TradeDate", TradeDate, TradeDate2) Then result.Rows.Remove(row)
            Next
            Return result
        End Function

        Public Function GetMissingBPAMRatings(ByVal DtBizDate As Date) As DataTable Implements IRadarPortFolioService.GetMissingBPAMRatings
            ' A plain stand-in: the ratings missing are those of the outside rating agency's (BPAM) file of the
            ' date that ImportTmpBPAMERS_Staging stages, which is not here: none (the rating agency and rating the screen shows).
            Dim result As New DataTable("GetMissingBPAMRatings")
            result.Columns.Add("RatingAgency", GetType(String))
            result.Columns.Add("Rating", GetType(String))
            Return result
        End Function

        Public Function GetModelPortfolioFundDetail(ByVal qFundCode As String) As DsProGenFo.ModelPortfolioFundDetailsDataTable Implements IRadarPortFolioService.GetModelPortfolioFundDetail
            Return ListRows(New DsProGenFo.ModelPortfolioFundDetailsDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Function GetModelPortfolioFundList(ByVal Model As String) As DsProGenFo.ModelPortfolioFundListDataTable Implements IRadarPortFolioService.GetModelPortfolioFundList
            ' The funds of the model (strategy) asked for.
            Return ListRows(New DsProGenFo.ModelPortfolioFundListDataTable, "qStrategyCode", KeyOrAll(Model))
        End Function

        Public Function GetModelPortfolioOverview() As DsProGenFo.ModelPortfolioOverviewDataTable Implements IRadarPortFolioService.GetModelPortfolioOverview
            Return ListRows(New DsProGenFo.ModelPortfolioOverviewDataTable)
        End Function

        Public Function GetMultiPurposeCorpEvtHolding(ByVal Stock As String, ByVal HoldBasis As Integer, ByVal ValueDate As Date, ByVal AccDate As Date) As DataTable Implements IRadarPortFolioService.GetMultiPurposeCorpEvtHolding
            ' Each holding of the stock: its fund, master, units and cost as numbers, the amounts to post at 0.
            Dim result As New DataTable("GetMultiPurposeCorpEvtHolding")
            result.Columns.Add("FundCode", GetType(String))
            result.Columns.Add("qMasterID", GetType(String))
            For Each name As String In {"TotalHolding", "TotalCost", "ExchangeRate", "TranUnitFaceValue", "TranCostSC", "TranCostFC", "Gains", "TaxFreeIncomeRatio", "Expenses", "Proceed"}
                result.Columns.Add(name, GetType(Double)).DefaultValue = 0.0
            Next
            For Each row As DataRow In Listing("BoAAAPositionMstHst", "qStockCode", KeyOrAll(Stock)).Rows
                Dim rate As Object = If(row.Table.Columns.Contains("ExchgRate"), ToType(row("ExchgRate"), GetType(Double)), DBNull.Value)
                result.Rows.Add(row("qFundCode"), row("qMasterID"), ToType(row("UnitFaceValue"), GetType(Double)), ToType(row("CostSC"), GetType(Double)), If(IsDBNull(rate), 1.0, rate))
            Next
            Return result
        End Function

        Public Function GetMultiPurposeHolding(ByVal AccDate As Date, ByVal qFundCode As String, ByVal BndStock As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetMultiPurposeHolding
            Return ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", KeyOrAll(qFundCode), "qStockCode", KeyOrAll(BndStock))
        End Function

        Public Sub GetPaymentGatewayRecord() Implements IRadarPortFolioService.GetPaymentGatewayRecord
            ' A plain stand-in: the server fetches the payments from the outside payment gateway, which
            ' is not here.
        End Sub

        Public Function GetPriceChangeLimitByCorpEvtType(ByVal value As String) As DsProGenBo.pGetLimitPercentageDataTable Implements IRadarPortFolioService.GetPriceChangeLimitByCorpEvtType
            Return ListRows(New DsProGenBo.pGetLimitPercentageDataTable, "ABFCorpEvent", value)
        End Function

        Public Function GetSettByAccDate(ByVal dateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.pBoAAASettTranDataTable Implements IRadarPortFolioService.GetSettByAccDate
            ' The settlements accounted on the date given.
            Dim result As DsProGenBo.pBoAAASettTranDataTable = ListRows(New DsProGenBo.pBoAAASettTranDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "qProductType", KeyOrAll(ProductType))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).Where(Function(r) Not InRange(r, "AccDate", dateValue, dateValue)).ToArray()
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetSettlementView(ByVal ProductType As String, ByVal SettleDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable Implements IRadarPortFolioService.GetSettlementView
            ' The settlements not reversed (of every fund for ALLFUNDS) settled on or before the settlement date given.
            Dim result As DsProGenBo.v_BoAAASettlementTrnReversalDataTable = ListRows(New DsProGenBo.v_BoAAASettlementTrnReversalDataTable, "qProductType", KeyOrAll(ProductType), "qFundCode", KeyOrAll(If(FundCode = "ALLFUNDS", "", FundCode)), "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).Where(Function(r) Reversed(r) OrElse Not InRange(r, "SettleDate", Date.MinValue, SettleDate)).ToArray()
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetSettlementViewbyTrnCode(ByVal arg0 As String, ByVal SettleDate As Date, ByVal TrnCode As String, ByVal arg3 As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable Implements IRadarPortFolioService.GetSettlementViewbyTrnCode
            ' The settlements not reversed.
            Dim result As DsProGenBo.v_BoAAASettlementTrnReversalDataTable = ListRows(New DsProGenBo.v_BoAAASettlementTrnReversalDataTable, "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).Where(AddressOf Reversed).ToArray()
                row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetsettleTrnByAccDate(ByVal ToShortDateString As Date) As DsProGenBo.BoAAASettlementTrnDataTable Implements IRadarPortFolioService.GetsettleTrnByAccDate
            Return ListRows(New DsProGenBo.BoAAASettlementTrnDataTable, "AccDate", ToShortDateString.Date)
        End Function

        Public Function GetSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable Implements IRadarPortFolioService.GetSettMasterDetails
            ' The settlements of the transaction given (its SettleID), or of the fund and stock.
            Dim result As dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable = ListRows(New dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable, "qFundCode", KeyOrAll(FundCode))
            Dim settleIDs As List(Of String) = GetTranSettMasterDetails(qEventTrxID, FundCode, StockCode, FromDate).Rows.Cast(Of DataRow).Select(Function(r) Text(r("SettleID"))).ToList()
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not settleIDs.Contains(Text(row("qSettleID"))) OrElse Reversed(row) Then row.Delete()

            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetStock(ByVal arg0 As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetStock
            Return ListRows(New DsProGenBo.BoAAAPositionMstHstDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "qMasterID", KeyOrAll(MasterID))
        End Function

        Public Function GetTranbyAssetClassTrnCodeFundStock(ByVal AssetClass As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal Startdate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranbyAssetClassTrnCodeFundStock
            Return ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qTrnCode", TrnCode, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function GetTranByEventID(ByVal EditTrnID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranByEventID
            Return ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "qEventTrxID", KeyOrAll(EditTrnID))
        End Function

        Public Function GetTranByTradeDate(ByVal DateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranByTradeDate
            Return ListRows(New DsProGenBo.BoAAAPositionTrnDataTable, "TradeDate", DateValue.Date, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode), "qProductType", KeyOrAll(ProductType))
        End Function

        Public Function GetTranSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable Implements IRadarPortFolioService.GetTranSettMasterDetails
            ' The transactions not reversed of that ID, or of the fund and stock traded from that date on.
            Dim result As dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable = ListRows(New dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable, "qEventTrxID", KeyOrAll(qEventTrxID), "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If (result.Columns.Contains("ReversalFlag") AndAlso Text(row("ReversalFlag")) = "1") OrElse Not InRange(row, "TradeDate", FromDate, Date.MaxValue.AddDays(-1)) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUnReversedTrnByTradeDateandProductType(ByVal TranDate As Date, ByVal ProductType As String) As DsProGenBo.v_BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetUnReversedTrnByTradeDateandProductType
            ' The transactions of the product type traded that day, less those reversed.
            Dim result As DsProGenBo.v_BoAAAPositionTrnDataTable = ListRows(New DsProGenBo.v_BoAAAPositionTrnDataTable, "qProductType", KeyOrAll(ProductType))
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Reversed(row) OrElse Not InRange(row, "TradeDate", TranDate, TranDate) Then row.Delete()
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag(ByVal SettleDate As Date, ByVal ProductType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal BrokerCode As String) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable Implements IRadarPortFolioService.GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag
            ' The trades not settled (Unsettled), with the view's own columns only: the screen adds its selection and
            ' settlement columns itself.
            Dim filter As Object() = {"qProductType", KeyOrAll(ProductType), "qFundCode", KeyOrAll(If(FundCode = "ALLFUNDS", "", FundCode)), "qStockCode", KeyOrAll(StockCode), "qCPCode", KeyOrAll(BrokerCode)}
            Return RowsWhere(New DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable, Function(r) Unsettled(r) AndAlso Matches(r, filter))
        End Function

        Public Function GetUOBKHSIFlag(ByVal qFundCode As String) As DsProGenFo.SELDALIX_MstClient_GetSIDataTable Implements IRadarPortFolioService.GetUOBKHSIFlag
            Return ListRows(New DsProGenFo.SELDALIX_MstClient_GetSIDataTable, "qFundCode", KeyOrAll(qFundCode))
        End Function

        Public Function ImportECL_StagingPolicy(ByVal DtBizDate As Date, ByRef risMsg As String, ByVal risFolder As String) As Boolean Implements IRadarPortFolioService.ImportECL_StagingPolicy
            risMsg = ""
            Return True
        End Function

        Public Function ImportTmpBPAMERS_Staging(ByVal DtBizDate As Date, ByRef CheckResult As String, ByRef FilePathResult As String) As Boolean Implements IRadarPortFolioService.ImportTmpBPAMERS_Staging
            CheckResult = "Bond ratings imported for " & DtBizDate.ToString("dd-MMM-yyyy") & "."
            FilePathResult = ""
            Return True
        End Function

        Public Function IRSCshFlow(ByVal FundCode As String, ByVal StockCode As String, ByVal arg2 As String, ByVal IRSType As String) As DsProDevBo.spGenIRSCashFlowDataTable Implements IRadarPortFolioService.IRSCshFlow
            Return ListRows(New DsProDevBo.spGenIRSCashFlowDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Sub IRSDTwithLimit(ByRef dt As DataTable, ByVal StockCode As String, ByVal Currency As String, ByVal arg3 As String, ByVal DateDiff As Integer, ByVal BizDate As Date, ByVal arg6 As Boolean) Implements IRadarPortFolioService.IRSDTwithLimit
            ' The table gets each of the allocation grid's columns it lacks (a new grid's table has none, a deal
            ' listed for Edit lacks the grid's own, such as Veto, and names its holding as MasterBuyID, which the
            ' grid reads as qMasterID); then each fund row gets its NAV (latest) and the room its limits leave for
            ' the stock (no rule: no limit).
            If dt Is Nothing Then dt = New DataTable("IRSTrn")
            For Each name As String In {"qFundCode", "qStockCode", "qTrnCode", "qMasterID", "ParcelID", "Remarks", "ValCode", "FloatIndex", "SecFloatIndex", "Veto", "VetoErr"}
                If Not dt.Columns.Contains(name) Then dt.Columns.Add(name, GetType(String)).DefaultValue = ""
            Next
            If dt.Columns.Contains("MasterBuyID") Then
                For Each row As DataRow In dt.Select("qMasterID IS NULL OR qMasterID = ''")
                    row("qMasterID") = row("MasterBuyID")
                Next
            End If
            For Each name As String In {"UnitFaceValue", "CummFV", "TranPrice", "FixedRate", "FloatRate", "WSProfit", "WSPrice", "MarketValue", "ExchgRateSF", "FXExchgRate", "SCGrossProceed", "SCNetProceed", "SecondPrincipal", "SwapNetProceed", "VAT", "NAV", "MaxLimit", "MaxLimitAdj", "Threshold", "ExchangeRate", "Frequency", "DayCountBasis"}
                If Not dt.Columns.Contains(name) Then dt.Columns.Add(name, GetType(Double)).DefaultValue = 0
            Next
            For Each name As String In {"PurchaseDate", "LCD", "NCD"}
                If Not dt.Columns.Contains(name) Then dt.Columns.Add(name, GetType(Date))
            Next
            For Each name As String In {"UpFlag", "LimitFlag"}
                If Not dt.Columns.Contains(name) Then dt.Columns.Add(name, GetType(Boolean))
            Next
            FillLimitRoom(dt, StockCode)
        End Sub

        Public Sub IRSFixing(ByVal DtOri As DataTable, ByVal FixDate As Date, ByVal AutoSettle As Boolean, ByVal IntInAdv As Boolean) Implements IRadarPortFolioService.IRSFixing
            ' Each holding fixed moves on to its next period: the coupon date fixed (NCD) becomes its last
            ' (LCD), the next one (NNCD) its coming one, at the float rate fixed (ValueYTM). The interest
            ' postings of the fixing follow rules only the real server holds and are not booked here.
            For Each fixedRow As DataRow In DtOri.Rows
                If fixedRow.RowState = DataRowState.Deleted Then Continue For
                SetOn({"pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStock"}, "qMasterID", Text(fixedRow("qMasterID")), "LCD", fixedRow("NCD"), "NCD", fixedRow("NNCD"), "ValueYTM", fixedRow("ValueYTM"))
            Next
        End Sub

        Public Function IRSInterest(ByVal qMasterID As String, ByVal UnitFaceValue As Double, ByVal calcFloatRate As Decimal, ByVal FixedRate As Decimal, ByVal NCD As Date, ByVal LCD As Date, ByVal NCD2 As Date, ByVal PurchaseDate As Date, ByVal MaturityDate As Date, ByVal DayCountBasis As Integer, ByVal Frequency As String, ByVal CSwapCurr As String, ByVal IsFRA As Boolean, ByVal MinValue As Date, ByVal calcFloatRate2 As Decimal) As Double Implements IRadarPortFolioService.IRSInterest
            ' The period's net settlement on the face value: the float rate less the fixed rate (fractions) over
            ' the period from LCD to NCD on the day-count basis, so a holding receiving the float leg (a positive
            ' face value) gains when the float rate is above the fixed. An FRA's (IsFRA) is paid on its pay date
            ' (MinValue), discounted from there to NCD at the float rate (calcFloatRate2). Rounded as the currency is.
            Dim interest As Double = UnitFaceValue * CDbl(calcFloatRate - FixedRate) * YearFraction(LCD, NCD, DayCountBasis)
            If IsFRA AndAlso MinValue > Date.MinValue AndAlso MinValue < NCD Then interest /= 1 + CDbl(calcFloatRate2) * YearFraction(MinValue, NCD, DayCountBasis)
            Return New UtilityService().CurrencyRound(CDec(interest), CSwapCurr)
        End Function

        Public Function LoadFWDHoldingbyFundNStock(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qMasterID As String) As DataTable Implements IRadarPortFolioService.LoadFWDHoldingbyFundNStock
            Return Listing("BoAAAPositionMstHst", "qFundCode", KeyOrAll(qFundCode), "qStockCode", KeyOrAll(qStockCode), "qMasterID", KeyOrAll(qMasterID))
        End Function

        Public Function LoadIRSHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable Implements IRadarPortFolioService.LoadIRSHoldingbyFundNStock
            Return ListRows(New DsProGenBo.pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable, "qFundCode", KeyOrAll(FundCode), "qStockCode", KeyOrAll(StockCode))
        End Function

        Public Function pGetLimitPercentage() As DsProGenBo.pGetLimitPercentageDataTable Implements IRadarPortFolioService.pGetLimitPercentage
            Return ListRows(New DsProGenBo.pGetLimitPercentageDataTable)
        End Function

        Public Function pPriceChangeCheck(ByVal StartDate As String, ByVal EndDate As String, ByVal g_CurrentCompanyID As String, ByVal FundCode As String, ByVal arg4 As String, ByVal UTFlag As Short) As DsProGenBo.pPriceChangeCheckDataTable Implements IRadarPortFolioService.pPriceChangeCheck
            Return ListRows(New DsProGenBo.pPriceChangeCheckDataTable, "qFundCode", KeyOrAll(FundCode))
        End Function

        Public Function ReverseFWDEvent(ByVal GroupID As String, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal KeyStr As String) As Boolean Implements IRadarPortFolioService.ReverseFWDEvent
            ' The forward deal of the event leaves the holdings (the deal and holding lists read them) and its
            ' transaction is marked reversed on the accounting date; False when the event holds no deal.
            SetOn({"BoAAAPositionTrn"}, "qEventTrxID", GroupID, "ReversalFlag", 1, "RevDate", RevAccDate)
            Return Not String.IsNullOrEmpty(GroupID) AndAlso Delete("BoAAAPositionMstHst", "qEventTrxID", GroupID) > 0
        End Function

        Public Function ReverseIRSEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal CheckState As String) As Boolean Implements IRadarPortFolioService.ReverseIRSEvent
            ' Each deal ticked is marked reversed on the accounting date, so it leaves the listing; with "reverse
            ' all related" ticked (CheckState 1), so are the other deals of its holding (MasterBuyID). The holding then
            ' stands as its deals left standing leave it: a reversed opening takes it off the holding list, a reversed
            ' fixing or close leaves it as it stood before that deal. True when a deal was reversed (none is when none
            ' was ticked).
            Dim reversed As Integer = 0
            For Each row As DataRow In ToTable.Rows
                reversed += SetOn({"pvBoAAAPositionTrnGetTrnMstExt"}, "qEventTrxID", Text(row("qEventTrxID")), "ReversalFlag", 1, "RevDate", RevAccDate)
                If CheckState = "1" Then SetOn({"pvBoAAAPositionTrnGetTrnMstExt"}, "MasterBuyID", Text(row("MasterBuyID")), "ReversalFlag", 1, "RevDate", RevAccDate)
                ProcessingService.IRSHoldingFromDeals(Text(row("MasterBuyID")))
            Next
            Return reversed > 0
        End Function

        Public Function SaveFundExpensesPayment(ByVal DT As DsProGenGST.BoAAAExpPaymentTrnDataTable, ByRef ErrMsg As String) As Boolean Implements IRadarPortFolioService.SaveFundExpensesPayment
            Save(DT)
            ErrMsg = ""
            Return True
        End Function

        Public Function SaveFundExpensesPaymentByPaymentIDAction(ByVal DT As DataTable, ByVal Message As String) As Boolean Implements IRadarPortFolioService.SaveFundExpensesPaymentByPaymentIDAction
            Save(DT)
            Return True
        End Function

        Public Function SaveSplitCorpEvtTrn(ByVal DTSO As DsProEqtBo.spGetCorpEvtSplitDataDataTable, ByVal AccDate As Date, ByVal RevDate As Date, ByVal mnRemarks As String, ByVal IsSplit As Boolean, ByVal IsBatch As Boolean) As Boolean Implements IRadarPortFolioService.SaveSplitCorpEvtTrn
            ' The rows come as the screen holds them (not marked changed). A split (IsSplit) sends each event's balance
            ' and new lines: they replace the lines stored for the event, booked on AccDate (with the remarks
            ' entered, the batch sends none), and the event's transaction is marked split (qTranMethod 1). An edit
            ' sends the original (_Ori) rows with their counterparty and contract note changed.
            Dim store As DataTable = Table(DTSO.TableName)
            For Each sEventID As String In DTSO.Rows.Cast(Of DataRow).Select(Function(r) Text(r("EventID"))).Distinct().ToArray()
                Dim ori As DataRow = store.Select().FirstOrDefault(Function(r) Same(r("EventID"), sEventID) AndAlso Same(r("SplitType"), "_Ori"))
                If ori Is Nothing Then Return False
                If IsSplit Then
                    For Each line As DataRow In store.Select().Where(Function(r) Same(r("EventID"), sEventID) AndAlso Not Same(r("SplitType"), "_Ori")).ToArray()
                        store.Rows.Remove(line)
                    Next
                End If
                For Each sent As DataRow In DTSO.Rows.Cast(Of DataRow).Where(Function(r) Same(r("EventID"), sEventID))
                    Dim target As DataRow = ori
                    If IsSplit Then
                        target = store.NewRow()
                        target.ItemArray = ori.ItemArray
                    End If
                    For Each column As DataColumn In DTSO.Columns
                        If store.Columns.Contains(column.ColumnName) AndAlso Not IsDBNull(sent(column)) Then target(column.ColumnName) = ToType(sent(column), store.Columns(column.ColumnName).DataType)
                    Next
                    If IsSplit Then
                        target("AccDate") = ToType(AccDate, store.Columns("AccDate").DataType)
                        If Not IsBatch Then target("Remarks") = mnRemarks
                        store.Rows.Add(target)
                    End If
                Next
                For Each trn As DataRow In Table("v_BoAAAPositionTrn").Select().Where(Function(r) Same(r("qEventTrxID"), sEventID))
                    If IsSplit Then
                        trn("qTranMethod") = "1"
                    Else
                        trn("qCPCode") = ori("qCPCode")
                        trn("ContractNote") = ori("ContractNote")
                    End If
                Next
            Next
            store.AcceptChanges()
            Table("v_BoAAAPositionTrn").AcceptChanges()
            Return True
        End Function

        Public Sub SELDALIX_LoadCSV_AgentMiscCommTran() Implements IRadarPortFolioService.SELDALIX_LoadCSV_AgentMiscCommTran
            ' A plain stand-in: the server loads the agents' commission CSV of the outside distribution
            ' system, which is not here.
        End Sub

        Public Sub SELDALIX_MstClient_UpdateSI(ByVal FundCode As String) Implements IRadarPortFolioService.SELDALIX_MstClient_UpdateSI
            ' A plain stand-in: the server updates the fund's client record (its standing instruction) in
            ' the outside distribution system, which is not here.
        End Sub

        Public Sub SELDALIX_ProcessFundPrice(ByVal qStockCode As String, ByVal Price As Decimal, ByVal PriceDate As Date) Implements IRadarPortFolioService.SELDALIX_ProcessFundPrice
            ' A plain stand-in: the server sends the fund's price to the outside distribution system,
            ' which is not here (the price itself is saved by the screen's own call).
        End Sub

        Public Sub SELDALIX_RejectRSPOrder(ByVal arg0 As String) Implements IRadarPortFolioService.SELDALIX_RejectRSPOrder
            ' A plain stand-in: the server rejects the savings plan order in the outside distribution
            ' system, which is not here.
        End Sub

        Public Sub SettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date, ByVal RevDate As Date, ByVal qTrnCode As String) Implements IRadarPortFolioService.SettReverse
            ' The settlement is marked reversed on the reversal date given (the accounting date when the
            ' caller gives none), and the transactions it settled are unsettled again (listed as unsettled).
            Dim dtReversal As Date = If(ReversalDate > Date.MinValue, ReversalDate, RevDate)
            SetOn(SettlementTables, "qSettleID", qSettleID, "ReversalFlag", 1, "RevDate", dtReversal)
            SetOn({"pBoAAAPositionTranSettMasterDetailSelect"}, "SettleID", qSettleID, "SettleID", "")
            SetOn({"BoAAAPositionTrn", "pv_BoAAAPositionTrnSelectUnSettleTrn"}, "qSettleID", qSettleID, "qSettleID", "", "SettFlag", "0")
        End Sub

        ''' <summary>The store's tables holding settlements (by qSettleID) that the settlement listings read.</summary>
        Private Shared ReadOnly SettlementTables As String() = {"BoAAASettlementTrn", "pBoAAASettTran", "v_BoAAASettlementTrnReversal", "pBoAAAPositionSettMasterDetailSelect"}

        ''' <summary>The store's tables holding transactions (by qEventTrxID) that the transaction listings read.</summary>
        Private Shared ReadOnly TransactionTables As String() = {"BoAAAPositionTrn", "v_BoAAAPositionTrn", "pBoAAAPositionTranSettMasterDetailSelect", "pv_BoAAAPositionTrnSelectUnSettleTrn"}

        ''' <summary>
        ''' Sets the (column, value) pairs on the stored rows whose key column holds the key, in each of
        ''' the tables named that has the key column (a column a table lacks is added); the rows changed.
        ''' </summary>
        Private Function SetOn(ByVal tableNames As String(), ByVal keyColumn As String, ByVal key As String, ByVal ParamArray columnValues() As Object) As Integer
            Dim changed As Integer = 0
            If String.IsNullOrEmpty(key) Then Return 0
            For Each tableName As String In tableNames
                Dim store As DataTable = Table(tableName)
                If Not store.Columns.Contains(keyColumn) Then Continue For
                SyncLock store
                    For i As Integer = 0 To columnValues.Length - 2 Step 2
                        If Not store.Columns.Contains(CStr(columnValues(i))) Then store.Columns.Add(CStr(columnValues(i)), GetType(String))
                    Next
                    For Each row As DataRow In store.Select().Where(Function(r) Same(r(keyColumn), key))
                        For i As Integer = 0 To columnValues.Length - 2 Step 2
                            row(CStr(columnValues(i))) = ToType(columnValues(i + 1), store.Columns(CStr(columnValues(i))).DataType)
                        Next
                        changed += 1
                    Next
                    store.AcceptChanges()
                End SyncLock
            Next
            Return changed
        End Function

        Public Sub TemporaryqAgentCodeImport() Implements IRadarPortFolioService.TemporaryqAgentCodeImport
            ' A plain stand-in: the server imports the agent codes from the outside distribution system,
            ' which is not here.
        End Sub

        Public Sub TranReverse(ByVal qEventTrxID As String, ByVal RevDate As Date, ByVal TradeDate As Date) Implements IRadarPortFolioService.TranReverse
            ' The transaction is marked reversed (it leaves the lists of those still open).
            For Each tableName As String In {"BoAAAPositionTrn", "pBoAAAPositionTranSettMasterDetailSelect"}
                If Not Table(tableName).Columns.Contains("qEventTrxID") Then Continue For
                If Not Table(tableName).Columns.Contains("ReversalFlag") Then Table(tableName).Columns.Add("ReversalFlag", GetType(String))
                For Each row As DataRow In Table(tableName).Select().Where(Function(r) Same(r("qEventTrxID"), qEventTrxID))
                    row("ReversalFlag") = 1
                Next
                Table(tableName).AcceptChanges()
            Next
        End Sub

        Public Sub Update_aaEqtFreezeTrnLog(ByVal dsFrzTrnLog As DsProEqtBo.aaEqtFreezeTrnLogDataTable) Implements IRadarPortFolioService.Update_aaEqtFreezeTrnLog
            Save(dsFrzTrnLog)
        End Sub

        Public Sub Update_Workflow_API(ByVal ThirdPartyRefId As String, ByVal qFundCode As String, ByVal WorkflowID As String, ByVal GetIPAddress As String) Implements IRadarPortFolioService.Update_Workflow_API
            ' A plain stand-in: the server queues the order's workflow step for the API of the outside
            ' investor platform, which is not here.
        End Sub

        Public Sub UpdateaaAAASqlEnqSdf(ByVal DTTemplate As dsSDFGeneral.aaAAASqlEnqSdfDataTable) Implements IRadarPortFolioService.UpdateaaAAASqlEnqSdf
            Save(DTTemplate)
        End Sub

        Public Sub UpdateBoAAASSPIHst(ByVal DTSearch As DsProBndBo.BoAAASPPIHstDataTable) Implements IRadarPortFolioService.UpdateBoAAASSPIHst
            Save(DTSearch)
        End Sub

        Public Sub UpdateEInvoiceCP(ByVal p_aaAAAEInvoiceCounterPartyTable As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable) Implements IRadarPortFolioService.UpdateEInvoiceCP
            Save(p_aaAAAEInvoiceCounterPartyTable)
        End Sub

        Public Sub UpdateFoAAAInstructionTrn(ByVal FoAAAInstructionTrnDataTable As DsProGenFo.FoAAAInstructionTrnDataTable) Implements IRadarPortFolioService.UpdateFoAAAInstructionTrn
            Save(FoAAAInstructionTrnDataTable)
        End Sub

        Public Sub UpdateFreezeControl(ByVal Freeze As DataTable, ByVal qFacilityID As String, ByVal deAccDate As Date, ByVal arg3 As String, ByVal arg4 As Boolean) Implements IRadarPortFolioService.UpdateFreezeControl
            ' The facility's collateral becomes what the form sends: a ticked bond has its units (FreezeUnit) frozen for the
            ' facility (one frozen already takes the new count, valued at its price per unit; a new one at its market price,
            ' from the accounting date), an unticked bond of the facility is released.
            If String.IsNullOrEmpty(qFacilityID) Then Return
            For Each sent As DataRow In Freeze.Rows
                Dim sMasterID As String = Text(sent("qMasterID"))
                Dim dUnits As Decimal = CDec(Val(Text(sent("FreezeUnit"))))
                Dim frozen As DataRow = Table("BoCshCollateralMstTrn").Select().FirstOrDefault(Function(c) Matches(c, {"qFacilityID", qFacilityID, "qMasterID", sMasterID}))
                If IsDBNull(sent("Select")) OrElse Not CBool(sent("Select")) Then
                    If Text(sent("qFacilityID")) <> "" Then Store.Delete("BoCshCollateralMstTrn", "qFacilityID", qFacilityID, "qMasterID", sMasterID)
                ElseIf frozen IsNot Nothing Then
                    Dim dOldUnits As Decimal = CDec(Val(Text(frozen("FaceValue"))))
                    Dim dValue As Decimal = If(dOldUnits = 0, 0D, CDec(Val(Text(frozen("LastMarketValue")))) / dOldUnits * dUnits)
                    Upsert("BoCshCollateralMstTrn", 2, "qFacilityID", qFacilityID, "qMasterID", sMasterID, "FaceValue", dUnits, "LastMarketValue", dValue)
                Else
                    Store.Insert("BoCshCollateralMstTrn", "qFacilityID", qFacilityID, "qFundCode", Desc("qFundCode", "BoCshFacilityTrn", "qFacilityID", qFacilityID), "qMasterID", sMasterID,
                                 "qStockCode", sent("qStockCode"), "FaceValue", dUnits, "LastMarketValue", dUnits * CDec(Val(Desc("MarketPrice", "sp_GetReverseRepoBondView", "qMasterID", sMasterID))), "TradeDate", deAccDate)
                End If
            Next
        End Sub

        Public Sub UpdateGSTClient(ByVal DT As DsProGenGST.aaAAAGSTClientSdfDataTable) Implements IRadarPortFolioService.UpdateGSTClient
            Save(DT)
        End Sub

        Public Sub UpdateGSTRate(ByVal DT As DsProGenGST.aaAAAVATRateSdfDataTable) Implements IRadarPortFolioService.UpdateGSTRate
            Save(DT)
        End Sub

        Public Function UpdateInvEventTrn(ByVal DT_InvEvt As DsProEqtBo.BoAAAInvEventTrnDataTable, ByVal EvtGrpID As String) As String Implements IRadarPortFolioService.UpdateInvEventTrn
            Return Save(DT_InvEvt) & " record(s) saved."
        End Function

        Public Function UpdateIRBMNo(ByVal res As String) As String Implements IRadarPortFolioService.UpdateIRBMNo
            ' A plain stand-in: the IRBM numbers of the e-invoices sent come in the response of the tax authority's
            ' e-invoice portal, an outside system that is not here; the answer says that none was read.
            Return "No response from the IRBM e-invoice portal: no IRBM number was updated."
        End Function

        Public Sub UpdateMstFromSPPIHst(ByVal DtDate As Date) Implements IRadarPortFolioService.UpdateMstFromSPPIHst
            ' The SPPI results kept for the date (a result kept with no date counts for any date) go onto
            ' the holdings of their stocks and into that date's pass/fail report.
            For Each result As DataRow In Table("BoAAASPPIHst").Select().Where(Function(r) Not r.Table.Columns.Contains("HistoryDate") OrElse IsDBNull(r("HistoryDate")) OrElse InRange(r, "HistoryDate", DtDate, DtDate)).ToArray()
                Dim sStock As String = If(result.Table.Columns.Contains("qStockCode"), Text(result("qStockCode")), Nothing)
                If String.IsNullOrEmpty(sStock) Then Continue For
                SetOn({"BoAAAPositionMstHst"}, "qStockCode", sStock, "SPPITestResult", result("SPPITestResult"))
                Dim report As DataTable = Table("SPPIPassFailReport")
                If Not report.Columns.Contains("TestResult") Then Continue For
                For Each reported As DataRow In report.Select().Where(Function(r) Same(r("qStockCode"), sStock) AndAlso InRange(r, "HistoryDate", DtDate, DtDate))
                    reported("TestResult") = ToType(result("SPPITestResult"), report.Columns("TestResult").DataType)
                Next
                report.AcceptChanges()
            Next
        End Sub

        Public Sub UpdateMstHst_UnderlyingUpload(ByVal DateValue As Date, ByVal arg1 As Integer, ByVal DTResult As DataTable) Implements IRadarPortFolioService.UpdateMstHst_UnderlyingUpload
            Save(DTResult)
        End Sub

        Public Sub UpdateMstWithPSECL(ByVal DtBizDate As Date, ByRef risMsg As String) Implements IRadarPortFolioService.UpdateMstWithPSECL
            risMsg = ""
        End Sub

        Public Sub UpdateMstWithSPPI(ByVal DtBizDate As Date, ByRef str As String) Implements IRadarPortFolioService.UpdateMstWithSPPI
            ' A plain stand-in: the SPPI assessment of the holdings follows credit risk rules that only the
            ' real server holds; the message answered names the date asked and says it did not run here.
            str = "SPPI assessment for " & DtBizDate.ToString("dd-MMM-yyyy") & " is not run by this server stand-in."
        End Sub

        Public Sub UpdateSettlementTrnBySettleIDForCshMaturity(ByVal SettleID As String, ByVal AdjNewProcess As Double) Implements IRadarPortFolioService.UpdateSettlementTrnBySettleIDForCshMaturity
            ' The maturity's settlement takes the adjusted amount.
            SetOn(SettlementTables, "qSettleID", SettleID, "SettleAmt", AdjNewProcess)
        End Sub

        Public Function UpdateSettlementTrnbyTrnID(ByVal arrHdr As String(), ByVal BackDated As Boolean, ByVal placedDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String) As Boolean Implements IRadarPortFolioService.UpdateSettlementTrnbyTrnID
            ' Each record is "event id,amount,0,bank account,CSH": the maturing placement of that event is
            ' settled, so the maturity listings show it settled (SettFlag 1), a placement Cash Deal Entry
            ' saved (its cash event, which Load Maturity offers) as a stored one. False when no record names
            ' a placement still to settle.
            Dim settled As Boolean = False
            For Each record As String In If(arrHdr, New String() {}).Where(Function(r) Not String.IsNullOrEmpty(r))
                Dim sEventID As String = record.Split(","c)(0)
                For Each listing As String In {"BoCshPositionMstHst", "pBoCshDownloadOmnibusMaturity"}
                    Dim store As DataTable = Table(listing)
                    If Not store.Columns.Contains("SettFlag") Then Continue For
                    SyncLock store
                        For Each row As DataRow In store.Select().Where(Function(r) Matches(r, {"qEventTrxID", sEventID}) AndAlso Text(r("SettFlag")) <> "1")
                            row("SettFlag") = ToType(1, store.Columns("SettFlag").DataType)
                            settled = True
                        Next
                        store.AcceptChanges()
                    End SyncLock
                Next
                If Find("qEventTrxID", "BoCshEventTrn", "qEventTrxID", sEventID) IsNot Nothing AndAlso Desc("SettFlag", "BoCshEventTrn", "qEventTrxID", sEventID) <> "1" Then
                    Upsert("BoCshEventTrn", 1, "qEventTrxID", sEventID, "SettFlag", 1)
                    settled = True
                End If
            Next
            Return settled
        End Function

        Public Function UpdateSettleTranByDate(ByVal DT As DsProGenBo.BoAAASettlementTrnDataTable) As Boolean Implements IRadarPortFolioService.UpdateSettleTranByDate
            Save(DT)
            Return True
        End Function

        Public Sub UpdateSettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date) Implements IRadarPortFolioService.UpdateSettReverse
            ' The settlement's reversal date becomes the one given.
            SetOn(SettlementTables, "qSettleID", qSettleID, "RevDate", ReversalDate)
        End Sub

        Public Function UpdateStockCode(ByVal OriginalStockCode As String, ByVal NewStockCode As String, ByVal UpdateBy As String, ByVal StockName As String, ByVal Description As String) As Integer Implements IRadarPortFolioService.UpdateStockCode
            ' The stock's own row takes the new code, name and description, and the rows kept under
            ' the old code (prices, positions) follow it; 1 when done, 0 (nothing changed) when the
            ' old code is unknown or the new one is taken already.
            Dim security As DataTable = Table("aaAAASecuritySdf")
            If Not security.Columns.Contains("qStockCode") Then Return 0
            Dim found As DataRow() = security.Rows.Cast(Of DataRow).Where(Function(r) Same(r("qStockCode"), OriginalStockCode)).ToArray()
            If found.Length = 0 OrElse security.Rows.Cast(Of DataRow).Any(Function(r) Same(r("qStockCode"), NewStockCode)) Then Return 0
            For Each column As String In {"StockName", "Description", "KeyInBy", "KeyInDate"}
                If Not security.Columns.Contains(column) Then security.Columns.Add(column, GetType(String))
            Next
            For Each row As DataRow In found
                row("StockName") = StockName
                row("Description") = Description
                row("KeyInBy") = UpdateBy
                row("KeyInDate") = ToType(Date.Now, security.Columns("KeyInDate").DataType)
            Next
            For Each held As String In {"aaAAASecuritySdf", "aaAAAPriceSdf", "BoAAAPositionTrn", "BoAAAPositionMst", "BoAAAPositionMstHst"}
                Dim rows As DataTable = Table(held)
                If Not rows.Columns.Contains("qStockCode") Then Continue For
                For Each row As DataRow In rows.Rows.Cast(Of DataRow).Where(Function(r) Same(r("qStockCode"), OriginalStockCode)).ToArray()
                    row("qStockCode") = NewStockCode
                Next
                rows.AcceptChanges()
            Next
            Return 1
        End Function

        Public Sub UpdateTmpFENNODEX_AIMS_TradeImport(ByVal DT As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable) Implements IRadarPortFolioService.UpdateTmpFENNODEX_AIMS_TradeImport
            Save(DT)
        End Sub

        Public Sub UpdateTranPayDate(ByVal qEventTrxID As String, ByVal editvalue As Date) Implements IRadarPortFolioService.UpdateTranPayDate
            ' The transaction's payment (settlement) date becomes the one given.
            SetOn(TransactionTables, "qEventTrxID", qEventTrxID, "PayDate", editvalue)
        End Sub

        Public Sub UpdateTranReverse(ByVal qEventTrxID As String, ByVal ReversalDate As Date) Implements IRadarPortFolioService.UpdateTranReverse
            ' The transaction's reversal date becomes the one given.
            SetOn(TransactionTables, "qEventTrxID", qEventTrxID, "RevDate", ReversalDate)
        End Sub


        Public Function GetEInvoiceCP() As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable Implements IRadarPortFolioService.GetEInvoiceCP
            Return ListRows(New DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable)
        End Function

        Public Function GetGSTClientSdf() As DsProGenGST.aaAAAGSTClientSdfDataTable Implements IRadarPortFolioService.GetGSTClientSdf
            Return ListRows(New DsProGenGST.aaAAAGSTClientSdfDataTable)
        End Function

        Public Function GetGSTRateSdf() As DsProGenGST.aaAAAVATRateSdfDataTable Implements IRadarPortFolioService.GetGSTRateSdf
            Return ListRows(New DsProGenGST.aaAAAVATRateSdfDataTable)
        End Function

    End Class

End Namespace
