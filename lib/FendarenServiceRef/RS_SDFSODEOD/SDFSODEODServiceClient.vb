' Stand-in for the SDFSODEODService client of the RS_SDFSODEOD service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFSODEOD

    Partial Public Class SDFSODEODServiceClient
        Inherits ClientBase(Of ISDFSODEODService)
        Implements ISDFSODEODService

        ''' <summary>
        ''' This is the only constructor, and it takes the binding and address in code rather than
        ''' from a configuration endpoint. ClientBase opens the channel on the first call if it was
        ''' not opened explicitly.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            ' Once the channel faults, calls on this instance throw, and Close (and so Dispose)
            ' throws too. Call Abort and build a new client instead.
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each member forwards to Channel, the ISDFSODEODService proxy built by ClientBase. ByRef
        ''' arguments pass straight through, so the caller's variable receives the service's value
        ''' when the call returns.
        ''' </summary>
        Public Function CalcNPostMarginInterestByDateRange(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal StockCycle As Integer, ByRef Err As String) As Boolean Implements ISDFSODEODService.CalcNPostMarginInterestByDateRange
            ' A service fault surfaces as an exception thrown from the Channel call, and no
            ' Boolean is returned.
            Return Channel.CalcNPostMarginInterestByDateRange(Startdate, Enddate, FundGrpCode, StockCycle, Err)
        End Function

        ''' <summary>
        ''' ErrDesc is ByRef. Pass a variable, not a literal, to read what the service writes.
        ''' </summary>
        Public Function CheckEODFlag(ByVal Cycle As Integer, ByRef ErrDesc As String) As Boolean Implements ISDFSODEODService.CheckEODFlag
            Return Channel.CheckEODFlag(Cycle, ErrDesc)
        End Function

        ''' <summary>
        ''' The order is DateEditValDate then LstValDate, the reverse of GetCheckHolding's
        ''' LstValDate then ValDate.
        ''' </summary>
        Public Function CheckNAV(ByVal DateEditValDate As Date, ByVal LstValDate As Date, ByVal FundCode As String) As DsProGenUp.sp_BoNAVCheckDataTable Implements ISDFSODEODService.CheckNAV
            Return Channel.CheckNAV(DateEditValDate, LstValDate, FundCode)
        End Function

        ''' <summary>
        ''' g_CurrentCompanyID is forwarded as given, with no check here for Nothing or empty.
        ''' </summary>
        Public Function CheckPendingSettlement(ByVal PayDate As Date, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_CheckPendingSettlementDataTable Implements ISDFSODEODService.CheckPendingSettlement
            Return Channel.CheckPendingSettlement(PayDate, g_CurrentCompanyID)
        End Function

        ''' <summary>
        ''' The returned table is deserialized from the reply, so it is the caller's own object.
        ''' </summary>
        Public Function CheckTranMV(ByVal DateEditValDate As Date) As DsProRskMo.sp_GetTranMVCheckDataTable Implements ISDFSODEODService.CheckTranMV
            Return Channel.CheckTranMV(DateEditValDate)
        End Function

        ''' <summary>
        ''' ErrMsg is ByRef. A literal passed there compiles, but the service's message is then
        ''' lost.
        ''' </summary>
        Public Function CycleSODCheck(ByVal Cycle As Integer, ByVal IsEOD As Boolean, ByRef ErrMsg As String) As Boolean Implements ISDFSODEODService.CycleSODCheck
            Return Channel.CycleSODCheck(Cycle, IsEOD, ErrMsg)
        End Function

        ''' <summary>
        ''' ProcessTypeID is also the key taken by GetSODEODProcessTypeDesc and SaveSODEODAdHocSdf.
        ''' </summary>
        Public Function GetAdHocSODEODListByProcessID(ByVal ProcessTypeID As String) As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable Implements ISDFSODEODService.GetAdHocSODEODListByProcessID
            Return Channel.GetAdHocSODEODListByProcessID(ProcessTypeID)
        End Function

        ''' <summary>
        ''' Unlike GetPriceUploadByPks, this returns a plain DataTable, so its rows are not
        ''' aaAAAPriceUploadSdfRow instances.
        ''' </summary>
        Public Function GetAllPriceUploadList(ByVal Cycle As Integer) As DataTable Implements ISDFSODEODService.GetAllPriceUploadList
            Return Channel.GetAllPriceUploadList(Cycle)
        End Function

        ''' <summary>
        ''' Takes no filter. GetScriptByRootID and GetScriptByCycleNRootID return the same table
        ''' type for their arguments.
        ''' </summary>
        Public Function GetAllScriptList() As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetAllScriptList
            Return Channel.GetAllScriptList()
        End Function

        ''' <summary>
        ''' LstValDate comes first and ValDate second. Swapping them compiles silently because both
        ''' are Date.
        ''' </summary>
        Public Function GetCheckHolding(ByVal LstValDate As Date, ByVal ValDate As Date, ByVal FundCode As String) As DsProGenBo.sp_BoHoldingCheckDataTable Implements ISDFSODEODService.GetCheckHolding
            Return Channel.GetCheckHolding(LstValDate, ValDate, FundCode)
        End Function

        ''' <summary>
        ''' Returns the sMsg and sType table described in DsProGenUp.
        ''' </summary>
        Public Function GetCorpEvtcheck(ByVal DateEditValDate As Date) As DsProGenUp.sp_CorpEvtCheck2SecurityExerciseDataTable Implements ISDFSODEODService.GetCorpEvtcheck
            Return Channel.GetCorpEvtcheck(DateEditValDate)
        End Function

        ''' <summary>
        ''' Returns a bare String, passed on unchanged, even if it is Nothing or empty.
        ''' </summary>
        Public Function GetCurrentSeqRootScriptIDByCycle(ByVal Cycle As Integer) As String Implements ISDFSODEODService.GetCurrentSeqRootScriptIDByCycle
            Return Channel.GetCurrentSeqRootScriptIDByCycle(Cycle)
        End Function

        ''' <summary>
        ''' The caller's BusinessDate, CurSeq, Seq, Total, Description and EODFlag are all
        ''' overwritten with the service's values once the call returns.
        ''' </summary>
        Public Sub GetCycleInfoByCycleRootScriptID(ByVal Cycle As Integer, ByVal RootScriptID As String, ByRef BusinessDate As Date, ByRef CurSeq As Integer, ByRef Seq As Integer, ByRef Total As Integer, ByRef Description As String, ByRef EODFlag As Boolean) Implements ISDFSODEODService.GetCycleInfoByCycleRootScriptID
            Channel.GetCycleInfoByCycleRootScriptID(Cycle, RootScriptID, BusinessDate, CurSeq, Seq, Total, Description, EODFlag)
        End Sub

        ''' <summary>
        ''' SODEOD is a String selector, whereas CycleSODCheck takes a Boolean IsEOD.
        ''' </summary>
        Public Function GetCycleScriptListByCycleRootScriptID(ByVal Cycle As Integer, ByVal SODEOD As String) As dsSDFSODEOD.sp_GetCycleScriptListByCycleRootScriptIDDataTable Implements ISDFSODEODService.GetCycleScriptListByCycleRootScriptID
            Return Channel.GetCycleScriptListByCycleRootScriptID(Cycle, SODEOD)
        End Function

        ''' <summary>
        ''' FundCode comes first here, but last in CheckNAV and GetCheckHolding.
        ''' </summary>
        Public Function GetIncompleteValList(ByVal FundCode As String, ByVal ValDate As Date, ByVal Cycle As Integer) As DsProGenUp.pvBoAAAPositionMstHstSelectIncompleteValListDataTable Implements ISDFSODEODService.GetIncompleteValList
            Return Channel.GetIncompleteValList(FundCode, ValDate, Cycle)
        End Function

        ''' <summary>
        ''' Both arguments are outputs. Their incoming values are still sent, but the service's
        ''' values replace them.
        ''' </summary>
        Public Sub GetMaxCycleSeq(ByRef Cycle1Count As Integer, ByRef Cycle2Count As Integer) Implements ISDFSODEODService.GetMaxCycleSeq
            Channel.GetMaxCycleSeq(Cycle1Count, Cycle2Count)
        End Sub

        ''' <summary>
        ''' FunctionName, Path, Cycle and Process share their names with the qFunctionName, Path,
        ''' Cycle and Process columns of the returned aaAAAPriceUploadSdf table.
        ''' </summary>
        Public Function GetPriceUploadByPks(ByVal FunctionName As String, ByVal Path As String, ByVal Cycle As Integer, ByVal Process As Integer) As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable Implements ISDFSODEODService.GetPriceUploadByPks
            Return Channel.GetPriceUploadByPks(FunctionName, Path, Cycle, Process)
        End Function

        ''' <summary>
        ''' EOD is a String selector passed through unchanged.
        ''' </summary>
        Public Function GetScriptByCycleNRootID(ByVal Cycle As Integer, ByVal EOD As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetScriptByCycleNRootID
            Return Channel.GetScriptByCycleNRootID(Cycle, EOD)
        End Function

        Public Function GetScriptByRootID(ByVal RootScriptID As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetScriptByRootID
            Return Channel.GetScriptByRootID(RootScriptID)
        End Function

        ''' <summary>
        ''' Returns the ProcessDesc and SODEODFlag table for the given ProcessTypeID.
        ''' </summary>
        Public Function GetSODEODProcessTypeDesc(ByVal ProcessTypeID As String) As dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable Implements ISDFSODEODService.GetSODEODProcessTypeDesc
            Return Channel.GetSODEODProcessTypeDesc(ProcessTypeID)
        End Function

        ''' <summary>
        ''' Cycle is a String here although the other operations use Integer, so convert it before
        ''' calling.
        ''' </summary>
        Public Function GetValuationCheck(ByVal DateEditValDate As Date, ByVal arg1 As String, ByVal Cycle As String) As DsProGenUp.sp_BoValuationCheckDataTable Implements ISDFSODEODService.GetValuationCheck
            Return Channel.GetValuationCheck(DateEditValDate, arg1, Cycle)
        End Function

        ''' <summary>
        ''' Startdate is the last argument, after Msg and Err, so the order differs from the
        ''' ImportTmp methods.
        ''' </summary>
        Public Function ImportCcyRatesUOBKH(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef Msg As String, ByRef Err As String, ByVal Startdate As Date) As Boolean Implements ISDFSODEODService.ImportCcyRatesUOBKH
            Return Channel.ImportCcyRatesUOBKH(CheckMode, FilePath, UserMode, Msg, Err, Startdate)
        End Function

        ''' <summary>
        ''' ErrNo and ErrMsg are both ByRef, and ValueDate comes last.
        ''' </summary>
        Public Function ImportMIDENOBlackOutVeto(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef ErrNo As String, ByRef ErrMsg As String, ByVal ValueDate As Date) As Boolean Implements ISDFSODEODService.ImportMIDENOBlackOutVeto
            Return Channel.ImportMIDENOBlackOutVeto(CheckMode, FilePath, UserMode, ErrNo, ErrMsg, ValueDate)
        End Function

        Public Function ImportNorrotorNAVIntoPriceSdf(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportNorrotorNAVIntoPriceSdf
            Return Channel.ImportNorrotorNAVIntoPriceSdf(Startdate, Msg, Err)
        End Function

        ''' <summary>
        ''' MsgDesc precedes MsgCode, and UpdAAASec is passed through unchanged.
        ''' </summary>
        Public Function ImportShariahReclassTrn(ByVal SCIndex As String, ByVal UpdAAASec As Boolean, ByRef MsgDesc As String, ByRef MsgCode As String) As Boolean Implements ISDFSODEODService.ImportShariahReclassTrn
            Return Channel.ImportShariahReclassTrn(SCIndex, UpdAAASec, MsgDesc, MsgCode)
        End Function

        ''' <summary>
        ''' Each ImportTmp method forwards Startdate and gets Msg and Err back ByRef, with the
        ''' Boolean as the outcome.
        ''' </summary>
        Public Function ImportTmpBRAVODEXDeutFundFigure(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutFundFigure
            Return Channel.ImportTmpBRAVODEXDeutFundFigure(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpBRAVODEXDeutNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutNAV
            Return Channel.ImportTmpBRAVODEXDeutNAV(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpBRAVODEXDeutPVR(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutPVR
            Return Channel.ImportTmpBRAVODEXDeutPVR(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpNorrotorCIMB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorCIMB
            Return Channel.ImportTmpNorrotorCIMB(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpNorrotorDeut(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorDeut
            Return Channel.ImportTmpNorrotorDeut(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpNorrotorSCB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCB
            Return Channel.ImportTmpNorrotorSCB(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpNorrotorSCBERate(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCBERate
            Return Channel.ImportTmpNorrotorSCBERate(Startdate, Msg, Err)
        End Function

        Public Function ImportTmpNorrotorSCBNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCBNAV
            Return Channel.ImportTmpNorrotorSCBNAV(Startdate, Msg, Err)
        End Function

        ''' <summary>
        ''' Has no inputs, only the ByRef Msg and Err plus the Boolean result.
        ''' </summary>
        Public Function ImportUOBMStarFiles(ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportUOBMStarFiles
            Return Channel.ImportUOBMStarFiles(Msg, Err)
        End Function

        ''' <summary>
        ''' ErrCode and ErrMsg come back ByRef. FilePath is sent as text and is interpreted by the
        ''' service, not checked here.
        ''' </summary>
        Public Function PriceReUploadSvc(ByVal FuncName As String, ByVal FilePath As String, ByVal ValueDate As Date, ByRef ErrCode As String, ByRef ErrMsg As String) As Boolean Implements ISDFSODEODService.PriceReUploadSvc
            Return Channel.PriceReUploadSvc(FuncName, FilePath, ValueDate, ErrCode, ErrMsg)
        End Function

        ''' <summary>
        ''' DTS is serialized into the request, so rows the service adds or changes are not
        ''' reflected in the caller's table.
        ''' </summary>
        Public Function SaveSODEODAdHocSdf(ByVal DTS As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements ISDFSODEODService.SaveSODEODAdHocSdf
            Return Channel.SaveSODEODAdHocSdf(DTS, ProcessTypeID)
        End Function

        ''' <summary>
        ''' A Sub, so success is signalled only by returning without an exception.
        ''' </summary>
        Public Sub UpdatePriceUploadSdf(ByVal DTPriceUpload As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable) Implements ISDFSODEODService.UpdatePriceUploadSdf
            Channel.UpdatePriceUploadSdf(DTPriceUpload)
        End Sub

        ''' <summary>
        ''' Old is sent by value, and the caller's copy is left as it was.
        ''' </summary>
        Public Sub UpdateSequencesSdf(ByVal Old As dsSDFSODEOD.BoAAASODEODSdfDataTable) Implements ISDFSODEODService.UpdateSequencesSdf
            Channel.UpdateSequencesSdf(Old)
        End Sub

        ''' <summary>
        ''' Cycle is the only input. Nothing is returned, so a failure shows only as an exception.
        ''' </summary>
        Public Sub UpdateSODSequenceTo1(ByVal Cycle As Integer) Implements ISDFSODEODService.UpdateSODSequenceTo1
            Channel.UpdateSODSequenceTo1(Cycle)
        End Sub

        ''' <summary>
        ''' Msg and Err come back ByRef beside the Boolean.
        ''' </summary>
        Public Function UpdateUploadStaticNPriceFromMStar(ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.UpdateUploadStaticNPriceFromMStar
            Return Channel.UpdateUploadStaticNPriceFromMStar(Msg, Err)
        End Function

    End Class

End Namespace
