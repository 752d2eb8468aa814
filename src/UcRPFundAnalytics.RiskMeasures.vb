' Builds the risk-measure grid: daily stock returns are fetched for the holdings in DTFA, weighted
' into Fund, T1 and T2 portfolio returns per date, and reduced to one figure for each entry in
' sAnalytics. The per-date table has columns with suffix D (return minus index return) and suffix
' I (return times index return). CalcRiskMeasure finds those columns by adding the suffix to the
' name it is given. The filled DTRM table is then bound to gcRiskMeasure, and the chart is
' refreshed.
Imports System.Data.SqlClient
Imports FendarenOneCommon.FendarenCommon
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraCharts
Imports DevExpress.Office.Utils
Imports DevExpress.Utils.Extensions
Imports Ionic.Zip
Imports DevExpress.XtraPrinting

Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub GetRiskMeasure()
        If DTFA.Rows.Count <= 0 Then Exit Sub
        DTRTN = New FendarenServiceRef.RS_RadarDerivative.dsProRskPa.pGetSimDailyStockRtnDataTable
        DTRTN = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetSimDailyStockRtn(GetDTStockCodeList)

        ' The grid is unbound before the second empty check, so a period with no returns leaves it
        ' blank rather than showing old figures.
        Me.gcRiskMeasure.DataSource = Nothing

        If DTRTN.Rows.Count <= 0 Then Exit Sub

        Dim DTTemp As New DataTable
        Dim RiskRet = From RTN In DTRTN
                      Join FA In DTFA
                            On RTN.qStockCode Equals FA.qStockCode
                      Group By ValueDate = RTN.ValueDate
                      Into FundW = Sum(RTN.StockRtn * FA.PercMVNAV),
                      T1W = Sum(RTN.StockRtn * FA.T1),
                      T2W = Sum(RTN.StockRtn * FA.T2),
                      IndexRtn = Average(RTN.IndexRtn),
                      FundT = Sum(FA.PercMVNAV),
                      T1T = Sum(FA.T1),
                      T2T = Sum(FA.T2)

        ' Each weighted sum is divided by that date's total weight, so the weights need not add to
        ' one; weights 30 and 10 on returns 1% and 3% give 0.6 / 40 = 1.5%.
        Dim RiskRet2 = From it In RiskRet
                       Select it.ValueDate, FundRtn = it.FundW / it.FundT, T1Rtn = it.T1W / it.T1T, T2Rtn = it.T2W / it.T2T, it.IndexRtn, FundRtnD = it.FundW / it.FundT - it.IndexRtn, T1RtnD = it.T1W / it.T1T - it.IndexRtn, T2RtnD = it.T2W / it.T2T - it.IndexRtn,
                       FundRtnI = it.FundW / it.FundT * it.IndexRtn, T1RtnI = it.T1W / it.T1T * it.IndexRtn, T2RtnI = it.T2W / it.T2T * it.IndexRtn

        DTTemp = EQToDataTable(RiskRet2)
        DTRM.Clear()

        Dim DR As DataRow
        For iI = 0 To sAnalytics.Count - 1
            DR = DTRM.NewRow
            DR("Analytics") = sAnalytics(iI)

            Select Case sAnalytics(iI)
                Case "Volatility"
                    ' Only Volatility and Return get a benchmark value; every other measure shows
                    ' 0 in BM.
                    DR("BM") = DTFA(0).IndexVol * 16 * 100
                Case "Return"
                    DR("BM") = DTFA(0).PeriodIndexRtn * 100
                Case Else
                    DR("BM") = 0
            End Select

            ' Diversified reads the row at index 1 of DTRM, so sAnalytics must put a measure there
            ' before Diversified. The result is the weighted average stock volatility less that
            ' row's figure.
            If sAnalytics(iI) = "Diversified" Then
                DR("Fund") = (DTFA.Compute("Sum(FStockVol)", "") / DTFA.Compute("Sum(PercMVNAV)", "")) * 16 * 100 - DTRM(1)("Fund")
                DR("T1") = (DTFA.Compute("Sum(T1StockVol)", "") / DTFA.Compute("Sum(T1)", "")) * 16 * 100 - DTRM(1)("T1")
                DR("T2") = (DTFA.Compute("Sum(T2StockVol)", "") / DTFA.Compute("Sum(T2)", "")) * 16 * 100 - DTRM(1)("T2")
            Else
                ' Beta is left unscaled; every other measure is multiplied by 100.
                DR("Fund") = CalcRiskMeasure(DTTemp, "FundRtn", sAnalytics(iI)) * IIf(sAnalytics(iI) = "Beta", 1, 100)
                DR("T1") = CalcRiskMeasure(DTTemp, "T1Rtn", sAnalytics(iI)) * IIf(sAnalytics(iI) = "Beta", 1, 100)
                DR("T2") = CalcRiskMeasure(DTTemp, "T2Rtn", sAnalytics(iI)) * IIf(sAnalytics(iI) = "Beta", 1, 100)
            End If
            DTRM.Rows.Add(DR)
        Next
        Me.gcRiskMeasure.DataSource = DTRM
        Call RefreshFAChart(0, True)
    End Sub

    Private Function CalcRiskMeasure(ByVal v_DT As DataTable, ByVal v_sT As String, ByVal v_sAnalytics As String) As Double
        CalcRiskMeasure = 0
        Select Case v_sAnalytics
            Case "Tracking Error"
                CalcRiskMeasure = v_DT.Compute("StDev(" & v_sT & "D)", "") * 16
            Case "Volatility"
                CalcRiskMeasure = v_DT.Compute("StDev(" & v_sT & ")", "") * 16
            Case "Return"
                ' Daily returns compound: 1% then -2% gives 1.01 × 0.98 − 1 = −1.02%.
                Dim TR As Double = 1
                For iI = 0 To v_DT.Rows.Count - 1
                    TR *= (1 + v_DT(iI)(v_sT))
                Next
                CalcRiskMeasure = TR - 1
            Case "Beta"
                Dim MF As Double = v_DT.Compute("Avg(" & v_sT & ")", "")
                Dim MI As Double = v_DT.Compute("Avg(IndexRtn)", "")
                Dim VI As Double = v_DT.Compute("Var(IndexRtn)", "")
                Dim SFI As Double = v_DT.Compute("Sum(" & v_sT & "I)", "")
                If VI = 0 Then Exit Function
                ' The mean of fund×index minus the product of the means is the covariance, which
                ' is divided by the index variance. A zero variance leaves the result at 0.
                CalcRiskMeasure = (SFI / v_DT.Rows.Count - MF * MI) / VI
            Case "VaR"
                ' With 250 days, VLevel is 12.5, so the 12th and 13th lowest returns are blended
                ' halfway. The clamps keep both ranks at least 1.
                Dim VLevel As Double = Math.Round(v_DT.Rows.Count * 0.05, 2, MidpointRounding.AwayFromZero)
                Dim VUR As Integer = CInt(System.Math.Ceiling(VLevel))
                Dim VDR As Integer = CInt(System.Math.Floor(VLevel))
                If VUR > v_DT.Rows.Count Then VUR = v_DT.Rows.Count - 1
                If VDR > v_DT.Rows.Count Then VDR = v_DT.Rows.Count - 1
                If VUR < 1 Then VUR = 1
                If VDR < 1 Then VDR = 1
                ' Sorting the view leaves the table's row order unchanged, so Compute and row
                ' loops in later calls are unaffected.
                v_DT.DefaultView.Sort = v_sT
                Dim VLRtn As Double = v_DT.DefaultView.ToTable.Rows(VDR - 1)(v_sT)
                Dim VURtn As Double = v_DT.DefaultView.ToTable.Rows(VUR - 1)(v_sT)
                CalcRiskMeasure = VLRtn + (VLevel - VDR) * (VURtn - VLRtn)
            Case "CVaR"
                ' VR rounds the 5% count up, so 250 days average the 13 lowest returns.
                Dim VR As Integer = CInt(System.Math.Ceiling(Math.rOUND(v_DT.Rows.Count * 0.05, 2, MidpointRounding.AwayFromZero)))
                v_DT.DefaultView.Sort = v_sT
                Dim DTSort As New DataTable

                DTSort = v_DT.DefaultView.ToTable
                Do While DTSort.Rows.Count > VR
                    DTSort.Rows.RemoveAt(VR)
                Loop

                CalcRiskMeasure = DTSort.Compute("Avg(" & v_sT & ")", "")
        End Select
    End Function

End Class
