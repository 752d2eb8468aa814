' Stand-in for the application server's AssetClassPricingService: answers from the in-memory store.
Imports FendarenServiceRef.RS_AssetClassPricingService

Namespace Services

    Partial Public Class AssetClassPricingService
        Implements IAssetClassPricingService

        Public Sub AssignFundToPool(ByVal DTPoolID As DsProGenAc.BoAAAACFundPoolAssignedDataTable, ByRef sError As String) Implements IAssetClassPricingService.AssignFundToPool
            Save(DTPoolID)
            sError = ""
        End Sub

        Public Function ChangeTrnNStgyValDate(ByVal Items As String(), ByVal CurrValDate As Date, ByVal NewValDate As Date, ByVal SelectBy As String) As Boolean Implements IAssetClassPricingService.ChangeTrnNStgyValDate
            For Each item As String In If(Items, New String() {})
                For Each row As DataRow In PlainRows("BoAAAACUnitPricingTrn", If(SelectBy = "FUND", "uFundCode", "qPoolID"), item, "ValueDate", CurrValDate.Date).Rows
                    Upsert("BoAAAACUnitPricingTrn", 2, "uFundCode", row("uFundCode"), "ValueDate", CurrValDate.Date, "ValueDate", NewValDate.Date)
                Next
            Next
            Return True
        End Function

        Public Function CloseACPricingByFund(ByVal FundList As String, ByVal DateList As String, ByRef sMesg As String, ByVal ValDate As Date, ByVal PoolID As String, ByVal PoolNo As Integer) As Boolean Implements IAssetClassPricingService.CloseACPricingByFund
            Dim funds As String() = If(FundList, "").Split(New Char() {","c, "|"c}, StringSplitOptions.RemoveEmptyEntries)
            For Each fund As String In funds
                Upsert("BoAAAACUnitPricingTrn", 2, "uFundCode", fund.Trim(" "c, "'"c), "ValueDate", ValDate.Date, "CloseFlag", "Y")
            Next
            sMesg = RunMessage("Close asset class pricing of pool " & PoolID, ValDate, "BoAAAACUnitPricingTrn", "qPoolID", AllOr(PoolID), "ValueDate", ValDate.Date, "CloseFlag", "Y")
            Return True
        End Function

        Public Function CreateTrnNStrategy(ByVal uFundCode As String, ByVal LastValDate As Date, ByVal ValDate As Date) As Boolean Implements IAssetClassPricingService.CreateTrnNStrategy
            For Each row As DataRow In PlainRows("BoAAAACUnitPricingTrn", "uFundCode", uFundCode, "ValueDate", LastValDate.Date).Rows
                Upsert("BoAAAACUnitPricingTrn", 2, "uFundCode", uFundCode, "ValueDate", ValDate.Date, "qPoolID", row("qPoolID"), "NAV", row("NAV"), "UnitsCF", row("UnitsCF"), "CloseFlag", "N")
            Next
            Return True
        End Function

        Public Sub DeletePoolIDAssign(ByVal qPoolID As String, ByVal qFundCode As String) Implements IAssetClassPricingService.DeletePoolIDAssign
            Delete("BoAAAACFundPoolAssigned", "qPoolID", qPoolID, "qFundCode", qFundCode)
        End Sub

        Public Sub DeleteuFund(ByVal uFundCode As String) Implements IAssetClassPricingService.DeleteuFund
            Delete("aaAAAACFundSdf", "uFundCode", uFundCode)
        End Sub

        Public Function GetACPricingTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable Implements IAssetClassPricingService.GetACPricingTrn
            Return Filtered(New DsProGenAc.BoAAAACUnitPricingTrnDataTable, "uFundCode", uFundCode, "ValueDate", ValueDate.Date, "qPoolID", qPoolID)
        End Function

        Public Function GetACPricingTrnMain(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACUnitPricingTrnDataTable Implements IAssetClassPricingService.GetACPricingTrnMain
            Return Filtered(New DsProGenAc.BoAAAACUnitPricingTrnDataTable, "uFundCode", uFundCode, "ValueDate", ValueDate.Date, "qPoolID", qPoolID)
        End Function

        Public Function GetAcTrnNStrategy(ByVal ValueDate As Date, ByVal uFundCode As String, ByVal qPoolID As String) As DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable Implements IAssetClassPricingService.GetAcTrnNStrategy
            Return FilteredFrom("BoAAAACUnitPricingTrn", New DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable, "uFundCode", uFundCode, "ValueDate", ValueDate.Date, "qPoolID", qPoolID)
        End Function

        Public Function GetFundStrategy(ByVal StrategyDate As Date, ByVal qPoolID As String) As DsProGenAc.BoAAAACFundStrategyDataTable Implements IAssetClassPricingService.GetFundStrategy
            Return Filtered(New DsProGenAc.BoAAAACFundStrategyDataTable, "StrategyDate", StrategyDate.Date, "qPoolID", qPoolID)
        End Function

        Public Function GetPoolDetails(ByVal qPoolID As String, ByVal qFundCode As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable Implements IAssetClassPricingService.GetPoolDetails
            Return Filtered(New DsProGenAc.BoAAAACFundPoolAssignedDataTable, "qPoolID", qPoolID, "qFundCode", qFundCode)
        End Function

        Public Function GetPoolID(ByVal qPoolID As String) As DsProGenAc.BoAAAACFundPoolAssignedDataTable Implements IAssetClassPricingService.GetPoolID
            Dim result As DsProGenAc.BoAAAACFundPoolAssignedDataTable = Filtered(New DsProGenAc.BoAAAACFundPoolAssignedDataTable, "qPoolID", qPoolID)
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each row As DataRow In result.Rows.Cast(Of DataRow).ToArray()
                If Not seen.Add(CStr(row("qPoolID"))) Then result.Rows.Remove(row)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function GetTotPoolNo(ByVal qPoolID As String) As Integer Implements IAssetClassPricingService.GetTotPoolNo
            Return Filtered(New DsProGenAc.BoAAAACFundPoolAssignedDataTable, "qPoolID", qPoolID).Count
        End Function

        Public Function GetUFund(ByVal uFundCode As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFund
            Return Filtered(New DsProGenAc.aaAAAACFundSdfDataTable, "uFundCode", uFundCode)
        End Function

        Public Function GetUFundbyFundPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundbyFundPoolID
            Return Filtered(New DsProGenAc.aaAAAACFundSdfDataTable, "qPoolID", qPoolID)
        End Function

        Public Function GetUFundbyPoolID(ByVal qPoolID As String) As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundbyPoolID
            Return Filtered(New DsProGenAc.aaAAAACFundSdfDataTable, "qPoolID", qPoolID)
        End Function

        Public Function GetUFundList() As DsProGenAc.aaAAAACFundSdfDataTable Implements IAssetClassPricingService.GetUFundList
            Return Filtered(New DsProGenAc.aaAAAACFundSdfDataTable)
        End Function

        Public Function ProcessInvPool(ByVal ValueDate As Date, ByVal Recalc As Boolean, ByVal uFundCode As String, ByVal qPoolID As String, ByVal PoolNo As Integer) As DataTable Implements IAssetClassPricingService.ProcessInvPool
            Dim result As New DataTable("InvPool")
            result.Columns.Add("qFundCode", GetType(String))
            result.Columns.Add("Type", GetType(String))
            result.Columns.Add("Items", GetType(String))
            result.Columns.Add("ActualValue", GetType(Double))
            For Each pool As DsProGenAc.BoAAAACFundPoolAssignedRow In Filtered(New DsProGenAc.BoAAAACFundPoolAssignedDataTable, "qPoolID", AllOr(qPoolID), "qFundCode", AllOr(uFundCode))
                Dim nav As Double = Filtered(New DsProGenAc.BoAAAACUnitPricingTrnDataTable, "uFundCode", pool.qFundCode, "ValueDate", ValueDate.Date).Where(Function(r) Not r.IsNull("NAV")).Sum(Function(r) CDbl(r.NAV))
                result.Rows.Add(pool.qFundCode, "Pool", pool.qPoolID, nav)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Public Function ProcessMACPricing(ByVal FundList As String, ByVal ValDate As Date, ByVal PoolNo As Integer, ByRef sMesg As String, ByVal qPoolID As String) As Boolean Implements IAssetClassPricingService.ProcessMACPricing
            sMesg = RunMessage("Asset class pricing of pool " & qPoolID, ValDate, "BoAAAACUnitPricingTrn", "qPoolID", AllOr(qPoolID), "ValueDate", ValDate.Date)
            Return True
        End Function

        Public Sub SaveParamToACTrn(ByVal uFundCode As String, ByVal ValueDate As Date, ByVal FieldName As String, ByVal Value As Double, ByVal IsFund As Boolean) Implements IAssetClassPricingService.SaveParamToACTrn
            Upsert("BoAAAACUnitPricingTrn", 2, "uFundCode", uFundCode, "ValueDate", ValueDate.Date, FieldName, Value)
        End Sub

        Public Function UpdateFundStrategy(ByVal StrategyDate As Date, ByVal DT As DsProGenAc.BoAAAACFundStrategyDataTable, ByVal qPoolID As String, ByRef sMesg As String) As Boolean Implements IAssetClassPricingService.UpdateFundStrategy
            sMesg = Save(DT) & " fund strategy row(s) saved."
            Return True
        End Function

        Public Sub UpdateuFund(ByVal DTUFund As DsProGenAc.aaAAAACFundSdfDataTable) Implements IAssetClassPricingService.UpdateuFund
            Save(DTUFund)
        End Sub

        Public Function UpdateUnitNCapital(ByVal DT As DsProGenAc.BoAAAACUnitPricingTrnDataTable, ByRef sMesg As String) As Boolean Implements IAssetClassPricingService.UpdateUnitNCapital
            sMesg = Save(DT) & " row(s) saved."
            Return True
        End Function

    End Class

End Namespace
