' Stand-in for the application server's OmgeoService: answers from the in-memory store.
Imports FendarenServiceRef.RS_OmgeoAdapter

Namespace Services

    Partial Public Class OmgeoService
        Implements IOmgeoService

        Public Function GetBlockReferences(ByVal blockReferences As String(), ByVal tradeType As String, ByVal machineName As String, ByRef isTradeBlocked As Boolean, ByVal productType As String) As Boolean Implements IOmgeoService.GetBlockReferences
            ' The trades of the blocks sent (bond trade IDs, or equity order groups) go to the matching
            ' platform and wait for its response; a trade not in a state its kind of message is sent
            ' from (new: MF/FN, amendment: PA/FA, cancellation: PC/FC) is blocked and stays as it is.
            Dim sTable As String = If(tradeType = "BND", "FoBndPositionTrn", "FoEqtPositionTrn")
            Dim sKey As String = If(tradeType = "BND", "qBndTrnID", "OrderGrpID")
            Dim arrFrom As String() = {"MF", "FN"}
            Dim sTo As String = "RN"
            If productType = "REPC" Then arrFrom = {"PA", "FA"} : sTo = "RA"
            If productType = "CAND" Then arrFrom = {"PC", "FC"} : sTo = "RC"
            isTradeBlocked = False
            For Each row As DataRow In Table(sTable).Rows.Cast(Of DataRow).Where(Function(r) r.Table.Columns.Contains(sKey) AndAlso blockReferences.Contains(Text(r(sKey)))).ToArray()
                If arrFrom.Contains(Text(row("OmgeoFlag"))) Then
                    row("OmgeoFlag") = sTo
                Else
                    isTradeBlocked = True
                End If
            Next
            Table(sTable).AcceptChanges()
            Return True
        End Function

        Public Function GetBondTrades(ByVal OmgeoFlag As String) As dsProBndFo.FoBndPositionTrnDataTable Implements IOmgeoService.GetBondTrades
            ' "All": every trade that has been through the adapter (one with a flag).
            If OmgeoFlag = "All" Then Return RowsWhere(New dsProBndFo.FoBndPositionTrnDataTable, Function(r) r.Table.Columns.Contains("OmgeoFlag") AndAlso If(Text(r("OmgeoFlag")), "") <> "")
            Return Rows(New dsProBndFo.FoBndPositionTrnDataTable, "OmgeoFlag", OmgeoFlag)
        End Function

        Public Function GetEquityTrades(ByVal OmgeoFlag As String) As DsProEqtFo.FoEqtPositionTrnDataTable Implements IOmgeoService.GetEquityTrades
            If OmgeoFlag = "All" Then Return RowsWhere(New DsProEqtFo.FoEqtPositionTrnDataTable, Function(r) r.Table.Columns.Contains("OmgeoFlag") AndAlso If(Text(r("OmgeoFlag")), "") <> "")
            Return Rows(New DsProEqtFo.FoEqtPositionTrnDataTable, "OmgeoFlag", OmgeoFlag)
        End Function

        Public Function IsSystemReady() As Boolean Implements IOmgeoService.IsSystemReady
            ' Plain stand-in: the readiness of the outside Omgeo CTM system, which is not here; answers ready.
            Return True
        End Function

    End Class

End Namespace
