' Stand-in for the SDFSODEODService service contract of the RS_SDFSODEOD service reference.
Imports System.ServiceModel

Namespace RS_SDFSODEOD

    <ServiceContract()>
    Partial Public Interface ISDFSODEODService
        ''' <summary>
        ''' Each operation is request-reply, so the caller waits for the answer. Err is ByRef, so
        ''' WCF sends its current value and copies the service's value back, alongside the Boolean
        ''' result.
        ''' </summary>
        <OperationContract()>
        Function CalcNPostMarginInterestByDateRange(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal StockCycle As Integer, ByRef Err As String) As Boolean
        ''' <summary>
        ''' Cycle is an Integer here and in most operations. GetValuationCheck takes its Cycle as a
        ''' String instead.
        ''' </summary>
        <OperationContract()>
        Function CheckEODFlag(ByVal Cycle As Integer, ByRef ErrDesc As String) As Boolean
        ''' <summary>
        ''' CheckNAV takes DateEditValDate then LstValDate, while GetCheckHolding takes LstValDate
        ''' then ValDate. Argument order can't be copied between the two, and a swap compiles
        ''' because both are Date.
        ''' </summary>
        <OperationContract()>
        Function CheckNAV(ByVal DateEditValDate As Date, ByVal LstValDate As Date, ByVal FundCode As String) As DsProGenUp.sp_BoNAVCheckDataTable
        <OperationContract()>
        Function CheckPendingSettlement(ByVal PayDate As Date, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_CheckPendingSettlementDataTable
        ''' <summary>
        ''' This is the only operation returning a DsProRskMo table. The other check operations
        ''' return DsProGenUp or DsProGenBo tables.
        ''' </summary>
        <OperationContract()>
        Function CheckTranMV(ByVal DateEditValDate As Date) As DsProRskMo.sp_GetTranMVCheckDataTable
        ''' <summary>
        ''' IsEOD is a Boolean here, while GetScriptByCycleNRootID and
        ''' GetCycleScriptListByCycleRootScriptID take their selector as a String.
        ''' </summary>
        <OperationContract()>
        Function CycleSODCheck(ByVal Cycle As Integer, ByVal IsEOD As Boolean, ByRef ErrMsg As String) As Boolean
        <OperationContract()>
        Function GetAdHocSODEODListByProcessID(ByVal ProcessTypeID As String) As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable
        ''' <summary>
        ''' Declared as an untyped DataTable, so its rows carry no typed properties.
        ''' </summary>
        <OperationContract()>
        Function GetAllPriceUploadList(ByVal Cycle As Integer) As DataTable
        <OperationContract()>
        Function GetAllScriptList() As dsSDFSODEOD.BoAAASODEODSdfDataTable
        <OperationContract()>
        Function GetCheckHolding(ByVal LstValDate As Date, ByVal ValDate As Date, ByVal FundCode As String) As DsProGenBo.sp_BoHoldingCheckDataTable
        <OperationContract()>
        Function GetCorpEvtcheck(ByVal DateEditValDate As Date) As DsProGenUp.sp_CorpEvtCheck2SecurityExerciseDataTable
        <OperationContract()>
        Function GetCurrentSeqRootScriptIDByCycle(ByVal Cycle As Integer) As String
        ''' <summary>
        ''' Cycle and RootScriptID are the only inputs. All six results come back through ByRef
        ''' parameters once the reply arrives.
        ''' </summary>
        <OperationContract()>
        Sub GetCycleInfoByCycleRootScriptID(ByVal Cycle As Integer, ByVal RootScriptID As String, ByRef BusinessDate As Date, ByRef CurSeq As Integer, ByRef Seq As Integer, ByRef Total As Integer, ByRef Description As String, ByRef EODFlag As Boolean)
        <OperationContract()>
        Function GetCycleScriptListByCycleRootScriptID(ByVal Cycle As Integer, ByVal SODEOD As String) As dsSDFSODEOD.sp_GetCycleScriptListByCycleRootScriptIDDataTable
        <OperationContract()>
        Function GetIncompleteValList(ByVal FundCode As String, ByVal ValDate As Date, ByVal Cycle As Integer) As DsProGenUp.pvBoAAAPositionMstHstSelectIncompleteValListDataTable
        ''' <summary>
        ''' Both counts are ByRef outputs. Whatever the caller passes in is sent too, then replaced.
        ''' </summary>
        <OperationContract()>
        Sub GetMaxCycleSeq(ByRef Cycle1Count As Integer, ByRef Cycle2Count As Integer)
        <OperationContract()>
        Function GetPriceUploadByPks(ByVal FunctionName As String, ByVal Path As String, ByVal Cycle As Integer, ByVal Process As Integer) As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable
        <OperationContract()>
        Function GetScriptByCycleNRootID(ByVal Cycle As Integer, ByVal EOD As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable
        <OperationContract()>
        Function GetScriptByRootID(ByVal RootScriptID As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable
        <OperationContract()>
        Function GetSODEODProcessTypeDesc(ByVal ProcessTypeID As String) As dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable
        ''' <summary>
        ''' Cycle is a String here, unlike the Integer Cycle elsewhere. arg1 is taken as it stands.
        ''' </summary>
        <OperationContract()>
        Function GetValuationCheck(ByVal DateEditValDate As Date, ByVal arg1 As String, ByVal Cycle As String) As DsProGenUp.sp_BoValuationCheckDataTable
        ''' <summary>
        ''' Startdate comes after the ByRef Msg and Err, unlike the ImportTmp operations, where it
        ''' comes first.
        ''' </summary>
        <OperationContract()>
        Function ImportCcyRatesUOBKH(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef Msg As String, ByRef Err As String, ByVal Startdate As Date) As Boolean
        ''' <summary>
        ''' ErrNo precedes ErrMsg, and ValueDate is last. The Boolean gives the outcome, and the
        ''' ByRef strings carry what the service writes.
        ''' </summary>
        <OperationContract()>
        Function ImportMIDENOBlackOutVeto(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef ErrNo As String, ByRef ErrMsg As String, ByVal ValueDate As Date) As Boolean
        <OperationContract()>
        Function ImportNorrotorNAVIntoPriceSdf(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        ''' <summary>
        ''' MsgDesc comes before MsgCode, the reverse of the ErrNo-then-ErrMsg order above.
        ''' </summary>
        <OperationContract()>
        Function ImportShariahReclassTrn(ByVal SCIndex As String, ByVal UpdAAASec As Boolean, ByRef MsgDesc As String, ByRef MsgCode As String) As Boolean
        ''' <summary>
        ''' The ImportTmp operations share one shape: a Startdate input, then Msg and Err returned
        ''' ByRef beside the Boolean.
        ''' </summary>
        <OperationContract()>
        Function ImportTmpBRAVODEXDeutFundFigure(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpBRAVODEXDeutNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpBRAVODEXDeutPVR(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpNorrotorCIMB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpNorrotorDeut(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpNorrotorSCB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpNorrotorSCBERate(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportTmpNorrotorSCBNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function ImportUOBMStarFiles(ByRef Msg As String, ByRef Err As String) As Boolean
        <OperationContract()>
        Function PriceReUploadSvc(ByVal FuncName As String, ByVal FilePath As String, ByVal ValueDate As Date, ByRef ErrCode As String, ByRef ErrMsg As String) As Boolean
        ''' <summary>
        ''' The table is serialized into the request, so changes the service makes to it never reach
        ''' the caller's table.
        ''' </summary>
        <OperationContract()>
        Function SaveSODEODAdHocSdf(ByVal DTS As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable, ByVal ProcessTypeID As String) As Boolean
        <OperationContract()>
        Sub UpdatePriceUploadSdf(ByVal DTPriceUpload As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable)
        ''' <summary>
        ''' Old is sent by value, so service-side edits stay on the service.
        ''' </summary>
        <OperationContract()>
        Sub UpdateSequencesSdf(ByVal Old As dsSDFSODEOD.BoAAASODEODSdfDataTable)
        <OperationContract()>
        Sub UpdateSODSequenceTo1(ByVal Cycle As Integer)
        <OperationContract()>
        Function UpdateUploadStaticNPriceFromMStar(ByRef Msg As String, ByRef Err As String) As Boolean
    End Interface

End Namespace
