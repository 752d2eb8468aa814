' Stand-in for the RadarPortFolioService client of the RS_RadarPortFolio service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_RadarPortFolio

    Partial Public Class RadarPortFolioServiceClient
        Inherits ClientBase(Of IRadarPortFolioService)
        Implements IRadarPortFolioService

        ''' <summary>
        ''' This constructor needs both a binding and a remote address, because it builds the
        ''' ClientBase from these two values rather than from a named endpoint in configuration.
        ''' ClientBase opens the channel on first use if Open was not called first. If a call
        ''' faults, the instance enters the Faulted state and later calls through Channel throw, so
        ''' the caller must Abort it and build a new client here.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Returns the service's typed table unchanged. Note where the company ID goes: last here,
        ''' but first in GenAccountMov. Copying a call between the two without reordering puts the
        ''' company ID into a different slot.
        ''' </summary>
        Public Function AccountMovement(ByVal Startdate As Date, ByVal EndDate As Date, ByVal qFundCode As String, ByVal qFundCode2 As String, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_AccountMovementDataTable Implements IRadarPortFolioService.AccountMovement
            Return Channel.AccountMovement(Startdate, EndDate, qFundCode, qFundCode2, g_CurrentCompanyID)
        End Function

        ''' <summary>
        ''' All 23 arguments go through by position, so the declaration, this call and
        ''' IRadarPortFolioService must keep the same order. Same-typed neighbours such as Unit and
        ''' Price (both Double) or Income and InvType (both String) can be swapped without a compile
        ''' error. Unit, Price and the proceed amounts are Double, but ExchgRate, Income, Cost and
        ''' Gains are String, so formatting those four is up to the caller.
        ''' </summary>
        Public Sub AddBNDMultipurposeTrn(ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal TranMethod As Integer, ByVal AccDate As Date, ByVal ValueDate As Date, ByVal ReversalDate As Date, ByVal Unit As Double, ByVal Price As Double, ByVal MeYield As Double, ByVal SCNetProceed As Double, ByVal Expenses As Double, ByVal AmortAccre As Double, ByVal PreAcq As Double, ByVal lstRemarks As String, ByVal MaturityDate As Date, ByVal ExchgRate As String, ByVal Income As String, ByVal InvType As String, ByVal arg19 As String, ByVal CPCode As String, ByVal Cost As String, ByVal Gains As String) Implements IRadarPortFolioService.AddBNDMultipurposeTrn
            Channel.AddBNDMultipurposeTrn(FundCode, StockCode, MasterID, TranMethod, AccDate, ValueDate, ReversalDate, Unit, Price, MeYield, SCNetProceed, Expenses, AmortAccre, PreAcq, lstRemarks, MaturityDate, ExchgRate, Income, InvType, arg19, CPCode, Cost, Gains)
        End Sub

        ''' <summary>
        ''' Unlike AddBNDMultipurposeTrn, every amount here is a String (SCNetProceed, Expenses,
        ''' Unit, Price), so any number formatting happens before the call; only AccDate is typed.
        ''' Being a Sub, it reports failure only by throwing.
        ''' </summary>
        Public Sub AddCouponCapitalisation(ByVal EventID As String, ByVal SCNetProceed As String, ByVal Expenses As String, ByVal AccDate As Date, ByVal Unit As String, ByVal Price As String, ByVal lstRemarks As String) Implements IRadarPortFolioService.AddCouponCapitalisation
            Channel.AddCouponCapitalisation(EventID, SCNetProceed, Expenses, AccDate, Unit, Price, lstRemarks)
        End Sub

        ''' <summary>
        ''' Sends the whole DataTable and one accounting date in a single synchronous call. Rows
        ''' added to DTForex after this returns are not part of the request.
        ''' </summary>
        Public Sub AddMultiFRXTrn(ByVal DTForex As DataTable, ByVal ForexAccDate As Date) Implements IRadarPortFolioService.AddMultiFRXTrn
            Channel.AddMultiFRXTrn(DTForex, ForexAccDate)
        End Sub

        ''' <summary>
        ''' This is the longest parameter list in the client, with 29 values. Many adjacent
        ''' parameters share a type, so a misordered call still compiles: Cost, PreAcq, Income,
        ''' Expenses, AmortAccre and Gains are all Decimal, and ExchgRate, PurchaseYield, AmortYTM
        ''' and RefPrice are all Double. The amounts are mostly Decimal, but Price and the yields
        ''' are Double, so one request mixes exact and binary floating values.
        ''' </summary>
        Public Sub AddMultipurposeTrn(ByVal DTHolAft As DataTable, ByVal EditType As String, ByVal ValDate As Date, ByVal AccDate As Date, ByVal Unit As Decimal, ByVal ExFaceValue As Decimal, ByVal Price As Double, ByVal Cost As Decimal, ByVal PreAcq As Decimal, ByVal Income As Decimal, ByVal Expenses As Decimal, ByVal AmortAccre As Decimal, ByVal Gains As Decimal, ByVal Impairment As Boolean, ByVal SCNetProceed As Decimal, ByVal SCNetProceed2 As Decimal, ByVal ExchgRate As Double, ByVal PurchaseYield As Double, ByVal AmortYTM As Double, ByVal RefPrice As Double, ByVal MaturityDate As Date, ByVal MatDate As Boolean, ByVal ValMethod As String, ByVal ValMethod2 As Boolean, ByVal CshAcrVal As Integer, ByVal CashAcrVal As Boolean, ByVal CPCode As String, ByVal lstRemarks As String, ByVal VoucherID As String) Implements IRadarPortFolioService.AddMultipurposeTrn
            Channel.AddMultipurposeTrn(DTHolAft, EditType, ValDate, AccDate, Unit, ExFaceValue, Price, Cost, PreAcq, Income, Expenses, AmortAccre, Gains, Impairment, SCNetProceed, SCNetProceed2, ExchgRate, PurchaseYield, AmortYTM, RefPrice, MaturityDate, MatDate, ValMethod, ValMethod2, CshAcrVal, CashAcrVal, CPCode, lstRemarks, VoucherID)
        End Sub

        ''' <summary>
        ''' Takes the same typed table that GetBonusFreezeTrnByMasterID returns, so rows read there
        ''' can be edited and sent back through here.
        ''' </summary>
        Public Sub AddNewBonusFreezeTrn(ByVal dsEXTNLPROJBO As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable) Implements IRadarPortFolioService.AddNewBonusFreezeTrn
            Channel.AddNewBonusFreezeTrn(dsEXTNLPROJBO)
        End Sub

        ''' <summary>
        ''' ReversalDate and MinValue are adjacent Dates, and the two String IDs sit on either side
        ''' of them. Either pair can be swapped without a compile error.
        ''' </summary>
        Public Sub CouponCapitaliseReverse(ByVal EditEventID As String, ByVal ReversalDate As Date, ByVal MinValue As Date, ByVal EventID As String) Implements IRadarPortFolioService.CouponCapitaliseReverse
            Channel.CouponCapitaliseReverse(EditEventID, ReversalDate, MinValue, EventID)
        End Sub

        ''' <summary>
        ''' Returns nothing. To confirm the delete, read again with GetEInvoiceCPByCPCode.
        ''' </summary>
        Public Sub DeleteEInvoiceCPByCPCode(ByVal CounterPartyCode As String) Implements IRadarPortFolioService.DeleteEInvoiceCPByCPCode
            Channel.DeleteEInvoiceCPByCPCode(CounterPartyCode)
        End Sub

        ''' <summary>
        ''' yyMMdd is a String, not a Date, so the caller formats the date itself. rgAction is a
        ''' plain Integer that this client passes on without checking.
        ''' </summary>
        Public Sub EInvoiceTmpInsert(ByVal dt As DataTable, ByVal InvoiceType As String, ByVal rgAction As Integer, ByVal CompanyId As String, ByVal yyMMdd As String) Implements IRadarPortFolioService.EInvoiceTmpInsert
            Channel.EInvoiceTmpInsert(dt, InvoiceType, rgAction, CompanyId, yyMMdd)
        End Sub

        ''' <summary>
        ''' The FENNODEX_AIMS_Generate functions share one shape: a Boolean result plus a ByRef
        ''' Result string. Result is passed ByRef straight into the channel call, so the caller's
        ''' variable holds whatever the call leaves in it; read both values. Here the date range
        ''' arrives as two Strings, while DtBizDate is a Date.
        ''' </summary>
        Public Function FENNODEX_AIMS_GenerateCAVC_Inc(ByVal DtBizDate As Date, ByVal CAVCDateFrom As String, ByVal CAVCDateTo As String, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateCAVC_Inc
            Return Channel.FENNODEX_AIMS_GenerateCAVC_Inc(DtBizDate, CAVCDateFrom, CAVCDateTo, Result)
        End Function

        ''' <summary>
        ''' Same shape as the call above (Boolean plus ByRef Result), keyed only on the business
        ''' date.
        ''' </summary>
        Public Function FENNODEX_AIMS_GenerateCorpAction_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateCorpAction_Inc
            Return Channel.FENNODEX_AIMS_GenerateCorpAction_Inc(DtBizDate, Result)
        End Function

        ''' <summary>
        ''' Same shape: one business date in, a Boolean and the ByRef Result string out.
        ''' </summary>
        Public Function FENNODEX_AIMS_GenerateNAV_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateNAV_Inc
            Return Channel.FENNODEX_AIMS_GenerateNAV_Inc(DtBizDate, Result)
        End Function

        ''' <summary>
        ''' Takes no date. Apart from the Boolean, the only input and output is the ByRef Result
        ''' string.
        ''' </summary>
        Public Function FENNODEX_AIMS_GenerateNewSecFiltering_Inc(ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateNewSecFiltering_Inc
            Return Channel.FENNODEX_AIMS_GenerateNewSecFiltering_Inc(Result)
        End Function

        ''' <summary>
        ''' Same Boolean-plus-ByRef-Result shape, keyed on DtBizDate.
        ''' </summary>
        Public Function FENNODEX_AIMS_GenerateTSCF_Inc(ByVal DtBizDate As Date, ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_AIMS_GenerateTSCF_Inc
            Return Channel.FENNODEX_AIMS_GenerateTSCF_Inc(DtBizDate, Result)
        End Function

        ''' <summary>
        ''' Returns the same table type that UpdateTmpFENNODEX_AIMS_TradeImport accepts, so rows
        ''' read here can be changed and written back through that method.
        ''' </summary>
        Public Function FENNODEX_GetImportedTransactionProcessFlagX() As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable Implements IRadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX
            Return Channel.FENNODEX_GetImportedTransactionProcessFlagX()
        End Function

        ''' <summary>
        ''' Returns a single Integer rather than a table, so no rows are transferred.
        ''' </summary>
        Public Function FENNODEX_GetImportedTransactionProcessFlagX_Count() As Integer Implements IRadarPortFolioService.FENNODEX_GetImportedTransactionProcessFlagX_Count
            Return Channel.FENNODEX_GetImportedTransactionProcessFlagX_Count()
        End Function

        ''' <summary>
        ''' Takes no path or date. Like the FENNODEX_AIMS calls, it returns a Boolean and passes
        ''' back the ByRef Result string.
        ''' </summary>
        Public Function FENNODEX_ProcessBloombergAIMTradeFiles(ByRef Result As String) As Boolean Implements IRadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles
            Return Channel.FENNODEX_ProcessBloombergAIMTradeFiles(Result)
        End Function

        ''' <summary>
        ''' Argument order here is company ID, date range, fund, GL code; arg5 (Integer) and arg6
        ''' (String) pass through as they are. For example, GenAccountMov("C", d1, d2, "F", "G", 0,
        ''' "") reaches the channel with the same seven values in the same positions.
        ''' </summary>
        Public Function GenAccountMov(ByVal g_CurrentCompanyID As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Fund As String, ByVal GLCode As String, ByVal arg5 As Integer, ByVal arg6 As String) As DsProGenBo.sp_GenAccountMovementDataTable Implements IRadarPortFolioService.GenAccountMov
            Return Channel.GenAccountMov(g_CurrentCompanyID, StartDate, EndDate, Fund, GLCode, arg5, arg6)
        End Function

        ''' <summary>
        ''' Takes only a business date and returns nothing, so the only sign of failure is an
        ''' exception from the channel.
        ''' </summary>
        Public Sub GenCSVRamEcl(ByVal DtBizDate As Date) Implements IRadarPortFolioService.GenCSVRamEcl
            Channel.GenCSVRamEcl(DtBizDate)
        End Sub

        ''' <summary>
        ''' Takes one report date and returns the typed table as-is. An empty table is passed back
        ''' as empty; this method does not check for it.
        ''' </summary>
        Public Function GenerateECLDiminutionReport(ByVal DtRptDate As Date) As DsProBndBo.ECLDiminutionReportDataTable Implements IRadarPortFolioService.GenerateECLDiminutionReport
            Return Channel.GenerateECLDiminutionReport(DtRptDate)
        End Function

        ''' <summary>
        ''' Same date-in, typed-table-out shape as GenerateECLDiminutionReport.
        ''' </summary>
        Public Function GenerateSPPIPassFailReport(ByVal DtRptDate As Date) As DsProBndBo.SPPIPassFailReportDataTable Implements IRadarPortFolioService.GenerateSPPIPassFailReport
            Return Channel.GenerateSPPIPassFailReport(DtRptDate)
        End Function

        ''' <summary>
        ''' Single-key lookup; the typed table comes back as the service returns it.
        ''' </summary>
        Public Function GetaaAAAEnquirySdfByID(ByVal Item As String) As dsSDFGeneral.aaAAAEnquirySdfDataTable Implements IRadarPortFolioService.GetaaAAAEnquirySdfByID
            Return Channel.GetaaAAAEnquirySdfByID(Item)
        End Function

        ''' <summary>
        ''' Returns the same table type that UpdateaaAAASqlEnqSdf accepts, so a template read here
        ''' can be edited and saved through that method.
        ''' </summary>
        Public Function GetaaAAASqlEnqSdfByID(ByVal TemplateID As String) As dsSDFGeneral.aaAAASqlEnqSdfDataTable Implements IRadarPortFolioService.GetaaAAASqlEnqSdfByID
            Return Channel.GetaaAAASqlEnqSdfByID(TemplateID)
        End Function

        ''' <summary>
        ''' No arguments and no return value, so its whole effect is on the service side. Only an
        ''' exception tells the caller that something failed.
        ''' </summary>
        Public Sub GetActiveRSPRecord() Implements IRadarPortFolioService.GetActiveRSPRecord
            Channel.GetActiveRSPRecord()
        End Sub

        ''' <summary>
        ''' FUND is an Integer here, while most other members take the fund as a String.
        ''' </summary>
        Public Function GetBoaaaPositionMstHstByMasterFlagMasterID(ByVal FUND As Integer, ByVal qStockCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetBoaaaPositionMstHstByMasterFlagMasterID
            Return Channel.GetBoaaaPositionMstHstByMasterFlagMasterID(FUND, qStockCode)
        End Function

        ''' <summary>
        ''' One trade date in, typed table out.
        ''' </summary>
        Public Function GetBoAAAPositionTrnCPListByTradeDate(ByVal DtTradedate As Date) As DsProGenBo.BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable Implements IRadarPortFolioService.GetBoAAAPositionTrnCPListByTradeDate
            Return Channel.GetBoAAAPositionTrnCPListByTradeDate(DtTradedate)
        End Function

        ''' <summary>
        ''' Returns the table type that UpdateBoAAASSPIHst accepts, allowing a read-edit-save round
        ''' trip.
        ''' </summary>
        Public Function GetBoAAASSPIHstByDateStock(ByVal DtDate As Date, ByVal Stock As String) As DsProBndBo.BoAAASPPIHstDataTable Implements IRadarPortFolioService.GetBoAAASSPIHstByDateStock
            Return Channel.GetBoAAASSPIHstByDateStock(DtDate, Stock)
        End Function

        ''' <summary>
        ''' Returns the table type that AddNewBonusFreezeTrn takes.
        ''' </summary>
        Public Function GetBonusFreezeTrnByMasterID(ByVal MstID As String) As DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable Implements IRadarPortFolioService.GetBonusFreezeTrnByMasterID
            Return Channel.GetBonusFreezeTrnByMasterID(MstID)
        End Function

        ''' <summary>
        ''' Returns a view table type that differs from the one AddNewBonusFreezeTrn takes, so its
        ''' rows cannot be passed there directly.
        ''' </summary>
        Public Function GetBonusFreezeTrnBYStockCode(ByVal FreezeStock As String) As DsProEqtBo.pvaaEqtBonusFreezeUnitTrnViewDataTable Implements IRadarPortFolioService.GetBonusFreezeTrnBYStockCode
            Return Channel.GetBonusFreezeTrnBYStockCode(FreezeStock)
        End Function

        ''' <summary>
        ''' Lookup by facility ID; the typed table is returned unchanged.
        ''' </summary>
        Public Function GetCollateralByFacilityID(ByVal qFacilityID As String) As DsProCshBo.BoCshCollateralMstTrnDataTable Implements IRadarPortFolioService.GetCollateralByFacilityID
            Return Channel.GetCollateralByFacilityID(qFacilityID)
        End Function

        ''' <summary>
        ''' Returns the same BoAAAPositionMstHst table type as several other holding reads here.
        ''' </summary>
        Public Function GetCollateralHoldingByqFundCode(ByVal FundCode As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetCollateralHoldingByqFundCode
            Return Channel.GetCollateralHoldingByqFundCode(FundCode)
        End Function

        ''' <summary>
        ''' Returns the spGetCorpEvtSplitData table type that SaveSplitCorpEvtTrn takes, so its
        ''' output can feed that save directly. TranDate and DateValue are adjacent Dates and are
        ''' easy to swap.
        ''' </summary>
        Public Function GetCorpEventAfterSplit(ByVal EventID As String, ByVal TranDate As Date, ByVal DateValue As Date, ByVal BatchFundCode As String, ByVal BatchStockCode As String, ByVal TrnCode As String) As DsProEqtBo.spGetCorpEvtSplitDataDataTable Implements IRadarPortFolioService.GetCorpEventAfterSplit
            Return Channel.GetCorpEventAfterSplit(EventID, TranDate, DateValue, BatchFundCode, BatchStockCode, TrnCode)
        End Function

        ''' <summary>
        ''' Argument order is date first, then TrnCode, fund and stock. This differs from
        ''' GetCorpEventAfterSplit, where TrnCode is last.
        ''' </summary>
        Public Function GetCorpEvtSplitList(ByVal TranDate As Date, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetCorpEvtSplitList
            Return Channel.GetCorpEvtSplitList(TranDate, TrnCode, FundCode, StockCode)
        End Function

        ''' <summary>
        ''' EndDate comes first, then fund and GL code.
        ''' </summary>
        Public Function GetDailyTrialBalancebyTBDateqFundCodeGLCode(ByVal EndDate As Date, ByVal FundCode As String, ByVal GLCode As String) As DsProGenBo.BoAAADailyTrialBalanceMstDataTable Implements IRadarPortFolioService.GetDailyTrialBalancebyTBDateqFundCodeGLCode
            Return Channel.GetDailyTrialBalancebyTBDateqFundCodeGLCode(EndDate, FundCode, GLCode)
        End Function

        ''' <summary>
        ''' arg2 is an Integer and passes through as-is, after the date and stock code.
        ''' </summary>
        Public Function GetDataByHistoryDateNMasterID(ByVal AccDate As Date, ByVal qStockCode As String, ByVal arg2 As Integer) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetDataByHistoryDateNMasterID
            Return Channel.GetDataByHistoryDateNMasterID(AccDate, qStockCode, arg2)
        End Function

        ''' <summary>
        ''' Stock code is the only filter.
        ''' </summary>
        Public Function GetDataByStockCodeWithdrawalFlag(ByVal StockCode As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetDataByStockCodeWithdrawalFlag
            Return Channel.GetDataByStockCodeWithdrawalFlag(StockCode)
        End Function

        ''' <summary>
        ''' Returns the counterparty table type that UpdateEInvoiceCP accepts.
        ''' </summary>
        Public Function GetEInvoiceCPByCPCode(ByVal DupNewCode As String) As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable Implements IRadarPortFolioService.GetEInvoiceCPByCPCode
            Return Channel.GetEInvoiceCPByCPCode(DupNewCode)
        End Function

        ''' <summary>
        ''' The date comes last, after the fund and stock codes.
        ''' </summary>
        Public Function GetEqtImpairmentHolding(ByVal qFundCode As String, ByVal qStockCode As String, ByVal ImpairDate As Date) As DsProGenBo.pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable Implements IRadarPortFolioService.GetEqtImpairmentHolding
            Return Channel.GetEqtImpairmentHolding(qFundCode, qStockCode, ImpairDate)
        End Function

        ''' <summary>
        ''' SubmissionDate and SubmissionEndDate are adjacent Dates. Status is a String, and this
        ''' client does not check it.
        ''' </summary>
        Public Function GetExpPaymentByFundNExpNDateNUploaded(ByVal FundObjID As String, ByVal ExpType As String, ByVal SubmissionDate As Date, ByVal SubmissionEndDate As Date, ByVal Status As String) As DsProGenGST.BoAAAExpPaymentTrnDataTable Implements IRadarPortFolioService.GetExpPaymentByFundNExpNDateNUploaded
            Return Channel.GetExpPaymentByFundNExpNDateNUploaded(FundObjID, ExpType, SubmissionDate, SubmissionEndDate, Status)
        End Function

        ''' <summary>
        ''' Parameterless full read. Its table type is shared with the three filtered reads below
        ''' and with UpdateFoAAAInstructionTrn.
        ''' </summary>
        Public Function GetFoAAAInstructionTrn() As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrn
            Return Channel.GetFoAAAInstructionTrn()
        End Function

        ''' <summary>
        ''' Filtered by one instruction ID; same table type as GetFoAAAInstructionTrn.
        ''' </summary>
        Public Function GetFoAAAInstructionTrnByID(ByVal qInstructionID As String) As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByID
            Return Channel.GetFoAAAInstructionTrnByID(qInstructionID)
        End Function

        ''' <summary>
        ''' Takes no status argument, so whatever filter applies is decided by the service
        ''' operation.
        ''' </summary>
        Public Function GetFoAAAInstructionTrnByStatus() As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByStatus
            Return Channel.GetFoAAAInstructionTrnByStatus()
        End Function

        ''' <summary>
        ''' RepID is one String, so any list of IDs must be packed into it by the caller.
        ''' </summary>
        Public Function GetFoAAAInstructionTrnByMultipleID(ByVal RepID As String) As DsProGenFo.FoAAAInstructionTrnDataTable Implements IRadarPortFolioService.GetFoAAAInstructionTrnByMultipleID
            Return Channel.GetFoAAAInstructionTrnByMultipleID(RepID)
        End Function

        ''' <summary>
        ''' No arguments and no return value; its effect is only on the service side.
        ''' </summary>
        Public Sub GetFPXEMandateRecord() Implements IRadarPortFolioService.GetFPXEMandateRecord
            Channel.GetFPXEMandateRecord()
        End Sub

        ''' <summary>
        ''' DtBizDate and GetBoBizDate are adjacent Dates and compile if swapped.
        ''' </summary>
        Public Function GetFundExpenses4TranApproval(ByVal DtBizDate As Date, ByVal GetBoBizDate As Date, ByVal BaseCurrencyCountryCode As String, ByVal Site As String) As DsProGenGST.sp_GetFundExpenses4TranApprovalDataTable Implements IRadarPortFolioService.GetFundExpenses4TranApproval
            Return Channel.GetFundExpenses4TranApproval(DtBizDate, GetBoBizDate, BaseCurrencyCountryCode, Site)
        End Function

        ''' <summary>
        ''' MainMonth is a String, not a Date, so the caller formats it.
        ''' </summary>
        Public Function GetGSTAmtNServAmtbyTBDateNShortGL(ByVal MainMonth As String, ByVal LongGL As String, ByVal ShortGL As String) As DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable Implements IRadarPortFolioService.GetGSTAmtNServAmtbyTBDateNShortGL
            Return Channel.GetGSTAmtNServAmtbyTBDateNShortGL(MainMonth, LongGL, ShortGL)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable. Its columns are not fixed at compile time, so callers must
        ''' look them up by name.
        ''' </summary>
        Public Function GetGSTByUploadFlag(ByVal UploadFlag As Integer) As DataTable Implements IRadarPortFolioService.GetGSTByUploadFlag
            Return Channel.GetGSTByUploadFlag(UploadFlag)
        End Function

        ''' <summary>
        ''' Returns the table type that UpdateGSTClient accepts.
        ''' </summary>
        Public Function GetGSTClientSdfByClientCode(ByVal ClientCode As String) As DsProGenGST.aaAAAGSTClientSdfDataTable Implements IRadarPortFolioService.GetGSTClientSdfByClientCode
            Return Channel.GetGSTClientSdfByClientCode(ClientCode)
        End Function

        ''' <summary>
        ''' Returns the rate table type that UpdateGSTRate accepts. The effective date is a Date,
        ''' while the country is a String.
        ''' </summary>
        Public Function GetGSTRateSdfByCountryNDate(ByVal Country As String, ByVal EffectiveDate As Date) As DsProGenGST.aaAAAVATRateSdfDataTable Implements IRadarPortFolioService.GetGSTRateSdfByCountryNDate
            Return Channel.GetGSTRateSdfByCountryNDate(Country, EffectiveDate)
        End Function

        ''' <summary>
        ''' PayDateFrom and PayDateTo are adjacent Dates. UploadSts is an Integer code.
        ''' </summary>
        Public Function GetGSTTrnByFundNPayDate(ByVal Fund As String, ByVal PayDateFrom As Date, ByVal PayDateTo As Date, ByVal UploadSts As Integer) As DsProGenGST.BoAAAGSTPaymentTrnDataTable Implements IRadarPortFolioService.GetGSTTrnByFundNPayDate
            Return Channel.GetGSTTrnByFundNPayDate(Fund, PayDateFrom, PayDateTo, UploadSts)
        End Function

        ''' <summary>
        ''' Top is an Integer that passes through unchanged.
        ''' </summary>
        Public Function GetInvEvtGrpIDLookup(ByVal EvtDecID As String, ByVal Top As Integer) As DsProEqtBo.InvEventLookupDataTable Implements IRadarPortFolioService.GetInvEvtGrpIDLookup
            Return Channel.GetInvEvtGrpIDLookup(EvtDecID, Top)
        End Function

        ''' <summary>
        ''' Returns the BoAAAInvEventTrn table type that UpdateInvEventTrn takes.
        ''' </summary>
        Public Function GetInvEvtGrpRec(ByVal GroupID As String) As DsProEqtBo.BoAAAInvEventTrnDataTable Implements IRadarPortFolioService.GetInvEvtGrpRec
            Return Channel.GetInvEvtGrpRec(GroupID)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable whose columns are known only at run time.
        ''' </summary>
        Public Function GetIRSCashFlow(ByVal MasterBuyID As String) As DataTable Implements IRadarPortFolioService.GetIRSCashFlow
            Return Channel.GetIRSCashFlow(MasterBuyID)
        End Function

        ''' <summary>
        ''' TradeDate and TradeDate2 are adjacent Dates; arg5 (Boolean) and arg6 (String) pass
        ''' through as-is.
        ''' </summary>
        Public Function GetIRSTrnListing(ByVal FundCode As String, ByVal IRSType As String, ByVal TradeDate As Date, ByVal TradeDate2 As Date, ByVal TrnCode As String, ByVal arg5 As Boolean, ByVal arg6 As String) As DsProGenBo.pvBoAAAPositionTrnGetTrnMstExtDataTable Implements IRadarPortFolioService.GetIRSTrnListing
            Return Channel.GetIRSTrnListing(FundCode, IRSType, TradeDate, TradeDate2, TrnCode, arg5, arg6)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable for one business date.
        ''' </summary>
        Public Function GetMissingBPAMRatings(ByVal DtBizDate As Date) As DataTable Implements IRadarPortFolioService.GetMissingBPAMRatings
            Return Channel.GetMissingBPAMRatings(DtBizDate)
        End Function

        ''' <summary>
        ''' Lookup keyed on one fund code.
        ''' </summary>
        Public Function GetModelPortfolioFundDetail(ByVal qFundCode As String) As DsProGenFo.ModelPortfolioFundDetailsDataTable Implements IRadarPortFolioService.GetModelPortfolioFundDetail
            Return Channel.GetModelPortfolioFundDetail(qFundCode)
        End Function

        ''' <summary>
        ''' Lookup keyed on a model name string.
        ''' </summary>
        Public Function GetModelPortfolioFundList(ByVal Model As String) As DsProGenFo.ModelPortfolioFundListDataTable Implements IRadarPortFolioService.GetModelPortfolioFundList
            Return Channel.GetModelPortfolioFundList(Model)
        End Function

        ''' <summary>
        ''' Parameterless read of the whole overview table.
        ''' </summary>
        Public Function GetModelPortfolioOverview() As DsProGenFo.ModelPortfolioOverviewDataTable Implements IRadarPortFolioService.GetModelPortfolioOverview
            Return Channel.GetModelPortfolioOverview()
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable. ValueDate and AccDate are adjacent Dates, and HoldBasis is
        ''' an Integer code.
        ''' </summary>
        Public Function GetMultiPurposeCorpEvtHolding(ByVal Stock As String, ByVal HoldBasis As Integer, ByVal ValueDate As Date, ByVal AccDate As Date) As DataTable Implements IRadarPortFolioService.GetMultiPurposeCorpEvtHolding
            Return Channel.GetMultiPurposeCorpEvtHolding(Stock, HoldBasis, ValueDate, AccDate)
        End Function

        ''' <summary>
        ''' AccDate comes first here, unlike most lookups, which put the date last.
        ''' </summary>
        Public Function GetMultiPurposeHolding(ByVal AccDate As Date, ByVal qFundCode As String, ByVal BndStock As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetMultiPurposeHolding
            Return Channel.GetMultiPurposeHolding(AccDate, qFundCode, BndStock)
        End Function

        ''' <summary>
        ''' No arguments and no return value; failures surface only as exceptions.
        ''' </summary>
        Public Sub GetPaymentGatewayRecord() Implements IRadarPortFolioService.GetPaymentGatewayRecord
            Channel.GetPaymentGatewayRecord()
        End Sub

        ''' <summary>
        ''' Returns the same pGetLimitPercentage table type as the parameterless pGetLimitPercentage
        ''' method.
        ''' </summary>
        Public Function GetPriceChangeLimitByCorpEvtType(ByVal value As String) As DsProGenBo.pGetLimitPercentageDataTable Implements IRadarPortFolioService.GetPriceChangeLimitByCorpEvtType
            Return Channel.GetPriceChangeLimitByCorpEvtType(value)
        End Function

        ''' <summary>
        ''' Argument order is date, fund, stock, product type. GetSettlementView below puts the
        ''' product type first and the date second, so the two cannot share an argument list.
        ''' </summary>
        Public Function GetSettByAccDate(ByVal dateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.pBoAAASettTranDataTable Implements IRadarPortFolioService.GetSettByAccDate
            Return Channel.GetSettByAccDate(dateValue, FundCode, StockCode, ProductType)
        End Function

        ''' <summary>
        ''' Here the product type comes first and the settle date second, the reverse of
        ''' GetSettByAccDate.
        ''' </summary>
        Public Function GetSettlementView(ByVal ProductType As String, ByVal SettleDate As Date, ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable Implements IRadarPortFolioService.GetSettlementView
            Return Channel.GetSettlementView(ProductType, SettleDate, FundCode, StockCode)
        End Function

        ''' <summary>
        ''' arg0 and arg3 are Strings passed through unchanged, around the settle date and TrnCode.
        ''' </summary>
        Public Function GetSettlementViewbyTrnCode(ByVal arg0 As String, ByVal SettleDate As Date, ByVal TrnCode As String, ByVal arg3 As String, ByVal StockCode As String) As DsProGenBo.v_BoAAASettlementTrnReversalDataTable Implements IRadarPortFolioService.GetSettlementViewbyTrnCode
            Return Channel.GetSettlementViewbyTrnCode(arg0, SettleDate, TrnCode, arg3, StockCode)
        End Function

        ''' <summary>
        ''' The single argument is a Date and passes through as-is.
        ''' </summary>
        Public Function GetsettleTrnByAccDate(ByVal ToShortDateString As Date) As DsProGenBo.BoAAASettlementTrnDataTable Implements IRadarPortFolioService.GetsettleTrnByAccDate
            Return Channel.GetsettleTrnByAccDate(ToShortDateString)
        End Function

        ''' <summary>
        ''' Has the same parameter list as GetTranSettMasterDetails but returns a different table
        ''' type.
        ''' </summary>
        Public Function GetSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable Implements IRadarPortFolioService.GetSettMasterDetails
            Return Channel.GetSettMasterDetails(qEventTrxID, FundCode, StockCode, FromDate)
        End Function

        ''' <summary>
        ''' arg0 is an Integer and comes first, before the four String keys.
        ''' </summary>
        Public Function GetStock(ByVal arg0 As Integer, ByVal FundCode As String, ByVal StockCode As String, ByVal MasterID As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionMstHstDataTable Implements IRadarPortFolioService.GetStock
            Return Channel.GetStock(arg0, FundCode, StockCode, MasterID, ProductType)
        End Function

        ''' <summary>
        ''' Start date comes last, after four String keys.
        ''' </summary>
        Public Function GetTranbyAssetClassTrnCodeFundStock(ByVal AssetClass As String, ByVal TrnCode As String, ByVal FundCode As String, ByVal StockCode As String, ByVal Startdate As Date) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranbyAssetClassTrnCodeFundStock
            Return Channel.GetTranbyAssetClassTrnCodeFundStock(AssetClass, TrnCode, FundCode, StockCode, Startdate)
        End Function

        ''' <summary>
        ''' A single event ID string selects the rows.
        ''' </summary>
        Public Function GetTranByEventID(ByVal EditTrnID As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranByEventID
            Return Channel.GetTranByEventID(EditTrnID)
        End Function

        ''' <summary>
        ''' Same argument order as GetSettByAccDate: date, fund, stock, product type.
        ''' </summary>
        Public Function GetTranByTradeDate(ByVal DateValue As Date, ByVal FundCode As String, ByVal StockCode As String, ByVal ProductType As String) As DsProGenBo.BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetTranByTradeDate
            Return Channel.GetTranByTradeDate(DateValue, FundCode, StockCode, ProductType)
        End Function

        ''' <summary>
        ''' Same parameters as GetSettMasterDetails, but it returns the TranSett table type.
        ''' </summary>
        Public Function GetTranSettMasterDetails(ByVal qEventTrxID As String, ByVal FundCode As String, ByVal StockCode As String, ByVal FromDate As Date) As dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable Implements IRadarPortFolioService.GetTranSettMasterDetails
            Return Channel.GetTranSettMasterDetails(qEventTrxID, FundCode, StockCode, FromDate)
        End Function

        ''' <summary>
        ''' Date first, then product type.
        ''' </summary>
        Public Function GetUnReversedTrnByTradeDateandProductType(ByVal TranDate As Date, ByVal ProductType As String) As DsProGenBo.v_BoAAAPositionTrnDataTable Implements IRadarPortFolioService.GetUnReversedTrnByTradeDateandProductType
            Return Channel.GetUnReversedTrnByTradeDateandProductType(TranDate, ProductType)
        End Function

        ''' <summary>
        ''' SettleDate comes first, followed by four String filters.
        ''' </summary>
        Public Function GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag(ByVal SettleDate As Date, ByVal ProductType As String, ByVal FundCode As String, ByVal StockCode As String, ByVal BrokerCode As String) As DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable Implements IRadarPortFolioService.GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag
            Return Channel.GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag(SettleDate, ProductType, FundCode, StockCode, BrokerCode)
        End Function

        ''' <summary>
        ''' Keyed on one fund code; the typed table is returned unchanged.
        ''' </summary>
        Public Function GetUOBKHSIFlag(ByVal qFundCode As String) As DsProGenFo.SELDALIX_MstClient_GetSIDataTable Implements IRadarPortFolioService.GetUOBKHSIFlag
            Return Channel.GetUOBKHSIFlag(qFundCode)
        End Function

        ''' <summary>
        ''' risMsg is ByRef and sits between two ByVal arguments. Both the Boolean and the message
        ''' written back should be read.
        ''' </summary>
        Public Function ImportECL_StagingPolicy(ByVal DtBizDate As Date, ByRef risMsg As String, ByVal risFolder As String) As Boolean Implements IRadarPortFolioService.ImportECL_StagingPolicy
            Return Channel.ImportECL_StagingPolicy(DtBizDate, risMsg, risFolder)
        End Function

        ''' <summary>
        ''' Passes two ByRef strings. After the call, the caller's CheckResult and FilePathResult
        ''' hold whatever the channel call left in them.
        ''' </summary>
        Public Function ImportTmpBPAMERS_Staging(ByVal DtBizDate As Date, ByRef CheckResult As String, ByRef FilePathResult As String) As Boolean Implements IRadarPortFolioService.ImportTmpBPAMERS_Staging
            Return Channel.ImportTmpBPAMERS_Staging(DtBizDate, CheckResult, FilePathResult)
        End Function

        ''' <summary>
        ''' arg2 is a String passed unchanged, between StockCode and IRSType.
        ''' </summary>
        Public Function IRSCshFlow(ByVal FundCode As String, ByVal StockCode As String, ByVal arg2 As String, ByVal IRSType As String) As DsProDevBo.spGenIRSCashFlowDataTable Implements IRadarPortFolioService.IRSCshFlow
            Return Channel.IRSCshFlow(FundCode, StockCode, arg2, IRSType)
        End Function

        ''' <summary>
        ''' dt is ByRef, so after return the caller's variable holds whatever table the channel call
        ''' leaves in it. Other references to the original table are not updated by this method.
        ''' arg3 (String) and arg6 (Boolean) pass through as-is.
        ''' </summary>
        Public Sub IRSDTwithLimit(ByRef dt As DataTable, ByVal StockCode As String, ByVal Currency As String, ByVal arg3 As String, ByVal DateDiff As Integer, ByVal BizDate As Date, ByVal arg6 As Boolean) Implements IRadarPortFolioService.IRSDTwithLimit
            Channel.IRSDTwithLimit(dt, StockCode, Currency, arg3, DateDiff, BizDate, arg6)
        End Sub

        ''' <summary>
        ''' AutoSettle and IntInAdv are adjacent Booleans, easily swapped without a compile error.
        ''' </summary>
        Public Sub IRSFixing(ByVal DtOri As DataTable, ByVal FixDate As Date, ByVal AutoSettle As Boolean, ByVal IntInAdv As Boolean) Implements IRadarPortFolioService.IRSFixing
            Channel.IRSFixing(DtOri, FixDate, AutoSettle, IntInAdv)
        End Sub

        ''' <summary>
        ''' Fifteen parameters, including six Dates (NCD, LCD, NCD2, PurchaseDate, MaturityDate,
        ''' MinValue) and three Decimal rates. UnitFaceValue is a Double while the rates are
        ''' Decimal, and the result comes back as a Double.
        ''' </summary>
        Public Function IRSInterest(ByVal qMasterID As String, ByVal UnitFaceValue As Double, ByVal calcFloatRate As Decimal, ByVal FixedRate As Decimal, ByVal NCD As Date, ByVal LCD As Date, ByVal NCD2 As Date, ByVal PurchaseDate As Date, ByVal MaturityDate As Date, ByVal DayCountBasis As Integer, ByVal Frequency As String, ByVal CSwapCurr As String, ByVal IsFRA As Boolean, ByVal MinValue As Date, ByVal calcFloatRate2 As Decimal) As Double Implements IRadarPortFolioService.IRSInterest
            Return Channel.IRSInterest(qMasterID, UnitFaceValue, calcFloatRate, FixedRate, NCD, LCD, NCD2, PurchaseDate, MaturityDate, DayCountBasis, Frequency, CSwapCurr, IsFRA, MinValue, calcFloatRate2)
        End Function

        ''' <summary>
        ''' Returns an untyped DataTable keyed on fund, stock and master ID.
        ''' </summary>
        Public Function LoadFWDHoldingbyFundNStock(ByVal qFundCode As String, ByVal qStockCode As String, ByVal qMasterID As String) As DataTable Implements IRadarPortFolioService.LoadFWDHoldingbyFundNStock
            Return Channel.LoadFWDHoldingbyFundNStock(qFundCode, qStockCode, qMasterID)
        End Function

        ''' <summary>
        ''' Typed holding table keyed on fund and stock.
        ''' </summary>
        Public Function LoadIRSHoldingbyFundNStock(ByVal FundCode As String, ByVal StockCode As String) As DsProGenBo.pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable Implements IRadarPortFolioService.LoadIRSHoldingbyFundNStock
            Return Channel.LoadIRSHoldingbyFundNStock(FundCode, StockCode)
        End Function

        ''' <summary>
        ''' No arguments; returns the same table type as GetPriceChangeLimitByCorpEvtType.
        ''' </summary>
        Public Function pGetLimitPercentage() As DsProGenBo.pGetLimitPercentageDataTable Implements IRadarPortFolioService.pGetLimitPercentage
            Return Channel.pGetLimitPercentage()
        End Function

        ''' <summary>
        ''' StartDate and EndDate are Strings, not Dates, so date formatting is left to the caller.
        ''' UTFlag is a Short.
        ''' </summary>
        Public Function pPriceChangeCheck(ByVal StartDate As String, ByVal EndDate As String, ByVal g_CurrentCompanyID As String, ByVal FundCode As String, ByVal arg4 As String, ByVal UTFlag As Short) As DsProGenBo.pPriceChangeCheckDataTable Implements IRadarPortFolioService.pPriceChangeCheck
            Return Channel.pPriceChangeCheck(StartDate, EndDate, g_CurrentCompanyID, FundCode, arg4, UTFlag)
        End Function

        ''' <summary>
        ''' Returns the service's Boolean unchanged.
        ''' </summary>
        Public Function ReverseFWDEvent(ByVal GroupID As String, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal KeyStr As String) As Boolean Implements IRadarPortFolioService.ReverseFWDEvent
            Return Channel.ReverseFWDEvent(GroupID, RevAccDate, RevDate, KeyStr)
        End Function

        ''' <summary>
        ''' Sends a whole DataTable with the reversal dates and gets a Boolean back.
        ''' </summary>
        Public Function ReverseIRSEvent(ByVal ToTable As DataTable, ByVal RevAccDate As Date, ByVal RevDate As Date, ByVal CheckState As String) As Boolean Implements IRadarPortFolioService.ReverseIRSEvent
            Return Channel.ReverseIRSEvent(ToTable, RevAccDate, RevDate, CheckState)
        End Function

        ''' <summary>
        ''' ErrMsg is ByRef, so a message set by the channel call reaches the caller alongside the
        ''' Boolean.
        ''' </summary>
        Public Function SaveFundExpensesPayment(ByVal DT As DsProGenGST.BoAAAExpPaymentTrnDataTable, ByRef ErrMsg As String) As Boolean Implements IRadarPortFolioService.SaveFundExpensesPayment
            Return Channel.SaveFundExpensesPayment(DT, ErrMsg)
        End Function

        ''' <summary>
        ''' Message is ByVal here. Unlike ErrMsg in SaveFundExpensesPayment, nothing written to it
        ''' comes back to the caller.
        ''' </summary>
        Public Function SaveFundExpensesPaymentByPaymentIDAction(ByVal DT As DataTable, ByVal Message As String) As Boolean Implements IRadarPortFolioService.SaveFundExpensesPaymentByPaymentIDAction
            Return Channel.SaveFundExpensesPaymentByPaymentIDAction(DT, Message)
        End Function

        ''' <summary>
        ''' Takes the table type that GetCorpEventAfterSplit returns. IsSplit and IsBatch are
        ''' adjacent Booleans, and AccDate and RevDate are adjacent Dates.
        ''' </summary>
        Public Function SaveSplitCorpEvtTrn(ByVal DTSO As DsProEqtBo.spGetCorpEvtSplitDataDataTable, ByVal AccDate As Date, ByVal RevDate As Date, ByVal mnRemarks As String, ByVal IsSplit As Boolean, ByVal IsBatch As Boolean) As Boolean Implements IRadarPortFolioService.SaveSplitCorpEvtTrn
            Return Channel.SaveSplitCorpEvtTrn(DTSO, AccDate, RevDate, mnRemarks, IsSplit, IsBatch)
        End Function

        ''' <summary>
        ''' No arguments and no return value; its effect is only on the service side.
        ''' </summary>
        Public Sub SELDALIX_LoadCSV_AgentMiscCommTran() Implements IRadarPortFolioService.SELDALIX_LoadCSV_AgentMiscCommTran
            Channel.SELDALIX_LoadCSV_AgentMiscCommTran()
        End Sub

        ''' <summary>
        ''' Takes only a fund code and reports failure only by throwing.
        ''' </summary>
        Public Sub SELDALIX_MstClient_UpdateSI(ByVal FundCode As String) Implements IRadarPortFolioService.SELDALIX_MstClient_UpdateSI
            Channel.SELDALIX_MstClient_UpdateSI(FundCode)
        End Sub

        ''' <summary>
        ''' Price is a Decimal and passes through as-is.
        ''' </summary>
        Public Sub SELDALIX_ProcessFundPrice(ByVal qStockCode As String, ByVal Price As Decimal, ByVal PriceDate As Date) Implements IRadarPortFolioService.SELDALIX_ProcessFundPrice
            Channel.SELDALIX_ProcessFundPrice(qStockCode, Price, PriceDate)
        End Sub

        ''' <summary>
        ''' arg0 is a String passed through as-is.
        ''' </summary>
        Public Sub SELDALIX_RejectRSPOrder(ByVal arg0 As String) Implements IRadarPortFolioService.SELDALIX_RejectRSPOrder
            Channel.SELDALIX_RejectRSPOrder(arg0)
        End Sub

        ''' <summary>
        ''' ReversalDate and RevDate are adjacent Dates and compile if swapped.
        ''' </summary>
        Public Sub SettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date, ByVal RevDate As Date, ByVal qTrnCode As String) Implements IRadarPortFolioService.SettReverse
            Channel.SettReverse(qSettleID, ReversalDate, RevDate, qTrnCode)
        End Sub

        ''' <summary>
        ''' Parameterless Sub; the caller learns of failure only by exception.
        ''' </summary>
        Public Sub TemporaryqAgentCodeImport() Implements IRadarPortFolioService.TemporaryqAgentCodeImport
            Channel.TemporaryqAgentCodeImport()
        End Sub

        ''' <summary>
        ''' RevDate comes before TradeDate; both are Dates.
        ''' </summary>
        Public Sub TranReverse(ByVal qEventTrxID As String, ByVal RevDate As Date, ByVal TradeDate As Date) Implements IRadarPortFolioService.TranReverse
            Channel.TranReverse(qEventTrxID, RevDate, TradeDate)
        End Sub

        ''' <summary>
        ''' Sends the whole typed log table in one call.
        ''' </summary>
        Public Sub Update_aaEqtFreezeTrnLog(ByVal dsFrzTrnLog As DsProEqtBo.aaEqtFreezeTrnLogDataTable) Implements IRadarPortFolioService.Update_aaEqtFreezeTrnLog
            Channel.Update_aaEqtFreezeTrnLog(dsFrzTrnLog)
        End Sub

        ''' <summary>
        ''' All four arguments are Strings, so their order is checked only by position.
        ''' </summary>
        Public Sub Update_Workflow_API(ByVal ThirdPartyRefId As String, ByVal qFundCode As String, ByVal WorkflowID As String, ByVal GetIPAddress As String) Implements IRadarPortFolioService.Update_Workflow_API
            Channel.Update_Workflow_API(ThirdPartyRefId, qFundCode, WorkflowID, GetIPAddress)
        End Sub

        ''' <summary>
        ''' Saves the template table type returned by GetaaAAASqlEnqSdfByID.
        ''' </summary>
        Public Sub UpdateaaAAASqlEnqSdf(ByVal DTTemplate As dsSDFGeneral.aaAAASqlEnqSdfDataTable) Implements IRadarPortFolioService.UpdateaaAAASqlEnqSdf
            Channel.UpdateaaAAASqlEnqSdf(DTTemplate)
        End Sub

        ''' <summary>
        ''' Saves the table type returned by GetBoAAASSPIHstByDateStock.
        ''' </summary>
        Public Sub UpdateBoAAASSPIHst(ByVal DTSearch As DsProBndBo.BoAAASPPIHstDataTable) Implements IRadarPortFolioService.UpdateBoAAASSPIHst
            Channel.UpdateBoAAASSPIHst(DTSearch)
        End Sub

        ''' <summary>
        ''' Saves the counterparty table type returned by GetEInvoiceCPByCPCode and GetEInvoiceCP.
        ''' </summary>
        Public Sub UpdateEInvoiceCP(ByVal p_aaAAAEInvoiceCounterPartyTable As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable) Implements IRadarPortFolioService.UpdateEInvoiceCP
            Channel.UpdateEInvoiceCP(p_aaAAAEInvoiceCounterPartyTable)
        End Sub

        ''' <summary>
        ''' Saves the instruction table type returned by the GetFoAAAInstructionTrn reads.
        ''' </summary>
        Public Sub UpdateFoAAAInstructionTrn(ByVal FoAAAInstructionTrnDataTable As DsProGenFo.FoAAAInstructionTrnDataTable) Implements IRadarPortFolioService.UpdateFoAAAInstructionTrn
            Channel.UpdateFoAAAInstructionTrn(FoAAAInstructionTrnDataTable)
        End Sub

        ''' <summary>
        ''' arg3 (String) and arg4 (Boolean) pass through unchanged after the accounting date.
        ''' </summary>
        Public Sub UpdateFreezeControl(ByVal Freeze As DataTable, ByVal qFacilityID As String, ByVal deAccDate As Date, ByVal arg3 As String, ByVal arg4 As Boolean) Implements IRadarPortFolioService.UpdateFreezeControl
            Channel.UpdateFreezeControl(Freeze, qFacilityID, deAccDate, arg3, arg4)
        End Sub

        ''' <summary>
        ''' Saves the table type returned by GetGSTClientSdfByClientCode and GetGSTClientSdf.
        ''' </summary>
        Public Sub UpdateGSTClient(ByVal DT As DsProGenGST.aaAAAGSTClientSdfDataTable) Implements IRadarPortFolioService.UpdateGSTClient
            Channel.UpdateGSTClient(DT)
        End Sub

        ''' <summary>
        ''' Saves the rate table type returned by GetGSTRateSdfByCountryNDate and GetGSTRateSdf.
        ''' </summary>
        Public Sub UpdateGSTRate(ByVal DT As DsProGenGST.aaAAAVATRateSdfDataTable) Implements IRadarPortFolioService.UpdateGSTRate
            Channel.UpdateGSTRate(DT)
        End Sub

        ''' <summary>
        ''' Returns a String from the service rather than a Boolean, so success is read from that
        ''' value or from an exception.
        ''' </summary>
        Public Function UpdateInvEventTrn(ByVal DT_InvEvt As DsProEqtBo.BoAAAInvEventTrnDataTable, ByVal EvtGrpID As String) As String Implements IRadarPortFolioService.UpdateInvEventTrn
            Return Channel.UpdateInvEventTrn(DT_InvEvt, EvtGrpID)
        End Function

        ''' <summary>
        ''' String in, String out, both unchanged by this client.
        ''' </summary>
        Public Function UpdateIRBMNo(ByVal res As String) As String Implements IRadarPortFolioService.UpdateIRBMNo
            Return Channel.UpdateIRBMNo(res)
        End Function

        ''' <summary>
        ''' Takes one date and returns nothing.
        ''' </summary>
        Public Sub UpdateMstFromSPPIHst(ByVal DtDate As Date) Implements IRadarPortFolioService.UpdateMstFromSPPIHst
            Channel.UpdateMstFromSPPIHst(DtDate)
        End Sub

        ''' <summary>
        ''' arg1 is an Integer. DTResult is ByVal, so only changes made inside the table object, not
        ''' a replaced reference, can be seen afterwards.
        ''' </summary>
        Public Sub UpdateMstHst_UnderlyingUpload(ByVal DateValue As Date, ByVal arg1 As Integer, ByVal DTResult As DataTable) Implements IRadarPortFolioService.UpdateMstHst_UnderlyingUpload
            Channel.UpdateMstHst_UnderlyingUpload(DateValue, arg1, DTResult)
        End Sub

        ''' <summary>
        ''' A Sub with a ByRef risMsg, so apart from exceptions the message is the only outcome the
        ''' caller receives.
        ''' </summary>
        Public Sub UpdateMstWithPSECL(ByVal DtBizDate As Date, ByRef risMsg As String) Implements IRadarPortFolioService.UpdateMstWithPSECL
            Channel.UpdateMstWithPSECL(DtBizDate, risMsg)
        End Sub

        ''' <summary>
        ''' str is ByRef; read it after the call for whatever the channel call wrote.
        ''' </summary>
        Public Sub UpdateMstWithSPPI(ByVal DtBizDate As Date, ByRef str As String) Implements IRadarPortFolioService.UpdateMstWithSPPI
            Channel.UpdateMstWithSPPI(DtBizDate, str)
        End Sub

        ''' <summary>
        ''' AdjNewProcess is a Double and passes through unchanged.
        ''' </summary>
        Public Sub UpdateSettlementTrnBySettleIDForCshMaturity(ByVal SettleID As String, ByVal AdjNewProcess As Double) Implements IRadarPortFolioService.UpdateSettlementTrnBySettleIDForCshMaturity
            Channel.UpdateSettlementTrnBySettleIDForCshMaturity(SettleID, AdjNewProcess)
        End Sub

        ''' <summary>
        ''' arrHdr is a String array sent in one call. BackDated and placedDate control the date;
        ''' PayMode, PayRef and Remarks are adjacent Strings.
        ''' </summary>
        Public Function UpdateSettlementTrnbyTrnID(ByVal arrHdr As String(), ByVal BackDated As Boolean, ByVal placedDate As Date, ByVal PayMode As String, ByVal PayRef As String, ByVal Remarks As String) As Boolean Implements IRadarPortFolioService.UpdateSettlementTrnbyTrnID
            Return Channel.UpdateSettlementTrnbyTrnID(arrHdr, BackDated, placedDate, PayMode, PayRef, Remarks)
        End Function

        ''' <summary>
        ''' Returns a Boolean from a whole-table save.
        ''' </summary>
        Public Function UpdateSettleTranByDate(ByVal DT As DsProGenBo.BoAAASettlementTrnDataTable) As Boolean Implements IRadarPortFolioService.UpdateSettleTranByDate
            Return Channel.UpdateSettleTranByDate(DT)
        End Function

        ''' <summary>
        ''' Two arguments only; compare SettReverse, which also takes RevDate and qTrnCode.
        ''' </summary>
        Public Sub UpdateSettReverse(ByVal qSettleID As String, ByVal ReversalDate As Date) Implements IRadarPortFolioService.UpdateSettReverse
            Channel.UpdateSettReverse(qSettleID, ReversalDate)
        End Sub

        ''' <summary>
        ''' Returns the service's Integer unchanged. OriginalStockCode and NewStockCode are adjacent
        ''' Strings, so swapping them compiles.
        ''' </summary>
        Public Function UpdateStockCode(ByVal OriginalStockCode As String, ByVal NewStockCode As String, ByVal UpdateBy As String, ByVal StockName As String, ByVal Description As String) As Integer Implements IRadarPortFolioService.UpdateStockCode
            Return Channel.UpdateStockCode(OriginalStockCode, NewStockCode, UpdateBy, StockName, Description)
        End Function

        ''' <summary>
        ''' Saves the table type returned by FENNODEX_GetImportedTransactionProcessFlagX.
        ''' </summary>
        Public Sub UpdateTmpFENNODEX_AIMS_TradeImport(ByVal DT As DsProGenFo.TmpFENNODEX_AIMS_TradeImportDataTable) Implements IRadarPortFolioService.UpdateTmpFENNODEX_AIMS_TradeImport
            Channel.UpdateTmpFENNODEX_AIMS_TradeImport(DT)
        End Sub

        ''' <summary>
        ''' Takes a trade ID and a Date named editvalue.
        ''' </summary>
        Public Sub UpdateTranPayDate(ByVal qEventTrxID As String, ByVal editvalue As Date) Implements IRadarPortFolioService.UpdateTranPayDate
            Channel.UpdateTranPayDate(qEventTrxID, editvalue)
        End Sub

        ''' <summary>
        ''' Same two-argument shape as UpdateSettReverse, keyed on the trade ID.
        ''' </summary>
        Public Sub UpdateTranReverse(ByVal qEventTrxID As String, ByVal ReversalDate As Date) Implements IRadarPortFolioService.UpdateTranReverse
            Channel.UpdateTranReverse(qEventTrxID, ReversalDate)
        End Sub

        ''' <summary>
        ''' Parameterless read returning the same table type as GetEInvoiceCPByCPCode.
        ''' </summary>
        Public Function GetEInvoiceCP() As DsProGenGST.aaAAAEInvoiceCounterPartySdfDataTable Implements IRadarPortFolioService.GetEInvoiceCP
            Return Channel.GetEInvoiceCP()
        End Function

        ''' <summary>
        ''' Parameterless read returning the same table type as GetGSTClientSdfByClientCode.
        ''' </summary>
        Public Function GetGSTClientSdf() As DsProGenGST.aaAAAGSTClientSdfDataTable Implements IRadarPortFolioService.GetGSTClientSdf
            Return Channel.GetGSTClientSdf()
        End Function

        ''' <summary>
        ''' Parameterless read returning the same rate table type as GetGSTRateSdfByCountryNDate.
        ''' </summary>
        Public Function GetGSTRateSdf() As DsProGenGST.aaAAAVATRateSdfDataTable Implements IRadarPortFolioService.GetGSTRateSdf
            Return Channel.GetGSTRateSdf()
        End Function

    End Class

End Namespace
