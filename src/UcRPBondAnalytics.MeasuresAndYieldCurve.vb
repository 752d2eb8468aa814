' Computes bond analytics summary figures and draws the benchmark yield curve for the bond
' analytics control. CalcWAvgBAMeasure turns pre-weighted column sums into a weighted average for
' a chosen measure label. GetBHReturn aggregates holding-period returns from DTBA into Fund and T1
' rows of DTBHR, annualises them and binds the result to gcBHR. RefreshYCChart fetches start and
' end yields from the derivative service and plots them in ccYC.
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraCharts
Imports C = DevExpress.Utils.DefaultBoolean
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenHoldingManager
Imports DevExpress.Utils.Svg
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Divides the sum of a measure column by the sum of a weight column, both named by prefixing
    ''' v_sT. With v_sT "Fund", the cost yield is Sum(FundPYTM) / Sum(FundT) * 100. The percentage
    ''' measures are scaled by 100, while tenor and modified duration are not, and an unrecognised
    ''' label gives 0.
    ''' </summary>
    Private Function CalcWAvgBAMeasure(ByVal v_DT As DataTable, ByVal v_sT As String, ByVal v_sAnalytics As String) As Double
        Dim l_Result As Double = 0

        Select Case v_sAnalytics
            Case "Avg. Cost YTM (%)"
                l_Result = ((v_DT.Compute("Sum(" & v_sT & "PYTM)", "")) / (v_DT.Compute("Sum(" & v_sT & "T)", ""))) * 100
            Case "Avg. Valn YTM (%)"
                l_Result = ((v_DT.Compute("Sum(" & v_sT & "VYTM)", "")) / (v_DT.Compute("Sum(" & v_sT & "T)", ""))) * 100
            Case "Avg. Tenor (yrs)"
                l_Result = ((v_DT.Compute("Sum(" & v_sT & "Tenor)", "")) / (v_DT.Compute("Sum(" & v_sT & "T)", "")))
            Case "Avg. Coupon (%)"
                l_Result = ((v_DT.Compute("Sum(" & v_sT & "Coupon)", "")) / (v_DT.Compute("Sum(" & v_sT & "T)", ""))) * 100
            Case "Avg. M. Duration"
                l_Result = ((v_DT.Compute("Sum(" & v_sT & "MDur)", "")) / (v_DT.Compute("Sum(" & v_sT & "T)", "")))
            Case Else
                l_Result = 0

        End Select
        Return l_Result
    End Function

    Private Sub GetBHReturn()
        Dim sArray() As String

        gcBHR.DataSource = Nothing
        If DTBA.Rows.Count > 0 Then
            sArray = {"Fund", "T1"}
            ' CalcCoupFVNRtn runs before the query below, which reads the BHRM columns of DTBA.
            CalcCoupFVNRtn()
            Dim DTBHRTemp As New DataTable

            ' For each qMasterID, each horizon's return is summed twice: once weighted by
            ' PercMVNAV for the fund and once weighted by T1. The totals of both weights are kept
            ' alongside.
            Dim qBH = From BA In DTBA
                      Group By qMasterID = BA.qMasterID
                      Into FundRM3 = Sum(BA.BHRM3 * BA.PercMVNAV),
                          T1RM3 = Sum(BA.BHRM3 * BA.T1),
                          FundRM6 = Sum(BA.BHRM6 * BA.PercMVNAV),
                          T1RM6 = Sum(BA.BHRM6 * BA.T1),
                          FundRM9 = Sum(BA.BHRM9 * BA.PercMVNAV),
                          T1RM9 = Sum(BA.BHRM9 * BA.T1),
                          FundRM12 = Sum(BA.BHRM12 * BA.PercMVNAV),
                          T1RM12 = Sum(BA.BHRM12 * BA.T1),
                          FundRM24 = Sum(BA.BHRM24 * BA.PercMVNAV),
                          T1RM24 = Sum(BA.BHRM24 * BA.T1),
                          FundRM36 = Sum(BA.BHRM36 * BA.PercMVNAV),
                          T1RM36 = Sum(BA.BHRM36 * BA.T1),
                          FundT = Sum(BA.PercMVNAV),
                          T1T = Sum(BA.T1)

            Dim qBH1 = From BH In qBH
                       Select BH.FundRM3, BH.T1RM3,
                           BH.FundRM6, BH.T1RM6,
                           BH.FundRM9, BH.T1RM9,
                           BH.FundRM12, BH.T1RM12,
                           BH.FundRM24, BH.T1RM24,
                           BH.FundRM36, BH.T1RM36,
                           BH.FundT, BH.T1T

            ' The grouped sums become a plain table so that DataTable.Compute can total them by
            ' column name below.
            DTBHRTemp = EQToDataTable(qBH1)
            DTBHR.Clear()
            Dim row As DataRow
            For i = 0 To sArray.Count - 1
                row = DTBHR.NewRow
                row("BHRItems") = sArray(i)
                For j = 0 To arBHT.Count - 1
                    ' Column names are built from the sArray prefix and the arBHT entry, so each
                    ' arBHT entry must match a column suffix, such as 3 in FundRM3. Summed
                    ' weighted returns over summed weights give the weighted-average period return
                    ' across all groups.
                    row("BHRM" & arBHT(j)) = DTBHRTemp.Compute("Sum(" & sArray(i) & "RM" & arBHT(j) & ")", "") / DTBHRTemp.Compute("Sum(" & sArray(i) & "T" & ")", "")
                    ' Annualises the period return by compounding with exponent 12 / months. A
                    ' 3-month return of 0.02 becomes 1.02^4 - 1 ≈ 0.0824, and a 24-month return of
                    ' 0.10 becomes 1.10^0.5 - 1 ≈ 0.0488.
                    row("BHRM" & arBHT(j)) = ((1 + row("BHRM" & arBHT(j))) ^ (12 / CInt(arBHT(j)))) - 1
                Next
                DTBHR.Rows.Add(row)
            Next
            gcBHR.DataSource = DTBHR
            gvBHR.BestFitColumns()
        End If
    End Sub

    Private Sub RefreshYCChart()
        ' Nothing is fetched or redrawn while the yield-curve dock panel is hidden.
        If dpYC.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then
            Dim DTYieldCurve As New dsProRskPa.pGetYieldCurveByDateDataTable
            Dim PlotSeriesS As Series
            Dim PlotSeriesE As Series
            Dim XyD As XYDiagram

            DTYieldCurve = FendarenServices.RadarDerivativeService.GetYieldCurveByDate(dtpStartDate.EditValue, dtpEndDate.EditValue, cmbBenchmarkCode.EditValue)

            ' The old binding and series are cleared first, so repeated refreshes do not stack the
            ' two series from earlier calls.
            ccYC.DataSource = Nothing
            ccYC.Series.Clear()

            PlotSeriesS = New Series("StartYield", ViewType.Line)
            PlotSeriesE = New Series("EndYield", ViewType.Line)

            ' Both series share the one table, each taking TenorYr as its numeric x value and
            ' StartYield or EndYield as y. Their legends show the two selected dates.
            ccYC.DataSource = DTYieldCurve
            PlotSeriesS.ArgumentDataMember = "TenorYr"
            PlotSeriesS.ValueDataMembers(0) = "StartYield"
            PlotSeriesS.LegendText = CDate(dtpStartDate.EditValue).ToString("dd-MMM-yyyy")
            PlotSeriesS.ValueScaleType = ScaleType.Numerical

            PlotSeriesE.ArgumentDataMember = "TenorYr"
            PlotSeriesE.ValueDataMembers(0) = "EndYield"
            PlotSeriesE.LegendText = CDate(dtpEndDate.EditValue).ToString("dd-MMM-yyyy")
            PlotSeriesE.ValueScaleType = ScaleType.Numerical

            ccYC.Series.Add(PlotSeriesS)
            ccYC.Series.Add(PlotSeriesE)

            Dim ct1 As ChartTitle = New ChartTitle()
            ct1.Text = cmbBenchmarkCode.EditValue + " Yield Curve"
            ct1.Alignment = StringAlignment.Center
            ct1.Dock = ChartTitleDockStyle.Top
            ct1.EnableAntialiasing = True
            ct1.Font = New Font(Font.FontFamily.Name, 12, FontStyle.Regular)

            ccYC.Titles.Clear()
            ccYC.Titles.AddRange(New ChartTitle() {ct1})
            ' The axis titles are set through the chart's XY diagram, reached by casting
            ' ccYC.Diagram.
            XyD = TryCast(ccYC.Diagram, XYDiagram)

            XyD.AxisY.Title.Visibility = C.True
            XyD.AxisY.Title.Alignment = StringAlignment.Center
            XyD.AxisY.Title.Text = "YTM %"
            XyD.AxisY.Title.TextColor = Color.Black
            XyD.AxisY.Title.Font = New Font(Font.FontFamily.Name, 10, FontStyle.Regular)

            XyD.AxisX.Title.Visibility = C.True
            XyD.AxisX.Title.Alignment = StringAlignment.Center
            XyD.AxisX.Title.Text = "Tenor (yr.)"
            XyD.AxisX.Title.TextColor = Color.Black
            XyD.AxisX.Title.Font = New Font(Font.FontFamily.Name, 10, FontStyle.Regular)
        End If

    End Sub

End Class
