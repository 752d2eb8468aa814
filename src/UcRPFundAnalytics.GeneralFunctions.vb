' Keeps a holdings table (DTFA) with two test weight columns, T1 and T2, next to each holding's
' current weight. It totals that table by grouping columns into grids and bar charts, rescales
' test weights and converts between weights and unit changes. It also loads fund prices, fund
' returns and deep-mining results from the services, and prints visible panels. The arrays
' arFACol, arFAColCaption, arGC, arGV, arDP, arDPC and arFACC are parallel: index k in each refers
' to the same grouping. LoadOthFAData fills grid k before it calls RefreshFAChart(k), because the
' chart reads the grid's DataSource.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarDerivative
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp
Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "General functions"

    Private Sub AddNewDataRow()
        ' Every column gets a default value, so Compute sums and the arithmetic in RecalcUnit and
        ' RecalcTPerc do not meet DBNull. Flag = 1 marks the row as added, and RecalcUnit then
        ' treats its whole test weight as new units.
        Dim newRow = DTFA.NewRow()

        newRow("qStockCode") = ""
        newRow("StockName") = ""
        newRow("StockDesc") = ""
        newRow("qAssetClass") = ""
        newRow("qProductType") = ""
        newRow("StockCurrency") = ""
        newRow("UnitFaceValue") = 0
        newRow("ExchgRate") = 0
        newRow("PriceCurr") = 0
        newRow("Unrealised") = 0
        newRow("MarketValueFC") = 0
        newRow("PercMVNAV") = 0
        newRow("T1") = 0
        newRow("T2") = 0
        newRow("NAV") = 0
        newRow("Beta") = 0
        newRow("VaRReturn") = 0
        newRow("CVaRReturn") = 0
        newRow("StockVol") = 0
        newRow("IndexVol") = 0
        newRow("TrackingError") = 0
        newRow("PeriodStockRtn") = 0
        newRow("PeriodIndexRtn") = 0
        newRow("KLSESectorName") = ""
        newRow("CountryName") = ""
        newRow("IssuerGrpName") = ""
        newRow("Rating") = ""
        newRow("RatingAgency") = ""
        newRow("Flag") = 1

        DTFA.Rows.Add(newRow)
        ' Committing straight away leaves the new row Unchanged, like the rows already there.
        DTFA.AcceptChanges()
    End Sub

    Private Sub LoadOthFAData()
        ' The filter set by FilterData is cleared first so that every grouping totals the whole
        ' table.
        DTFA.DefaultView.RowFilter = String.Empty

        Dim dtTempFA As DataTable

        For k = 0 To arFACol.Count - 1
            arGC(k).DataSource = Nothing
            dtTempFA = New DataTable
            ' ToTable with distinct = True returns one row for each distinct value of the grouping
            ' column.
            dtTempFA = DTFA.DefaultView.ToTable(True, arFACol(k))

            For y = 0 To arColItems.Count - 1
                If dtTempFA.Columns.Contains(arColItems(y)) = False Then
                    dtTempFA.Columns.Add(arColItems(y), GetType(Double))
                    dtTempFA.Columns(arColItems(y)).DefaultValue = 0
                End If
            Next

            For i = 0 To dtTempFA.Rows.Count - 1
                For x = 0 To arColItems.Count - 1
                    ' Each numeric column is summed over the DTFA rows that share this group
                    ' value. Single quotes are doubled so that a value such as O'Neil stays a
                    ' valid filter literal.
                    dtTempFA(i)(arColItems(x)) = DTFA.Compute("Sum(" & arColItems(x) & ")", arFACol(k) & " = '" & Replace(dtTempFA(i)(arFACol(k)), "'", "''") & "'")
                Next
            Next
            ' Rows with a blank group value are summed but hidden. The sort needs PercMVNAV to be
            ' one of arColItems, since only those columns and the grouping column exist here.
            dtTempFA.DefaultView.RowFilter = arFACol(k) & " <> '' "
            dtTempFA.DefaultView.Sort = "PercMVNAV DESC"
            ' ToTable fixes the filtered, sorted view as a new table, so the grid shows that
            ' order.
            arGC(k).DataSource = dtTempFA.DefaultView.ToTable
            arGV(k).Columns(0).FieldName = arFACol(k)
            arGV(k).Columns(0).Caption = arFAColCaption(k)
            arGV(k).BestFitColumns()
            arDP(k).Text = arFAColCaption(k)
            ' This must run after the grid's DataSource is set, because RefreshFAChart copies its
            ' data from the grid.
            RefreshFAChart(k, False)

        Next

        UpdateInvAmt()

    End Sub


    Private Sub FilterData(ByVal v_Gv As GridView)
        Dim sVal As String
        Dim sColName As String
        ' Only GVFA1 and GVFA2 are mapped. They filter DTFA by the first and second grouping
        ' columns to the group focused in that grid.
        Select Case UCase(v_Gv.Name)
            Case "GVFA1"
                sVal = v_Gv.GetFocusedRowCellValue(gccFA1Items)
                sColName = arFACol(0)
            Case "GVFA2"
                sVal = v_Gv.GetFocusedRowCellValue(gccFA2Items)
                sColName = arFACol(1)
        End Select
        DTFA.DefaultView.RowFilter = sColName & " = '" & Replace(sVal, "'", "''") & "'"

    End Sub


    Private Sub Reproportionate()
        DTFA.AcceptChanges()
        Dim dSumT1 As Double = 0
        Dim dSumT2 As Double = 0
        Dim dSumT1Total As Double = 0
        Dim dSumT2Total As Double = 0

        ' dSumT1 is the amount by which the T1 weights exceed 1 in total. dSumT1Total is the part
        ' of T1 held by checked rows, and only those rows absorb the excess.
        dSumT1 = DTFA.Compute("Sum(T1)", "") - 1
        dSumT2 = DTFA.Compute("Sum(T2)", "") - 1

        If DTFA.Compute("Sum(T1)", "ChkT1 = True").Equals(DBNull.Value) Then
            dSumT1Total = 0
        Else
            dSumT1Total = DTFA.Compute("Sum(T1)", "ChkT1 = True")

        End If

        If DTFA.Compute("Sum(T2)", "ChkT2 = True").Equals(DBNull.Value) Then
            dSumT2Total = 0
        Else
            dSumT2Total = DTFA.Compute("Sum(T2)", "ChkT2 = True")

        End If

        For i = 0 To DTFA.Rows.Count - 1
            ' Each checked row is scaled by 1 - excess/checkedTotal, so the overall total returns
            ' to 1. Example: T1 sums to 1.2 and checked rows hold 0.4, so the factor is 1 -
            ' 0.2/0.4 = 0.5; checked rows fall to 0.2 and the total becomes 1.0. When nothing is
            ' checked, nothing changes.
            If DTFA(i)("ChkT1") = True And Not dSumT1Total = 0 Then
                DTFA(i)("T1") = DTFA(i)("T1") * (1 - (dSumT1 / dSumT1Total))
                ' The unit change is recomputed from the new weight so that the two stay
                ' consistent.
                DTFA(i)("T1UFVChg") = RecalcUnit(DTFA(i), "T1")

            End If

            If DTFA(i)("ChkT2") = True And Not dSumT2Total = 0 Then
                DTFA(i)("T2") = DTFA(i)("T2") * (1 - (dSumT2 / dSumT2Total))
                DTFA(i)("T2UFVChg") = RecalcUnit(DTFA(i), "T2")
            End If

        Next

        DTFA.AcceptChanges()


    End Sub

    ''' <summary>
    ''' Turns test weight v_sT into a change in units. For an added row (Flag = 1) it is weight ×
    ''' NAV × ExchgRate / price, which is the full holding. Otherwise face value is scaled by test
    ''' weight over current weight, minus what is already held. Example: 1000 units at 0.05 tested
    ''' at 0.06 give 1000×0.06/0.05 - 1000 = 200. A zero divisor returns 0.
    ''' </summary>
    Private Function RecalcUnit(ByVal v_DR As DataRow, ByVal v_sT As String) As Double
        Dim dUnitFV As Double

        Dim dPC As Double

        dPC = 1

        ' Bond (BND) prices are divided by 100 here, which treats them as quoted per 100 of face
        ' value.
        If v_DR("qProductType") = "BND" Then dPC = 0.01

        If v_DR("Flag") = 1 Then
            If v_DR("PriceCurr") = 0 Then
                dUnitFV = 0
            Else
                dUnitFV = (v_DR(v_sT) * v_DR("NAV") * v_DR("ExchgRate")) / (v_DR("PriceCurr") * dPC)
            End If
        Else
            If v_DR("PercMVNAV") = 0 Then
                dUnitFV = 0
            Else
                dUnitFV = ((v_DR("UnitFaceValue") * v_DR(v_sT)) / v_DR("PercMVNAV")) - v_DR("UnitFaceValue")
            End If
        End If

        Return dUnitFV

    End Function

    ''' <summary>
    ''' The inverse of RecalcUnit, turning v_sT &amp; "UFVChg" back into a weight. Continuing the
    ''' example, (200 + 1000) × 0.05 / 1000 = 0.06. A zero divisor returns 0.
    ''' </summary>
    Private Function RecalcTPerc(ByVal v_DR As DataRow, ByVal v_sT As String) As Double
        Dim dTPerc As Double

        Dim dPC As Double

        dPC = 1

        If v_DR("qProductType") = "BND" Then dPC = 0.01

        If v_DR("Flag") = 1 Then
            If v_DR("NAV") * v_DR("ExchgRate") = 0 Then
                dTPerc = 0
            Else
                dTPerc = (v_DR(v_sT & "UFVChg") * v_DR("PriceCurr") * dPC) / (v_DR("NAV") * v_DR("ExchgRate"))
            End If
        Else
            If v_DR("UnitFaceValue") = 0 Then
                dTPerc = 0
            Else
                dTPerc = ((v_DR(v_sT & "UFVChg") + v_DR("UnitFaceValue")) * v_DR("PercMVNAV")) / v_DR("UnitFaceValue")
            End If
        End If

        Return dTPerc

    End Function

    ''' <summary>
    ''' Puts test column v_sT back to the current weight with no unit change, so the test starts out
    ''' equal to the fund.
    ''' </summary>
    Private Sub ResetTestingPerc(ByVal v_sT As String)

        For i = 0 To DTFA.Rows.Count - 1
            DTFA(i)(v_sT) = DTFA(i)("PercMVNAV")
            DTFA(i)(v_sT & "UFVChg") = 0
        Next
        DTFA.AcceptChanges()
    End Sub

    ''' <summary>
    ''' With v_bRM set it draws the risk-measure grid, fund against benchmark, with values used as
    ''' they are. Otherwise it draws grouping v_iFAItem, whose weights are fractions multiplied by
    ''' 100 to give percentages. The chart is redrawn only when its panel is visible and the grid is
    ''' bound, but the panel caption is always updated.
    ''' </summary>
    Private Sub RefreshFAChart(v_iFAItem As Integer, ByVal v_bRM As Boolean)

        Dim dpC As New DockPanel
        Dim ccC As New ChartControl
        Dim gcC As New GridControl
        Dim sXColName As String
        Dim sXCaption As String
        Dim sYColName As String

        Dim iMulti As Integer

        If v_bRM Then
            dpC = dpRMC
            ccC = ccRM
            gcC = gcRiskMeasure
            sXColName = "Analytics"
            sXCaption = "Risk Measure"
            sYColName = "Fund"
            iMulti = 1
        Else
            dpC = arDPC(v_iFAItem)
            ccC = arFACC(v_iFAItem)
            gcC = arGC(v_iFAItem)
            sXColName = arFACol(v_iFAItem)
            sXCaption = arFAColCaption(v_iFAItem)
            sYColName = "PercMVNAV"
            iMulti = 100
        End If
        If dpC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible And Not gcC.DataSource Is Nothing Then
            Dim dtt As New DataTable
            Dim dt As New DataTable
            ' The scaling below works on a copy taken from the grid's view, so the grid keeps its
            ' fractional values.
            dt = CType(gcC.DataSource, DataTable).DefaultView.ToTable()
            ccC.DataSource = Nothing
            ccC.Series.Clear()
            Dim sFund As New Series("Fund", ViewType.Bar)
            Dim sT1 As New Series("T1", ViewType.Bar)
            Dim sT2 As New Series("T2", ViewType.Bar)

            For i = 0 To dt.Rows.Count - 1
                dt(i)(sYColName) *= iMulti
                dt(i)("T1") *= iMulti
                dt(i)("T2") *= iMulti
            Next

            ccC.DataSource = dt

            sFund.ArgumentDataMember = sXColName
            sFund.ValueDataMembers(0) = sYColName
            sFund.ValueScaleType = ScaleType.Numerical

            sT1.ArgumentDataMember = sXColName
            sT1.ValueDataMembers(0) = "T1"
            sT1.ValueScaleType = ScaleType.Numerical

            sT2.ArgumentDataMember = sXColName
            sT2.ValueDataMembers(0) = "T2"
            sT2.ValueScaleType = ScaleType.Numerical

            sFund.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            sFund.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
            ccC.Series.Add(sFund)

            sT1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            sT1.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
            ccC.Series.Add(sT1)

            sT2.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            sT2.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
            ccC.Series.Add(sT2)

            ' Only the risk-measure data has a BM column, so only that chart gets a benchmark
            ' series.
            If v_bRM Then
                Dim sBM As New Series("BM", ViewType.Bar)
                sBM.ArgumentDataMember = sXColName
                sBM.ValueDataMembers(0) = "BM"
                sBM.ValueScaleType = ScaleType.Numerical
                sBM.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                sBM.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
                ccC.Series.Add(sBM)
            End If


            Dim diagram As XYDiagram = TryCast(ccC.Diagram, XYDiagram)
            diagram.AxisY.Title.Visibility = DevExpress.Utils.DefaultBoolean.True
            diagram.AxisY.Title.Alignment = StringAlignment.Center
            diagram.AxisY.Title.Text = "%"
            diagram.AxisY.Title.TextColor = Color.Black
            diagram.AxisY.Title.Font = New Font(Me.Font.FontFamily.Name, 10, FontStyle.Regular)

        End If

        dpC.Text = sXCaption & " Chart"

    End Sub

    ''' <summary>
    ''' arDPPrint and arPrint are parallel, and a component prints only when its panel is visible.
    ''' When the array holds more than one panel, an empty link after each component forces a page
    ''' break.
    ''' </summary>
    Private Sub ShowPreview(ByVal arDPPrint() As DockPanel, ByVal arPrint() As Object, ByVal v_sType As String)
        Dim pS As New PrintingSystem
        Dim pcLink As PrintableComponentLink
        Dim pbLink As Link


        Dim compositeLink As New CompositeLink(New PrintingSystem())
        Dim printingSystem As PrintingSystem = compositeLink.PrintingSystem


        For i = 0 To arDPPrint.Count - 1
            If arDPPrint(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then

                pcLink = New PrintableComponentLink()
                pcLink.Component = arPrint(i)
                compositeLink.Links.Add(pcLink)

                If arDPPrint.Count > 1 Then
                    pbLink = New Link()
                    AddHandler pbLink.CreateDetailArea, AddressOf Link_CreatePageBreak

                    compositeLink.Links.Add(pbLink)
                End If
            End If
        Next

        compositeLink.Margins.Right = 1
        compositeLink.Margins.Left = 1
        compositeLink.Margins.Top = 1
        compositeLink.Margins.Bottom = 1

        compositeLink.Landscape = True


        ' For type "FS" a header with fund code, simulation method and simulation period is added.
        ' Any other type prints with no header.
        Select Case v_sType
            Case "FS"
                compositeLink.RtfReportHeader = "Fund Code: " & sFundCode & vbNewLine & _
                    "Simulation Method: " & sSimName & vbNewLine & _
                    "Simulation Period: " & dtSamStartDate.ToString("dd-MMM-yyyy") & " - " & dtSamEndDate.ToString("dd-MMM-yyyy") & vbNewLine & _
                    "Value Date: " & dtSamEndDate.ToString("dd-MMM-yyyy")
        End Select
        compositeLink.CreateDocument()
        compositeLink.ShowPreview()

    End Sub

    Private Sub Link_CreatePageBreak(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' The break is inserted at the start of the empty link, so the next component begins on a
        ' new page.
        e.Graph.PrintingSystem.InsertPageBreak(0)
    End Sub

    Private Sub RefreshFPChart()
        ' The price history is fetched again from the unit pricing service on every refresh, but
        ' only while the panel is visible.
        If dpFP.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then

            Dim dtFP As New pBoAAAUPricingTrnGetFundPricesDataTable
            dtFP = UnitPricingService.GetUPFundPrices(sFundCode)

            ccFP.DataSource = Nothing
            ccFP.Series.Clear()
            Dim sBuyPrice As New Series("BuyPrice", ViewType.Line)

            ccFP.DataSource = dtFP
            sBuyPrice.ArgumentDataMember = "qValDate"
            sBuyPrice.ValueDataMembers(0) = "BuyPrice"
            sBuyPrice.ValueScaleType = ScaleType.Numerical
            ccFP.Series.Add(sBuyPrice)

            Dim chartTitle1 As New ChartTitle()
            chartTitle1.Text = sFundCode & " Unit Prices"
            chartTitle1.Alignment = System.Drawing.StringAlignment.Center
            chartTitle1.Dock = ChartTitleDockStyle.Top
            chartTitle1.EnableAntialiasing = True
            chartTitle1.Font = New Font(Me.Font.FontFamily.Name, 12, FontStyle.Regular)
            ' The titles are cleared before the new one is added so that repeated refreshes do not
            ' stack titles.
            ccFP.Titles.Clear()
            ccFP.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {chartTitle1})
        End If

    End Sub

    Private Sub GetFundReturn()
        gcFundRtn.DataSource = Nothing

        Dim dtT As New dsProRskPa.sp_GetFundTWRRDataTable
        dtT = RadarDerivativeService.GetFundTWRR(sFundCode, dtSamEndDate)

        ' sCol and sCap are parallel. Each horizon X is read from columns TWRR_X (fund) and
        ' INDEX_X (benchmark) of the single result row.
        Dim sCol() As String = {"DAY", "MTH", "YTD", "3MTH", "6MTH", "1YR", "3YR", "5YR"}
        Dim sCap() As String = {"Day", "MTD", "YTD", "3 Months", "6 Months", "1 Year", "3 Years", "5 Years"}

        ' The one-row result is turned into one row per horizon. With any other row count the grid
        ' stays empty, because it was cleared above.
        If dtT.Rows.Count = 1 Then
            Dim dtTemp As New DataTable

            If Not dtTemp.Columns.Contains("FRItems") Then
                dtTemp.Columns.Add("FRItems", GetType(String))
                dtTemp.Columns("FRItems").DefaultValue = ""
            End If
            If Not dtTemp.Columns.Contains("Fund") Then
                dtTemp.Columns.Add("Fund", GetType(Double))
                dtTemp.Columns("Fund").DefaultValue = 0
            End If

            If Not dtTemp.Columns.Contains("BM") Then
                dtTemp.Columns.Add("BM", GetType(Double))
                dtTemp.Columns("BM").DefaultValue = 0
            End If

            For x = 0 To sCol.Count - 1
                Dim drt As DataRow = dtTemp.NewRow
                drt("FRItems") = sCap(x)
                drt("Fund") = dtT(0)("TWRR_" & sCol(x))
                drt("BM") = dtT(0)("INDEX_" & sCol(x))
                dtTemp.Rows.Add(drt)
            Next
            gcFundRtn.DataSource = dtTemp
        End If

    End Sub

    Private Sub RunDeepMining()
        ' Runs only when holdings are loaded. The product type, target percentage and top count
        ' come straight from the editors.
        If DTFA.Rows.Count > 0 Then

            Dim dtDM As dsProRskPa.spFADeepMiningDataTable
            dtDM = RadarDerivativeService.RunDeepMining(sFundCode, dtSamEndDate, cmbProductType.EditValue, calcTargetPerc.EditValue, calcTop.EditValue)

            gcDM.DataSource = Nothing
            gcDM.DataSource = dtDM
            gvDM.BestFitColumns()
        End If
    End Sub

    ''' <summary>
    ''' Joins the stock codes with "|" in row order, for example "A|B|C", and returns an empty
    ''' string when there are no rows. A blank first code adds no separator, so codes "", "X" give
    ''' "X", while "A", "" give "A|".
    ''' </summary>
    Private Function GetDTStockCodeList() As String
        Dim sSCode As String = ""
        For x = 0 To DTFA.Rows.Count - 1
            If sSCode = "" Then
                sSCode = DTFA(x)("qStockCode")
            Else
                sSCode = sSCode + "|" + DTFA(x)("qStockCode")
            End If
        Next
        Return sSCode
    End Function

#End Region


End Class
