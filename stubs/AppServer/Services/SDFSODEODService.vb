' Stand-in for the application server's SDFSODEODService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFSODEOD

Namespace Services

    Partial Public Class SDFSODEODService
        Implements ISDFSODEODService

        Public Function CalcNPostMarginInterestByDateRange(ByVal Startdate As Date, ByVal Enddate As Date, ByVal FundGrpCode As String, ByVal StockCycle As Integer, ByRef Err As String) As Boolean Implements ISDFSODEODService.CalcNPostMarginInterestByDateRange
            Err = ""
            Return True
        End Function

        Public Function CheckEODFlag(ByVal Cycle As Integer, ByRef ErrDesc As String) As Boolean Implements ISDFSODEODService.CheckEODFlag
            ErrDesc = ""
            Return True
        End Function

        Public Function CheckNAV(ByVal DateEditValDate As Date, ByVal LstValDate As Date, ByVal FundCode As String) As DsProGenUp.sp_BoNAVCheckDataTable Implements ISDFSODEODService.CheckNAV
            ' Plain stand-in for the dates: checking the funds' NAVs of the two dates against each other is the
            ' server's own processing; the stored check rows of the funds asked ("%%" any) are answered.
            Return Filtered(New DsProGenUp.sp_BoNAVCheckDataTable, "qFundCode", FundCode)
        End Function

        Public Function CheckPendingSettlement(ByVal PayDate As Date, ByVal g_CurrentCompanyID As String) As DsProGenBo.sp_CheckPendingSettlementDataTable Implements ISDFSODEODService.CheckPendingSettlement
            Return Filtered(New DsProGenBo.sp_CheckPendingSettlementDataTable, "PayDate", PayDate, "qCompanyID", g_CurrentCompanyID)
        End Function

        Public Function CheckTranMV(ByVal DateEditValDate As Date) As DsProRskMo.sp_GetTranMVCheckDataTable Implements ISDFSODEODService.CheckTranMV
            ' The transactions traded on the value date, but those reversed, each beside its stock's market price (the
            ' last stored up to that date, where one is): its market value at that price, and how far its price is from
            ' it (perc, in %).
            Dim result As New DsProRskMo.sp_GetTranMVCheckDataTable With {.TableName = "BoAAAPositionTrn"}
            RowsWhere(result, Function(r) InRange(r, "TradeDate", DateEditValDate, DateEditValDate) AndAlso Not Reversed(r))
            result.TableName = "sp_GetTranMVCheck"
            For Each row As DataRow In result.Rows
                Dim price As Double = Table("aaAAAPriceSdf").Select().Where(Function(p) Same(p("qStockCode"), row("qStockCode")) AndAlso InRange(p, "PriceDate", Date.MinValue, DateEditValDate)) _
                    .OrderByDescending(Function(p) CDate(ToType(p("PriceDate"), GetType(Date)))).Select(Function(p) Num(p("Price"))).FirstOrDefault()
                If price = 0 Then Continue For
                row("Marketprice") = price
                row("Marketvalue") = Num(row("UnitFaceValue")) * price
                row("perc") = Math.Round((Num(row("TranPrice")) - price) / price * 100, 2).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function CycleSODCheck(ByVal Cycle As Integer, ByVal IsEOD As Boolean, ByRef ErrMsg As String) As Boolean Implements ISDFSODEODService.CycleSODCheck
            ErrMsg = ""
            Return True
        End Function

        Public Function GetAdHocSODEODListByProcessID(ByVal ProcessTypeID As String) As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable Implements ISDFSODEODService.GetAdHocSODEODListByProcessID
            Return Filtered(New dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable, "qProcessTypeID", ProcessTypeID)
        End Function

        Public Function GetAllPriceUploadList(ByVal Cycle As Integer) As DataTable Implements ISDFSODEODService.GetAllPriceUploadList
            Return Filtered(Table("aaAAAPriceUploadSdf").Clone(), "Cycle", Cycle)
        End Function

        Public Function GetAllScriptList() As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetAllScriptList
            Return Filtered(New dsSDFSODEOD.BoAAASODEODSdfDataTable)
        End Function

        Public Function GetCheckHolding(ByVal LstValDate As Date, ByVal ValDate As Date, ByVal FundCode As String) As DsProGenBo.sp_BoHoldingCheckDataTable Implements ISDFSODEODService.GetCheckHolding
            ' Each fund's (the fund asked, "%%" any) units and cost held on the last value date (BF) and on the value date
            ' (Cur), and the units and cost (the net proceed, signed as the units) of its transactions accounted after the
            ' one up to the other (Tran), but those reversed; the check is OK where the units brought forward and traded
            ' make up those held, else CHECK.
            Dim brought As DataRow() = HoldingsOn(LstValDate), held As DataRow() = HoldingsOn(ValDate)
            Dim traded As DataRow() = Table("BoAAAPositionTrn").Select().Where(Function(r) InRange(r, "AccDate", LstValDate.AddDays(1), ValDate) AndAlso Not Reversed(r)).ToArray()
            Dim result As New DsProGenBo.sp_BoHoldingCheckDataTable
            For Each fund As String In brought.Concat(held).Concat(traded).Select(Function(r) If(Text(r("qFundCode")), "")).Distinct().Where(Function(f) f <> "" AndAlso (AllOr(FundCode) Is Nothing OrElse Same(f, FundCode))).OrderBy(Function(f) f)
                Dim total As Func(Of DataRow(), String, Double) = Function(rows, column) rows.Where(Function(r) Same(r("qFundCode"), fund)).Sum(Function(r) Num(r(column)))
                Dim row As DataRow = result.NewRow()
                row("FundCode") = fund
                row("BFUnitFaceValue") = total(brought, "UnitFaceValue")
                row("BFCost") = total(brought, "CostSC")
                row("TranUnitFaceValue") = total(traded, "UnitFaceValue")
                row("TranCost") = traded.Where(Function(r) Same(r("qFundCode"), fund)).Sum(Function(r) Math.Sign(Num(r("UnitFaceValue"))) * Math.Abs(Num(r("SCNetProceed"))))
                row("CurUnitFaceValue") = total(held, "UnitFaceValue")
                row("CurCost") = total(held, "CostSC")
                row("Check") = If(Math.Abs(total(brought, "UnitFaceValue") + total(traded, "UnitFaceValue") - total(held, "UnitFaceValue")) < 0.005, "OK", "CHECK")
                result.Rows.Add(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetCorpEvtcheck(ByVal DateEditValDate As Date) As DsProGenUp.sp_CorpEvtCheck2SecurityExerciseDataTable Implements ISDFSODEODService.GetCorpEvtcheck
            ' Plain stand-in: checking the corporate events of the date against the securities exercised is the
            ' server's own processing (its rows name no date); the stored check rows are answered.
            Return Filtered(New DsProGenUp.sp_CorpEvtCheck2SecurityExerciseDataTable)
        End Function

        Public Function GetCurrentSeqRootScriptIDByCycle(ByVal Cycle As Integer) As String Implements ISDFSODEODService.GetCurrentSeqRootScriptIDByCycle
            ' Plain stand-in: whether a cycle stands in its start or its end of day is the server's own state (no
            ' stored row holds it); start of day is answered.
            Return "SOD"
        End Function

        Public Sub GetCycleInfoByCycleRootScriptID(ByVal Cycle As Integer, ByVal RootScriptID As String, ByRef BusinessDate As Date, ByRef CurSeq As Integer, ByRef Seq As Integer, ByRef Total As Integer, ByRef Description As String, ByRef EODFlag As Boolean) Implements ISDFSODEODService.GetCycleInfoByCycleRootScriptID
            BusinessDate = Calendar.BizDate(Cycle, 0)
            Description = Desc("Description", "_aaAAACycleSdf", "qCycle", Cycle)
            EODFlag = Desc("EODLock", "_aaAAACycleSdf", "qCycle", Cycle) = "1"
            Total = Filtered(New dsSDFSODEOD.BoAAASODEODSdfDataTable).Count
        End Sub

        Public Function GetCycleScriptListByCycleRootScriptID(ByVal Cycle As Integer, ByVal SODEOD As String) As dsSDFSODEOD.sp_GetCycleScriptListByCycleRootScriptIDDataTable Implements ISDFSODEODService.GetCycleScriptListByCycleRootScriptID
            ' The scripts under the root (SOD or EOD) that have a place in the cycle's sequence (Sequence1 for
            ' the first cycle, Sequence2 for the second), in that order.
            Dim sequence As String = If(Cycle = 0, "Sequence1", "Sequence2")
            Dim result As New dsSDFSODEOD.sp_GetCycleScriptListByCycleRootScriptIDDataTable
            Dim scripts As DataTable = Table("BoAAASODEODSdf")
            If Not scripts.Columns.Contains(sequence) OrElse Not scripts.Columns.Contains("RootScriptID") Then Return result
            Dim listed = scripts.Rows.Cast(Of DataRow)().Where(Function(r) Text(r("RootScriptID")) = SODEOD AndAlso IsNumeric(Text(r(sequence)))).OrderBy(Function(r) CInt(Text(r(sequence)))).ToArray()
            For Each row As DataRow In listed
                result.Rows.Add(CInt(Text(row(sequence))), Text(row("ScriptDesc")), Text(row("qScriptID")))
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetIncompleteValList(ByVal FundCode As String, ByVal ValDate As Date, ByVal Cycle As Integer) As DsProGenUp.pvBoAAAPositionMstHstSelectIncompleteValListDataTable Implements ISDFSODEODService.GetIncompleteValList
            ' The fund's holdings of that valuation date and closing cycle whose valuation is not of the date.
            Return Filtered(New DsProGenUp.pvBoAAAPositionMstHstSelectIncompleteValListDataTable, "qFundCode", FundCode, "HistoryDate", ValDate.Date, "CloseCycle", Cycle)
        End Function

        Public Sub GetMaxCycleSeq(ByRef Cycle1Count As Integer, ByRef Cycle2Count As Integer) Implements ISDFSODEODService.GetMaxCycleSeq
            Cycle1Count = Filtered(New dsSDFSODEOD.BoAAASODEODSdfDataTable).Count
            Cycle2Count = Cycle1Count
        End Sub

        Public Function GetPriceUploadByPks(ByVal FunctionName As String, ByVal Path As String, ByVal Cycle As Integer, ByVal Process As Integer) As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable Implements ISDFSODEODService.GetPriceUploadByPks
            Return Filtered(New dsSDFSODEOD.aaAAAPriceUploadSdfDataTable, "qFunctionName", FunctionName, "Path", Path, "qCycle", Cycle, "Process", Process)
        End Function

        Public Function GetScriptByCycleNRootID(ByVal Cycle As Integer, ByVal EOD As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetScriptByCycleNRootID
            Return Filtered(New dsSDFSODEOD.BoAAASODEODSdfDataTable, "qCycle", Cycle)
        End Function

        Public Function GetScriptByRootID(ByVal RootScriptID As String) As dsSDFSODEOD.BoAAASODEODSdfDataTable Implements ISDFSODEODService.GetScriptByRootID
            Return Filtered(New dsSDFSODEOD.BoAAASODEODSdfDataTable, "RootScriptID", RootScriptID)
        End Function

        Public Function GetSODEODProcessTypeDesc(ByVal ProcessTypeID As String) As dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable Implements ISDFSODEODService.GetSODEODProcessTypeDesc
            Return Filtered(New dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable, "qProcessTypeID", ProcessTypeID)
        End Function

        Public Function GetValuationCheck(ByVal DateEditValDate As Date, ByVal arg1 As String, ByVal Cycle As String) As DsProGenUp.sp_BoValuationCheckDataTable Implements ISDFSODEODService.GetValuationCheck
            Return Filtered(New DsProGenUp.sp_BoValuationCheckDataTable, "qCycle", Cycle)
        End Function

        Public Function ImportCcyRatesUOBKH(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef Msg As String, ByRef Err As String, ByVal Startdate As Date) As Boolean Implements ISDFSODEODService.ImportCcyRatesUOBKH
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportMIDENOBlackOutVeto(ByVal CheckMode As Integer, ByVal FilePath As String, ByVal UserMode As Integer, ByRef ErrNo As String, ByRef ErrMsg As String, ByVal ValueDate As Date) As Boolean Implements ISDFSODEODService.ImportMIDENOBlackOutVeto
            ErrNo = ""
            ErrMsg = ""
            Return True
        End Function

        Public Function ImportNorrotorNAVIntoPriceSdf(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportNorrotorNAVIntoPriceSdf
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportShariahReclassTrn(ByVal SCIndex As String, ByVal UpdAAASec As Boolean, ByRef MsgDesc As String, ByRef MsgCode As String) As Boolean Implements ISDFSODEODService.ImportShariahReclassTrn
            MsgDesc = ""
            MsgCode = ""
            Return True
        End Function

        Public Function ImportTmpBRAVODEXDeutFundFigure(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutFundFigure
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpBRAVODEXDeutNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutNAV
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpBRAVODEXDeutPVR(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpBRAVODEXDeutPVR
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpNorrotorCIMB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorCIMB
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpNorrotorDeut(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorDeut
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpNorrotorSCB(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCB
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpNorrotorSCBERate(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCBERate
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportTmpNorrotorSCBNAV(ByVal Startdate As Date, ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportTmpNorrotorSCBNAV
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function ImportUOBMStarFiles(ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.ImportUOBMStarFiles
            Msg = ""
            Err = ""
            Return True
        End Function

        Public Function PriceReUploadSvc(ByVal FuncName As String, ByVal FilePath As String, ByVal ValueDate As Date, ByRef ErrCode As String, ByRef ErrMsg As String) As Boolean Implements ISDFSODEODService.PriceReUploadSvc
            ErrCode = ""
            ErrMsg = ""
            Return True
        End Function

        Public Function SaveSODEODAdHocSdf(ByVal DTS As dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable, ByVal ProcessTypeID As String) As Boolean Implements ISDFSODEODService.SaveSODEODAdHocSdf
            ' The rows sent (accepted by the caller) replace the process type's script list.
            Delete(DTS.TableName, "qProcessTypeID", ProcessTypeID)
            For Each row As DataRow In DTS.Rows
                row.SetAdded()
            Next
            Save(DTS)
            Return True
        End Function

        Public Sub UpdatePriceUploadSdf(ByVal DTPriceUpload As dsSDFSODEOD.aaAAAPriceUploadSdfDataTable) Implements ISDFSODEODService.UpdatePriceUploadSdf
            Save(DTPriceUpload)
        End Sub

        Public Sub UpdateSequencesSdf(ByVal Old As dsSDFSODEOD.BoAAASODEODSdfDataTable) Implements ISDFSODEODService.UpdateSequencesSdf
            Save(Old)
        End Sub

        Public Sub UpdateSODSequenceTo1(ByVal Cycle As Integer) Implements ISDFSODEODService.UpdateSODSequenceTo1
            ' The cycle's start of day begins again at its first step.
            If Store.Find("qCycle", "_aaAAACycleSdf", "qCycle", Cycle) IsNot Nothing Then Upsert("_aaAAACycleSdf", 1, "qCycle", Cycle, "CurSeq", 1)
        End Sub

        Public Function UpdateUploadStaticNPriceFromMStar(ByRef Msg As String, ByRef Err As String) As Boolean Implements ISDFSODEODService.UpdateUploadStaticNPriceFromMStar
            Msg = ""
            Err = ""
            Return True
        End Function

    End Class

End Namespace
