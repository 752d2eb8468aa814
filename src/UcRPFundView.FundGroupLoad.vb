' Loads the position view for the fund group picked in CmbFundGrpCode, for whichever product type
' m_ProductType holds (BND, DEV, CSH or EQT). It fetches the stored positions from the matching
' Radar service, then appends rows built from that service's Fo* table, so the grids also show
' those items. Each row gets MVP and UnGnLP percentages against the group's total NAV. It then
' fills per-sector and per-asset-class summaries and sets column visibility and sorting. Last, it
' binds a market-value chart covering the 15 days before the previous business date.
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarBond
Imports FendarenServiceRef.RS_RadarBond.dsProBndFo
Imports FendarenServiceRef.RS_RadarBond.DsProBndBo
Imports FendarenServiceRef.RS_RadarCash
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Imports FendarenServiceRef.RS_SDFCommon
Imports FendarenServiceRef.RS_SDFCommon.dsSDFCommon
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_UtilityService.DsProGenFo

Partial Public Class UcRPFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbFundGrpCode_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbFundGrpCode.EditValueChanged
        Try
            ' An empty fund group text skips the whole reload, so every grid, label and the chart
            ' keep whatever the last selection put in them.
            If CmbFundGrpCode.Text <> "" Then
                LblFundGrpValue.Text = FendarenServices.UtilityService.GetDesc("FundGrpName", "aaAAAFundGrpSdf", "qFundGrpCode", Me.CmbFundGrpCode.Text, "")
                Dim dbPortFolioValue As Double = 0.0
                ' This total is the one denominator used below for every MVP, sector FundP and
                ' asset-class FundP percentage, so all of them are shares of the same value.
                dbPortFolioValue = FendarenServices.RadarStockService.GetTotalNAVByFundGrpDate(Me.dtBoBizDate, Me.CmbFundGrpCode.EditValue.ToString)

                Dim DTKLSESector As New RS_SDFCommon.dsSDFCommon.aaAAASectorKLSESdfDataTable
                Dim DTInternalSector As New RS_SDFCommon.dsSDFCommon.aaAAASectorInternalSdfDataTable
                ' The stock grid is unbound before its table is replaced and changed, and is bound
                ' again only once the new table has its extra columns and values.
                GridStock.DataSource = Nothing
                LblPortFolioValue.Text = FormatNumber(dbPortFolioValue, 2, TriState.False, TriState.True)

                ' Only the table for the current product type is reloaded. The other three keep
                ' their earlier contents and are read nowhere else in this method. Any other
                ' m_ProductType value loads nothing, and every type-specific block below is
                ' skipped.
                If m_ProductType = "BND" Then
                    DTBndMstFundView = FendarenServices.RadarBondService.GetBondMstFundView(Me.CmbFundGrpCode.EditValue.ToString, Me.dtBoBizDate, m_ProductType)
                ElseIf m_ProductType = "DEV" Then
                    DTDevMstFundView = FendarenServices.RadarDerivativeService.GetDEVMstFundView(Me.CmbFundGrpCode.EditValue.ToString, Me.dtBoBizDate)
                ElseIf m_ProductType = "CSH" Then
                    DTCshMstFundView = FendarenServices.RadarCashService.GetCshMstFundView(Me.CmbFundGrpCode.Text, Me.dtBoBizDate)
                ElseIf m_ProductType = "EQT" Then
                    ' EQT is the only type whose fetch also passes the benchmark text, and the
                    ' same text goes to GetFoTransByFundGrp below.
                    DTMstFundView = FendarenServices.RadarStockService.GetMstFundView(Me.CmbFundGrpCode.EditValue.ToString, Me.dtBoBizDate, m_ProductType, CmbIndexBenchmark.Text)
                End If

                If m_ProductType = "EQT" Then
                    Dim dtFoTrans As New FoEqtPositionTrn_FundViewByFundGrpDataTable
                    dtFoTrans = FendarenServices.RadarStockService.GetFoTransByFundGrp(Me.CmbFundGrpCode.EditValue.ToString, CmbIndexBenchmark.Text)


                    ' Each row from the Fo* table becomes an extra position row with TTrade = 1.
                    ' That flag keeps it out of the sector weight sums further down.
                    For i As Integer = 0 To dtFoTrans.Rows.Count - 1

                        Dim DblAvgCost As Double = 0.0


                        Dim drPositionMstHst = DTMstFundView.NewpBoAAAPositionMstHstSelectByFundViewRow
                        drPositionMstHst.qStockCode = dtFoTrans(i).qStockCode
                        drPositionMstHst.StockName = dtFoTrans(i).StockName
                        drPositionMstHst.qAssetClass = dtFoTrans(i).qAssetClass
                        drPositionMstHst.AccruedInterest = "0"

                        ' The allocated quantity and price are used once an allocation exists.
                        ' Otherwise the order's quantity and price are used.
                        If dtFoTrans(i).AlloQty > 0 Then
                            drPositionMstHst.UnitFaceValue = dtFoTrans(i).AlloQty
                            drPositionMstHst.Price = dtFoTrans(i).AlloPrice
                        Else
                            drPositionMstHst.UnitFaceValue = dtFoTrans(i).OrderQty
                            drPositionMstHst.Price = dtFoTrans(i).OrderPrice
                        End If
                        ' An "SS" row gets a negative quantity. Its cost comes from the average
                        ' cost returned for the previous business date, not from the order price.
                        If dtFoTrans(i).qTrnCode = "SS" Then
                            drPositionMstHst.UnitFaceValue = drPositionMstHst.UnitFaceValue * -1

                            DblAvgCost = FendarenServices.RadarStockService.GetAvgCostFCEQT_ByDateFundGrpStock(FendarenServices.UtilityService.GetBoBizDate(0, -1), Me.CmbFundGrpCode.Text, drPositionMstHst.qStockCode)

                            ' Market value is the order's MV over the exchange rate, made
                            ' negative. Cost is the negative quantity times the average cost. For
                            ' example, 1000 units at an average cost of 2.00 with rate 1 gives
                            ' CostFC -2000, and an OrderMV of 2200 gives MarketValueFC -2200.
                            drPositionMstHst.MarketValueFC = dtFoTrans(i).OrderMV / dtFoTrans(i).ExchgRateSF * -1
                            drPositionMstHst.CostFC = drPositionMstHst.UnitFaceValue * DblAvgCost
                            drPositionMstHst.CostSC = drPositionMstHst.CostFC / dtFoTrans(i).ExchgRateSF
                            drPositionMstHst.AvgCost = DblAvgCost
                            drPositionMstHst.AvgCostSC = DblAvgCost / dtFoTrans(i).ExchgRateSF
                        Else
                            ' For other trade codes, market value and CostFC both come from
                            ' quantity × price ÷ rate, so their unrealised gain is 0. For example,
                            ' 1000 units at 2.50 with ExchgRateSF 2 gives MarketValueFC and CostFC
                            ' 1250.00, CostSC 2500.00, AvgCost 1.25 and AvgCostSC 2.50.
                            drPositionMstHst.MarketValueFC = Math.Round(CDbl(drPositionMstHst.UnitFaceValue * drPositionMstHst.Price / dtFoTrans(i).ExchgRateSF), 2)
                            drPositionMstHst.CostFC = Math.Round(CDbl(drPositionMstHst.UnitFaceValue * drPositionMstHst.Price / dtFoTrans(i).ExchgRateSF), 2)
                            drPositionMstHst.CostSC = Math.Round(CDbl(drPositionMstHst.UnitFaceValue * drPositionMstHst.Price), 2)
                            drPositionMstHst.AvgCost = Math.Round(CDbl(drPositionMstHst.UnitFaceValue * drPositionMstHst.Price / dtFoTrans(i).ExchgRateSF / drPositionMstHst.UnitFaceValue), 2)
                            drPositionMstHst.AvgCostSC = Math.Round(CDbl(drPositionMstHst.UnitFaceValue * drPositionMstHst.Price / drPositionMstHst.UnitFaceValue), 2)
                        End If

                        drPositionMstHst.qKLSESector = dtFoTrans(i).qKLSESector
                        drPositionMstHst.qIntSector = dtFoTrans(i).qIntSector
                        ' Absolute values make the gain sign-neutral for negative "SS" rows. With
                        ' the -2200 and -2000 example above, UnGnL is 200.
                        drPositionMstHst.UnGnL = Math.Abs(drPositionMstHst.MarketValueFC) - Math.Abs(drPositionMstHst.CostFC)
                        drPositionMstHst.TTrade = 1
                        drPositionMstHst.FreezeUnit = 0
                        drPositionMstHst.StockCurrency = dtFoTrans(i).StockCurrency
                        drPositionMstHst.SectorName = dtFoTrans(i).SectorName
                        drPositionMstHst.Weight = dtFoTrans(i).Weight
                        DTMstFundView.Rows.Add(drPositionMstHst)
                    Next
                End If

                If m_ProductType = "BND" Then
                    Dim dtFoTrans As New FoBndFundViewDataTable
                    dtFoTrans = FendarenServices.RadarBondService.GetFoBondFundView(Me.CmbFundGrpCode.EditValue.ToString)

                    For i As Integer = 0 To dtFoTrans.Rows.Count - 1

                        ' Every Fo bond row adds one row whose market value equals its cost (Cost
                        ' ÷ ExchgRateSF). For example, Cost 400000 at rate 4 gives 100000 for
                        ' MarketValueFC, CostFC, CostSC, AvgCost and AvgCostSC, so UnGnL is 0.
                        Dim drBondMstFundView = DTBndMstFundView.Newsp_GetBndMstFundViewRow

                        drBondMstFundView.qStockCode = dtFoTrans(i).qStockCode
                        drBondMstFundView.StockName = dtFoTrans(i).StockName
                        drBondMstFundView.qAssetClass = dtFoTrans(i).qAssetClass
                        drBondMstFundView.PurchaseYTM = dtFoTrans(i).Yield
                        drBondMstFundView.ValueYTM = "0.0"
                        drBondMstFundView.AccruedInterest = dtFoTrans(i).AccInt
                        drBondMstFundView.qMasterID = dtFoTrans(i).BndBuyTrnID
                        drBondMstFundView.PurchaseDate = "1-Jan-3000"
                        drBondMstFundView.UnitFaceValue = dtFoTrans(i).FaceValue
                        drBondMstFundView.MarketValueFC = dtFoTrans(i).Cost / dtFoTrans(i).ExchgRateSF
                        drBondMstFundView.CostFC = dtFoTrans(i).Cost / dtFoTrans(i).ExchgRateSF
                        drBondMstFundView.CostSC = drBondMstFundView.CostFC
                        drBondMstFundView.PurchaseYTM = dtFoTrans(i).Yield
                        ' This assignment overwrites the unconverted AccInt value set a few lines
                        ' above. The row keeps accrued interest converted by the same rate as the
                        ' cost.
                        drBondMstFundView.AccruedInterest = dtFoTrans(i).AccInt / dtFoTrans(i).ExchgRateSF
                        drBondMstFundView.AvgCost = dtFoTrans(i).Cost / dtFoTrans(i).ExchgRateSF
                        drBondMstFundView.AvgCostSC = drBondMstFundView.AvgCost
                        drBondMstFundView.qKLSESector = dtFoTrans(i).qKLSESector
                        drBondMstFundView.qIntSector = dtFoTrans(i).qIntSector
                        drBondMstFundView.Price = dtFoTrans(i).Price
                        drBondMstFundView.UnGnL = drBondMstFundView.MarketValueFC - drBondMstFundView.CostFC
                        drBondMstFundView.TTrade = 1
                        drBondMstFundView.MaturityDate = dtFoTrans(i).MaturityDate
                        drBondMstFundView.Tenor = dtFoTrans(i).Tenor
                        drBondMstFundView.PVBP = dtFoTrans(i).PVBP
                        drBondMstFundView.AmortAccreation = 0
                        drBondMstFundView.StockCurrency = dtFoTrans(i).StockCurrency
                        drBondMstFundView.SectorName = dtFoTrans(i).SectorName

                        DTBndMstFundView.Rows.Add(drBondMstFundView)
                    Next
                End If

                If m_ProductType = "CSH" Then
                    Dim TempForFo As New FoCshFundViewDataTable
                    TempForFo = FendarenServices.RadarCashService.GetCashByFundGrp(Me.CmbFundGrpCode.Text)

                    For i As Integer = 0 To TempForFo.Rows.Count - 1
                        ' Cash rows copy Cost ÷ ExchgRateSF into both market value and cost, so
                        ' UnGnL is 0. The deal rate goes into both Price and PurchaseYTM.
                        Dim dr_GetCshMstFundView = DTCshMstFundView.NewGetCshMstFundViewRow

                        dr_GetCshMstFundView.qStockCode = TempForFo(i).qStockCode
                        dr_GetCshMstFundView.StockName = TempForFo(i).StockName
                        dr_GetCshMstFundView.qAssetClass = TempForFo(i).qAssetClass
                        dr_GetCshMstFundView.AccruedInterest = "0"
                        dr_GetCshMstFundView.UnitFaceValue = TempForFo(i).FaceValue
                        dr_GetCshMstFundView.MarketValueFC = TempForFo(i).Cost / TempForFo(i).ExchgRateSF
                        dr_GetCshMstFundView.CostFC = TempForFo(i).Cost / TempForFo(i).ExchgRateSF
                        dr_GetCshMstFundView.CostSC = dr_GetCshMstFundView.CostFC
                        dr_GetCshMstFundView.qKLSESector = TempForFo(i).qKLSESector
                        dr_GetCshMstFundView.qIntSector = TempForFo(i).qIntSector
                        dr_GetCshMstFundView.UnGnL = dr_GetCshMstFundView.MarketValueFC - dr_GetCshMstFundView.CostFC
                        dr_GetCshMstFundView.TTrade = 1
                        dr_GetCshMstFundView.Price = TempForFo(i).Rate
                        dr_GetCshMstFundView.FreezeUnit = 0
                        dr_GetCshMstFundView.MaturityDate = TempForFo(i).MaturityDate
                        dr_GetCshMstFundView.PurchaseDate = TempForFo(i).TradeDate
                        dr_GetCshMstFundView.PurchaseYTM = TempForFo(i).Rate
                        dr_GetCshMstFundView.qMasterID = TempForFo(i).qCshTrnID
                        dr_GetCshMstFundView.StockCurrency = TempForFo(i).StockCurrency
                        dr_GetCshMstFundView.SectorName = TempForFo(i).SectorName
                        DTCshMstFundView.Rows.Add(dr_GetCshMstFundView)
                    Next
                End If

                If m_ProductType = "DEV" Then
                    Dim TempForFO As New FoDevMstFundViewDataTable
                    TempForFO = FendarenServices.RadarDerivativeService.GetFoDEVMstFundView(Me.CmbFundGrpCode.EditValue.ToString)

                    ' Only rows whose qProductType is "FWD" or "LNK" are added. Rows of any other
                    ' product type are skipped.
                    For i As Integer = 0 To TempForFO.Rows.Count - 1
                        If TempForFO(i).qProductType = "FWD" Then
                            ' FWD rows carry face value and dates but zero market value, cost and
                            ' price, so they add nothing to any holding sum below.
                            Dim dr_GetDevMstFundView = DTDevMstFundView.Newsp_GetDevMstFundViewRow

                            dr_GetDevMstFundView.qProductType = TempForFO(i).qProductType
                            dr_GetDevMstFundView.qStockCode = TempForFO(i).qStockCode
                            dr_GetDevMstFundView.qDerType = TempForFO(i).qDerType
                            dr_GetDevMstFundView.StockName = TempForFO(i).StockName
                            dr_GetDevMstFundView.qAssetClass = TempForFO(i).qAssetClass
                            dr_GetDevMstFundView.PurchaseYTM = "0"
                            dr_GetDevMstFundView.ValueYTM = "0.0"
                            dr_GetDevMstFundView.AccruedInterest = "0"
                            dr_GetDevMstFundView.PurchaseDate = TempForFO(i).TradeDate
                            dr_GetDevMstFundView.MaturityDate = TempForFO(i).MaturityDate
                            dr_GetDevMstFundView.UnitFaceValue = TempForFO(i).FaceValue
                            dr_GetDevMstFundView.MarketValueFC = 0
                            dr_GetDevMstFundView.CostFC = 0
                            dr_GetDevMstFundView.CostSC = 0
                            dr_GetDevMstFundView.AvgCost = 0
                            dr_GetDevMstFundView.AvgCostSC = 0
                            dr_GetDevMstFundView.qKLSESector = TempForFO(i).qKLSESector
                            dr_GetDevMstFundView.Price = 0
                            dr_GetDevMstFundView.RefPrice = TempForFO(i).RefPriceRetail
                            dr_GetDevMstFundView.UnGnL = dr_GetDevMstFundView.MarketValueFC - dr_GetDevMstFundView.CostFC
                            dr_GetDevMstFundView.TTrade = 1
                            dr_GetDevMstFundView.StockCurrency = TempForFO(i).StockCurrency
                            dr_GetDevMstFundView.SectorName = TempForFO(i).SectorName
                            DTDevMstFundView.Rows.Add(dr_GetDevMstFundView)
                        End If

                        If TempForFO(i).qProductType = "LNK" Then
                            Dim dr_GetDevMstFundView = DTDevMstFundView.Newsp_GetDevMstFundViewRow

                            dr_GetDevMstFundView.qProductType = TempForFO(i).qProductType
                            dr_GetDevMstFundView.qStockCode = TempForFO(i).qStockCode
                            dr_GetDevMstFundView.qDerType = TempForFO(i).qDerType
                            dr_GetDevMstFundView.StockName = TempForFO(i).StockName
                            dr_GetDevMstFundView.qAssetClass = TempForFO(i).qAssetClass
                            dr_GetDevMstFundView.PurchaseYTM = "0"
                            dr_GetDevMstFundView.ValueYTM = "0.0"
                            dr_GetDevMstFundView.AccruedInterest = "0"
                            dr_GetDevMstFundView.PurchaseDate = TempForFO(i).TradeDate
                            dr_GetDevMstFundView.MaturityDate = TempForFO(i).MaturityDate
                            dr_GetDevMstFundView.UnitFaceValue = TempForFO(i).FaceValue
                            dr_GetDevMstFundView.MarketValueFC = 0
                            ' The IIf checks give a zero result when the rate or face value is 0.
                            ' For example, SettleAmount 100000, ExchgRateSF 4 and FaceValue 50000
                            ' give CostFC 25000, AvgCost 0.5 and AvgCostSC 2.
                            dr_GetDevMstFundView.CostFC = IIf(TempForFO(i).ExchgRateSF = 0, 0, CDbl(TempForFO(i).SettleAmount) / TempForFO(i).ExchgRateSF)
                            dr_GetDevMstFundView.CostSC = TempForFO(i).SettleAmount
                            dr_GetDevMstFundView.AvgCost = IIf(TempForFO(i).ExchgRateSF = 0 Or TempForFO(i).FaceValue = 0, 0, CDbl(TempForFO(i).SettleAmount / TempForFO(i).ExchgRateSF) / CDbl(TempForFO(i).FaceValue))
                            dr_GetDevMstFundView.AvgCostSC = IIf(TempForFO(i).FaceValue = 0, 0, TempForFO(i).SettleAmount / TempForFO(i).FaceValue)
                            dr_GetDevMstFundView.qKLSESector = TempForFO(i).qKLSESector
                            dr_GetDevMstFundView.Price = 0
                            dr_GetDevMstFundView.RefPrice = TempForFO(i).RefPriceRetail
                            ' Market value is 0, so a LNK row's UnGnL is minus its CostFC.
                            dr_GetDevMstFundView.UnGnL = dr_GetDevMstFundView.MarketValueFC - dr_GetDevMstFundView.CostFC
                            dr_GetDevMstFundView.TTrade = 1
                            dr_GetDevMstFundView.StockCurrency = TempForFO(i).StockCurrency
                            dr_GetDevMstFundView.SectorName = TempForFO(i).SectorName
                            DTDevMstFundView.Rows.Add(dr_GetDevMstFundView)
                        End If
                    Next

                End If

                If m_ProductType = "BND" Then
                    ' MVP and UnGnLP are added to the table just returned by the service and then
                    ' filled for every row, including the appended Fo rows. That is why this step
                    ' comes after the merge loops.
                    DTBndMstFundView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTBndMstFundView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))

                    For i As Integer = 0 To DTBndMstFundView.Rows.Count - 1
                        ' MVP is the row's market value as a percent of portfolio value, rounded
                        ' half away from zero. For example, 250000 of a 1000000 portfolio gives
                        ' 25.00.
                        DTBndMstFundView(i).Item("MVP") = Math.Round((DTBndMstFundView(i).MarketValueFC / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        ' A zero or negative cost gives 0% instead of dividing by it. Otherwise
                        ' the gain is taken as a percent of cost, so 5000 on 100000 gives 5.00.
                        If DTBndMstFundView(i).CostFC <= 0 Then
                            DTBndMstFundView(i).Item("UnGnLP") = 0
                        Else
                            DTBndMstFundView(i).Item("UnGnLP") = Math.Round((DTBndMstFundView(i).UnGnL / DTBndMstFundView(i).CostFC) * 100, 2, MidpointRounding.AwayFromZero)
                        End If
                    Next

                    ' Compute's SUM returns DBNull on an empty table, and the IIf turns that into
                    ' 0 so the label shows 0.00.
                    LblMV.Text = FormatNumber(IIf(IsDBNull(DTBndMstFundView.Compute("SUM(MarketValueFC)", "")), 0, DTBndMstFundView.Compute("SUM(MarketValueFC)", "")), 2, TriState.False, TriState.True)

                    ' The yields are multiplied by 100 for display only after the sums and
                    ' percentages are done. A stored 0.045 becomes 4.5.
                    For Each [each] As DataRow In Me.DTBndMstFundView
                        [each]("PurchaseYTM") = DirectCast([each]("PurchaseYTM"), Double) * 100
                    Next

                    For Each [each] As DataRow In Me.DTBndMstFundView
                        [each]("ValueYTM") = DirectCast([each]("ValueYTM"), Double) * 100
                    Next

                    ' firstTime is shared state on the control. The Tenor and PVBP columns are
                    ' added to GridViewStock only on the first BND load, so reloads don't add
                    ' duplicate columns.
                    If firstTime Then
                        Dim gridColTenor As New DevExpress.XtraGrid.Columns.GridColumn
                        gridColTenor.FieldName = "Tenor"
                        gridColTenor.Caption = "Tenor"
                        gridColTenor.Visible = True
                        gridColTenor.VisibleIndex = 10
                        Me.GridViewStock.Columns.Add(gridColTenor)

                        Dim gridColPVBP As New DevExpress.XtraGrid.Columns.GridColumn
                        gridColPVBP.FieldName = "PVBP"
                        gridColPVBP.Caption = "PVBP"
                        gridColPVBP.Visible = True
                        gridColPVBP.VisibleIndex = 11
                        gridColPVBP.DisplayFormat.FormatType = FormatType.Numeric
                        gridColPVBP.DisplayFormat.FormatString = "N2"
                        Me.GridViewStock.Columns.Add(gridColPVBP)
                        firstTime = False
                    End If

                    GridStock.DataSource = DTBndMstFundView

                End If


                If m_ProductType = "DEV" Then
                    DTDevMstFundView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTDevMstFundView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))

                    For i As Integer = 0 To DTDevMstFundView.Rows.Count - 1
                        DTDevMstFundView(i).Item("MVP") = Math.Round((CDbl(DTDevMstFundView(i).MarketValueFC) / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        ' Only rows with TTrade = 0 get a gain percentage. Every appended FWD or
                        ' LNK row has TTrade = 1 and so shows 0.
                        If DTDevMstFundView(i).Item("TTrade") = 0 Then
                            If DTDevMstFundView(i).CostFC <= 0 Then
                                DTDevMstFundView(i).Item("UnGnLP") = 0
                            Else
                                DTDevMstFundView(i).Item("UnGnLP") = Math.Round((DTDevMstFundView(i).UnGnL / DTDevMstFundView(i).CostFC) * 100, 2, MidpointRounding.AwayFromZero)
                            End If
                        Else
                            DTDevMstFundView(i).Item("UnGnLP") = 0
                        End If
                    Next

                    LblMV.Text = FormatNumber(IIf(IsDBNull(DTDevMstFundView.Compute("SUM(MarketValueFC)", "")), 0, DTDevMstFundView.Compute("SUM(MarketValueFC)", "")), 2, TriState.False, TriState.True)

                    For Each [each] As DataRow In Me.DTDevMstFundView
                        [each]("PurchaseYTM") = DirectCast([each]("PurchaseYTM"), Double) * 100
                    Next

                    For Each [each] As DataRow In Me.DTDevMstFundView
                        [each]("ValueYTM") = DirectCast([each]("ValueYTM"), Double) * 100
                    Next
                    GridStock.DataSource = DTDevMstFundView
                End If
                'fund level data binding
                If m_ProductType = "CSH" Then
                    DTCshMstFundView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTCshMstFundView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))

                    For i As Integer = 0 To DTCshMstFundView.Rows.Count - 1
                        DTCshMstFundView(i).Item("MVP") = Math.Round((CDbl(DTCshMstFundView(i).MarketValueFC) / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        If DTCshMstFundView(i).CostFC <= 0 Then
                            DTCshMstFundView(i).Item("UnGnLP") = 0
                        Else
                            DTCshMstFundView(i).Item("UnGnLP") = Math.Round((DTCshMstFundView(i).UnGnL / DTCshMstFundView(i).CostFC) * 100, 2, MidpointRounding.AwayFromZero)
                        End If
                    Next

                    LblMV.Text = FormatNumber(IIf(IsDBNull(DTCshMstFundView.Compute("SUM(MarketValueFC)", "")), 0, DTCshMstFundView.Compute("SUM(MarketValueFC)", "")), 2, TriState.False, TriState.True)

                    For Each [each] As DataRow In Me.DTCshMstFundView
                        [each]("PurchaseYTM") = DirectCast([each]("PurchaseYTM"), Double) * 100
                    Next

                    GridStock.DataSource = DTCshMstFundView

                End If

                If m_ProductType = "EQT" Then
                    DTMstFundView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTMstFundView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))

                    For i As Integer = 0 To DTMstFundView.Rows.Count - 1
                        DTMstFundView(i).Item("MVP") = Math.Round((CDbl(DTMstFundView(i).MarketValueFC) / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        ' A zero cost gives 100%. A negative market value (an "SS" row) flips the
                        ' sign. In the example above, (200 ÷ -2000) × 100 × -1 gives 10.00.
                        If DTMstFundView(i).CostFC = 0 Then
                            DTMstFundView(i).Item("UnGnLP") = 100
                        ElseIf DTMstFundView(i).MarketValueFC < 0 Then
                            DTMstFundView(i).Item("UnGnLP") = Math.Round(((DTMstFundView(i).UnGnL / DTMstFundView(i).CostFC) * 100) * -1, 2, MidpointRounding.AwayFromZero)
                        Else
                            DTMstFundView(i).Item("UnGnLP") = Math.Round((DTMstFundView(i).UnGnL / DTMstFundView(i).CostFC) * 100, 2, MidpointRounding.AwayFromZero)
                        End If
                    Next

                    LblMV.Text = FormatNumber(IIf(IsDBNull(DTMstFundView.Compute("SUM(MarketValueFC)", "")), 0, DTMstFundView.Compute("SUM(MarketValueFC)", "")), 2, TriState.False, TriState.True)
                    GridStock.DataSource = DTMstFundView

                End If
                GridViewStock.BestFitColumns()
                GridKLSESector.DataSource = Nothing
                ' Each sector row sums the MarketValueFC of all current-type rows that share its
                ' qKLSESector code. Holding is that sum, and FundP is the sum as a percent of
                ' portfolio value.
                DTKLSESector = FendarenServices.SDFCommonService.GetSectorKLSE

                DTKLSESector.Columns.Add(New DataColumn("Holding", GetType(Double)))
                DTKLSESector.Columns.Add(New DataColumn("FundP", GetType(Double)))
                DTKLSESector.Columns.Add(New DataColumn("Weight", GetType(Double)))

                For j As Integer = 0 To DTKLSESector.Rows.Count - 1
                    Dim dblHolding As Double = 0.0
                    Dim dblWeight As Double = 0.0

                    If m_ProductType = "BND" Then
                        For i As Integer = 0 To DTBndMstFundView.Rows.Count - 1
                            If DTBndMstFundView(i).qKLSESector = DTKLSESector(j).qKLSESector Then
                                dblHolding += DTBndMstFundView(i).MarketValueFC
                            End If
                        Next
                    End If

                    If m_ProductType = "DEV" Then
                        For i As Integer = 0 To DTDevMstFundView.Rows.Count - 1
                            If DTDevMstFundView(i).qKLSESector = DTKLSESector(j).qKLSESector Then
                                dblHolding += DTDevMstFundView(i).MarketValueFC
                            End If
                        Next
                    End If
                    If m_ProductType = "CSH" Then
                        For i As Integer = 0 To DTCshMstFundView.Rows.Count - 1
                            If DTCshMstFundView(i).qKLSESector = DTKLSESector(j).qKLSESector Then
                                dblHolding += DTCshMstFundView(i).MarketValueFC
                            End If
                        Next
                    End If
                    If m_ProductType = "EQT" Then
                        For i As Integer = 0 To DTMstFundView.Rows.Count - 1
                            If DTMstFundView(i).qKLSESector = DTKLSESector(j).qKLSESector Then
                                dblHolding += DTMstFundView(i).MarketValueFC
                                ' Only EQT rows with TTrade = 0 add to a sector's Weight. The Fo
                                ' rows appended above, which all carry TTrade = 1, add holding but
                                ' no weight.
                                If DTMstFundView(i).TTrade = 0 Then
                                    dblWeight += DTMstFundView(i).Weight
                                End If
                            End If
                        Next
                    End If

                    ' A sector whose summed holding is exactly 0 is deleted from the table, so the
                    ' bound sector grid shows only sectors with a nonzero holding.
                    If dblHolding = 0 Then
                        DTKLSESector(j).Delete()
                    Else


                        DTKLSESector(j).Item("Holding") = dblHolding
                        ' For example, a sector holding 300000 in a 1000000 portfolio gets FundP
                        ' 30.00.
                        DTKLSESector(j).Item("FundP") = Math.Round((dblHolding / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        DTKLSESector(j).Item("Weight") = dblWeight
                    End If


                Next

                GridKLSESector.DataSource = DTKLSESector
                DirectCast(GridKLSESector.FocusedView, GridView).BestFitColumns()

                GridIntSector.DataSource = Nothing
                ' The internal-sector table is built the same way as the KLSE one, but rows are
                ' matched on qIntSector instead of qKLSESector.
                DTInternalSector = FendarenServices.SDFCommonService.GetInternalSector

                DTInternalSector.Columns.Add(New DataColumn("Holding", GetType(Double)))
                DTInternalSector.Columns.Add(New DataColumn("FundP", GetType(Double)))
                DTInternalSector.Columns.Add(New DataColumn("Weight", GetType(Double)))

                For j As Integer = 0 To DTInternalSector.Rows.Count - 1
                    Dim dblHolding As Double = 0.0
                    Dim dblWeight As Double = 0.0

                    If m_ProductType = "BND" Then
                        For i As Integer = 0 To DTBndMstFundView.Rows.Count - 1
                            If DTBndMstFundView(i).qIntSector = DTInternalSector(j).qIntSector Then
                                dblHolding += DTBndMstFundView(i).MarketValueFC
                            End If
                        Next
                    End If

                    If m_ProductType = "CSH" Then
                        For i As Integer = 0 To DTCshMstFundView.Rows.Count - 1
                            If DTCshMstFundView(i).qIntSector = DTInternalSector(j).qIntSector Then
                                dblHolding += DTCshMstFundView(i).MarketValueFC
                            End If
                        Next
                    End If
                    If m_ProductType = "EQT" Then
                        For i As Integer = 0 To DTMstFundView.Rows.Count - 1
                            If DTMstFundView(i).qIntSector = DTInternalSector(j).qIntSector Then
                                dblHolding += DTMstFundView(i).MarketValueFC
                                If DTMstFundView(i).TTrade = 0 Then
                                    dblWeight += DTMstFundView(i).Weight
                                End If
                            End If
                        Next
                    End If

                    If dblHolding = 0 Then
                        DTInternalSector(j).Delete()
                    Else
                        DTInternalSector(j).Item("Holding") = dblHolding
                        DTInternalSector(j).Item("FundP") = Math.Round((dblHolding / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)
                        DTInternalSector(j).Item("Weight") = dblWeight
                    End If

                Next
                GridIntSector.DataSource = DTInternalSector
                DirectCast(GridIntSector.FocusedView, GridView).BestFitColumns()
                'Assetclass grid binding
                If m_ProductType = "BND" Then
                    ' This binding lasts only until DTAsset replaces it a few lines below.
                    GridAssetClass.DataSource = DTBndMstFundView
                ElseIf m_ProductType = "DEV" Then
                    GridAssetClass.DataSource = DTDevMstFundView
                ElseIf m_ProductType = "CSH" Then
                    GridAssetClass.DataSource = DTCshMstFundView
                ElseIf m_ProductType = "EQT" Then
                    GridAssetClass.DataSource = DTMstFundView
                End If

                ' One summary row is built for each distinct qAssetClass value. The qAssetClass
                ' column gets the count of matching rows, AssetClass gets the code itself, FundP
                ' gets the rounded share of portfolio value and Holding gets the summed
                ' MarketValueFC.
                Dim DTAsset As New DataTable
                DTAsset.Columns.Add(New DataColumn("qAssetClass", GetType(Integer)))
                DTAsset.Columns.Add(New DataColumn("AssetClass", GetType(String)))
                DTAsset.Columns.Add(New DataColumn("FundP", GetType(Double)))
                DTAsset.Columns.Add(New DataColumn("Holding", GetType(Double)))

                If m_ProductType = "BND" Then
                    ' Each asset-class value is converted to String for the loop variable, and the
                    ' same string is then used to filter the typed rows.
                    For Each code As String In (From dr In (From d In DTBndMstFundView Select New With {.ASC = d("qAssetClass")}) Select dr.ASC).Distinct

                        Dim dblHolding As Double = 0.0
                        Dim dblWeight As Double = 0.0
                        Dim diffcount As Integer = (From row In DTBndMstFundView.Rows Select row Where DirectCast(row, sp_GetBndMstFundViewRow).qAssetClass = code).Count
                        Dim SumMV As Double = (From x In DTBndMstFundView Where x.qAssetClass = code).Sum(Function(x) x.MarketValueFC)
                        Dim WeightMV As Double = Math.Round((SumMV / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)

                        dblHolding = SumMV
                        dblWeight = WeightMV
                        ' For example, three rows of one class worth 600000 together in a 2000000
                        ' portfolio add the row (3, code, 30.00, 600000).
                        DTAsset.Rows.Add(diffcount, code, dblWeight, dblHolding)

                    Next
                End If

                If m_ProductType = "DEV" Then
                    For Each code As String In (From dr In (From d In DTDevMstFundView Select New With {.ASC = d("qAssetClass")}) Select dr.ASC).Distinct

                        Dim dblHolding As Double = 0.0
                        Dim dblWeight As Double = 0.0
                        Dim diffcount As Integer = (From row In DTDevMstFundView.Rows Select row Where DirectCast(row, sp_GetDevMstFundViewRow).qAssetClass = code).Count
                        Dim SumMV As Double = (From x In DTDevMstFundView Where x.qAssetClass = code).Sum(Function(x) x.MarketValueFC)
                        Dim WeightMV As Double = Math.Round((SumMV / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)

                        dblHolding = SumMV
                        dblWeight = WeightMV
                        DTAsset.Rows.Add(diffcount, code, dblWeight, dblHolding)

                    Next
                End If

                If m_ProductType = "CSH" Then
                    For Each code As String In (From dr In (From d In DTCshMstFundView Select New With {.ASC = d("qAssetClass")}) Select dr.ASC).Distinct

                        Dim dblHolding As Double = 0.0
                        Dim dblWeight As Double = 0.0
                        Dim diffcount As Integer = (From row In DTCshMstFundView.Rows Select row Where DirectCast(row, GetCshMstFundViewRow).qAssetClass = code).Count
                        Dim SumMV As Double = (From x In DTCshMstFundView Where x.qAssetClass = code).Sum(Function(x) x.MarketValueFC)
                        Dim WeightMV As Double = Math.Round((SumMV / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)

                        dblHolding = SumMV
                        dblWeight = WeightMV
                        DTAsset.Rows.Add(diffcount, code, dblWeight, dblHolding)

                    Next
                End If

                If m_ProductType = "EQT" Then
                    For Each code As String In (From dr In (From d In DTMstFundView Select New With {.ASC = d("qAssetClass")}) Select dr.ASC).Distinct

                        Dim dblHolding As Double = 0.0
                        Dim dblWeight As Double = 0.0
                        Dim diffcount As Integer = (From row In DTMstFundView.Rows Select row Where DirectCast(row, pBoAAAPositionMstHstSelectByFundViewRow).qAssetClass = code).Count
                        Dim SumMV As Double = (From x In DTMstFundView Where x.qAssetClass = code).Sum(Function(x) x.MarketValueFC)
                        Dim WeightMV As Double = Math.Round((SumMV / dbPortFolioValue) * 100, 2, MidpointRounding.AwayFromZero)

                        dblHolding = SumMV
                        dblWeight = WeightMV
                        DTAsset.Rows.Add(diffcount, code, dblWeight, dblHolding)

                    Next
                End If


                GridAssetClass.DataSource = DTAsset
                If m_ProductType = "DEV" Then
                    ' For derivatives, the type columns move to the front and purchase and
                    ' maturity dates are shown. ValueYTM and both average-cost columns are hidden,
                    ' since FWD and LNK rows fill them with zeros or derived values.
                    Me.GridViewStock.Columns("qProductType").Visible = True
                    Me.GridViewStock.Columns("qProductType").VisibleIndex = 1

                    Me.GridViewStock.Columns("qDerType").Visible = True
                    Me.GridViewStock.Columns("qDerType").VisibleIndex = 2

                    Me.GridViewStock.Columns("RefPrice").VisibleIndex = 11

                    Me.GridViewStock.Columns("PurchaseDate").Visible = True

                    Me.GridViewStock.Columns("ValueYTM").Visible = False

                    Me.GridViewStock.Columns("CostSC").Visible = True

                    Me.GridViewStock.Columns("AvgCost").Visible = False

                    Me.GridViewStock.Columns("AvgCostSC").Visible = False

                    Me.GridViewStock.Columns("MaturityDate").Visible = True

                End If

                ' CellValueAsset is class state set elsewhere. For these three asset values the
                ' stock grid is sorted by qMasterID, then by PurchaseDate. The Finally makes sure
                ' EndDataUpdate always runs, so the view resumes updating even if a column lookup
                ' throws.
                If CellValueAsset = "BND" Or CellValueAsset = "LRA" Or CellValueAsset = "O-BND" Then
                    Me.GridViewStock.BeginDataUpdate()
                    Try
                        Me.GridViewStock.ClearSorting()

                        Me.GridViewStock.Columns("qMasterID").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        Me.GridViewStock.Columns("PurchaseDate").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    Finally
                        Me.GridViewStock.EndDataUpdate()
                    End Try
                End If


                ' Both totals are taken only from the EQT table, so for any other product type
                ' they stay 0 and the columns they control are hidden.
                Dim TotalWeight As Double = If(m_ProductType = "EQT", CDbl(IIf(IsDBNull(DTMstFundView.Compute("SUM(Weight)", "")), 0, DTMstFundView.Compute("SUM(Weight)", ""))), 0)
                Dim FreezeUnits As Double = If(m_ProductType = "EQT", CDbl(IIf(IsDBNull(DTMstFundView.Compute("SUM(FreezeUnit)", "")), 0, DTMstFundView.Compute("SUM(FreezeUnit)", ""))), 0)

                ' The weight columns in the stock grid and both sector grids are shown only when
                ' at least some weight is nonzero.
                If TotalWeight = 0 Then
                    Me.GvColWeight.Visible = False
                    Me.GvColKLSEWeight.Visible = False
                    Me.GvColIntWeight.Visible = False
                Else
                    Me.GvColWeight.Visible = True
                    Me.GvColKLSEWeight.Visible = True
                    Me.GvColIntWeight.Visible = True
                End If

                ' The freeze-units column is shown only when the EQT rows hold a nonzero total.
                ' When shown, it sits at position 3.
                If FreezeUnits = 0 Then
                    Me.GvColFreezeUnits.Visible = False
                Else
                    Me.GvColFreezeUnits.Visible = True
                    Me.GridViewStock.Columns("FreezeUnit").VisibleIndex = 3
                End If

                ' The data is refreshed before the column widths are fitted, so the widths account
                ' for the values and visibility set above.
                Me.GridViewStock.RefreshData()
                DirectCast(Me.GridAssetClass.FocusedView, GridView).BestFitColumns()
                Me.GridViewStock.BestFitColumns()

                ' The chart window runs from 15 days before the previous business date up to that
                ' date, for the selected fund group and the current product type.
                Dim PreviousDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)
                Dim FromDate As Date = PreviousDate.AddDays(-15)
                Dim DTPrice As New pBoAAANavTwrrHstProductMarketValueChartDataDataTable
                DTPrice = FendarenServices.UtilityService.GetBoAAANavTwrrHstProductMarketValueChartData(Me.CmbFundGrpCode.Text, m_ProductType, FromDate, PreviousDate)

                Me.ChartPrice.DataSource = DTPrice

            End If
        Catch ex As Exception
            ' HandleException applies the named policy and returns True when the policy asks for a
            ' rethrow. The bare Throw then keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If

        End Try
    End Sub

End Class
