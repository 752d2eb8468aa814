' Sizes bond trades in the DTBA table when capital is injected or withdrawn, then shows the
' resulting investment split and returns. Rebalance and Optimise both write a unit change into
' T1UFVChg, round it down to a multiple of iRoundValue, and recompute T1. Rebalance first takes
' out the capital already held by Flag = 1 rows and shares the rest by PercMVNAV weight. Optimise
' sends the rows and the DTOP group targets to an Excel workbook macro and reads the weights back.
' LoadOpTypeDetails must build DTOP for the same grouping column before Optimise runs, and
' CalcCoupFVNRtn fills the BHRM return columns that Optimise reads.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_SDFBond
Imports FendarenControls
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' When v_bALL is True, every row is ticked and every Flag = 0 row is sized; otherwise only
    ''' ticked Flag = 0 rows are sized. Example: capital 1,000,000 with Flag = 1 rows worth 200,000
    ''' leaves 800,000. A row with PercMVNAV 2 out of a sum of 10, ExchgRate 1, PriceCurr 98 and
    ''' iRoundValue 1000 gives 0.2*800,000*98/100 = 156,800, which floors to 156,000.
    ''' </summary>
    Private Sub Rebalance(ByVal v_bALL As Boolean)
        If DTBA.Rows.Count > 0 Then
            DTBA.DefaultView.RowFilter = String.Empty
            DTBA.AcceptChanges()

            ' The text converts implicitly to Double, so text that is not numeric throws here.
            Dim dNewCapital As Double = txtCapitalInOut.Text
            Dim dSumNoTradeCleanMVFC As Double = 0
            Dim sFilter As String = ""
            Dim dSumPerc As Double = 0
            Dim dTtlCapNeed As Double = 0

            ' Compute returns DBNull when no row matches, so the sum falls back to 0.
            If DTBA.Compute("Sum(CleanMVFC)", "Flag = 1").Equals(DBNull.Value) Then dSumNoTradeCleanMVFC = 0 Else dSumNoTradeCleanMVFC = DTBA.Compute("Sum(CleanMVFC)", "Flag = 1")

            ' Flag = 1 rows keep their positions, so only the remaining capital is spread across
            ' the rows that can be sized.
            dNewCapital = dNewCapital - dSumNoTradeCleanMVFC

            If v_bALL = False Then
                sFilter = "ChkT1 = True And Flag = 0"
            Else
                sFilter = "Flag = 0"
            End If

            If DTBA.Compute("Sum(PercMVNAV)", sFilter).Equals(DBNull.Value) Then dSumPerc = 0 Else dSumPerc = DTBA.Compute("Sum(PercMVNAV)", sFilter)

            For iDTBA As Integer = 0 To DTBA.Rows.Count - 1 Step 1
                ' Clearing the change first means unticked Flag = 0 rows end at zero, while Flag =
                ' 1 rows keep their existing change.
                If DTBA(iDTBA)("Flag") = 0 Then DTBA(iDTBA)("T1UFVChg") = 0

                DTBA(iDTBA)("T1") = RecalcTPerc(DTBA(iDTBA), "T1")

                If v_bALL = True Then DTBA(iDTBA)("ChkT1") = True

                ' When the weight sum is zero, no row is sized, which avoids dividing by zero.
                If DTBA(iDTBA)("ChkT1") = True And DTBA(iDTBA)("Flag") = 0 And dSumPerc <> 0 Then
                    DTBA(iDTBA)("T1UFVChg") = Math.Floor(((((DTBA(iDTBA)("PercMVNAV") / dSumPerc) * DTBA(iDTBA).ExchgRate * dNewCapital) * DTBA(iDTBA).PriceCurr) / 100) / iRoundValue) * iRoundValue
                    dTtlCapNeed = dTtlCapNeed + System.Math.Round((DTBA(iDTBA)("T1UFVChg") * DTBA(iDTBA).PriceCurr) / 100 / DTBA(iDTBA).ExchgRate, 2, MidpointRounding.AwayFromZero)
                    DTBA(iDTBA)("T1") = RecalcTPerc(DTBA(iDTBA), "T1")
                End If

            Next
            LoadOthFAData()
            GetWAvgBAMeasure()
        End If
    End Sub

    ''' <summary>
    ''' PercNewInv is each row's cost as a fraction of the full capital, not capital net of Flag = 1
    ''' rows. Example: capital 1,000,000, Flag = 1 value 200,000 and traded cost 150,000 give a cash
    ''' balance of 650,000.
    ''' </summary>
    Public Sub UpdateInvAmt()
        Dim dNewCapital As Double = txtCapitalInOut.Text
        Dim dSumNoTradeCleanMVFC As Double = 0
        Dim dSumTradeCleanMVFC As Double = 0
        Dim dSumCalPerc As Double = 0

        If DTBA.Compute("Sum(CleanMVFC)", "Flag = 1").Equals(DBNull.Value) Then dSumNoTradeCleanMVFC = 0 Else dSumNoTradeCleanMVFC = DTBA.Compute("Sum(CleanMVFC)", "Flag = 1")

        For ibA As Int32 = 0 To DTBA.Rows.Count - 1 Step 1
            If DTBA(ibA)("Flag") = 0 And DTBA(ibA)("T1UFVChg") <> 0 Then
                dSumCalPerc = 0
                ' Converts units back into base-currency cost, rounded to 2 places. Example:
                ' 156,000*98/100/1 = 152,880.
                dSumCalPerc = Math.Round(((DTBA(ibA)("T1UFVChg") * DTBA(ibA).PriceCurr) / 100) / DTBA(ibA).ExchgRate, 2, MidpointRounding.AwayFromZero)
                If dNewCapital <> 0 Then
                    DTBA(ibA)("PercNewInv") = dSumCalPerc / dNewCapital
                Else
                    DTBA(ibA)("PercNewInv") = 0
                End If
                dSumTradeCleanMVFC = dSumTradeCleanMVFC + dSumCalPerc
            Else
                DTBA(ibA)("PercNewInv") = 0
            End If

            If DTBA(ibA)("Flag") = 1 Then
                If dNewCapital <> 0 Then
                    DTBA(ibA)("PercNewInv") = DTBA(ibA).CleanMVFC / dNewCapital
                Else
                    DTBA(ibA)("PercNewInv") = 0
                End If
            End If
        Next
        lblNewInvAmt.Text = FormatNumber(dSumNoTradeCleanMVFC, 2)
        lblExInvAmt.Text = FormatNumber(dSumTradeCleanMVFC, 2)
        lblCashBalAmt.Text = FormatNumber(IIf(dNewCapital = 0, 0, dNewCapital - dSumTradeCleanMVFC - dSumNoTradeCleanMVFC), 2)
    End Sub

    ''' <summary>
    ''' v_sT picks the tick column by suffix, so "T1" updates ChkT1.
    ''' </summary>
    Private Sub SelectAll(ByVal v_sT As String, ByVal v_bCheckALL As Boolean)
        For ibA As Int32 = 0 To DTBA.Rows.Count - 1 Step 1
            DTBA(ibA)("Chk" & v_sT) = v_bCheckALL
        Next
        DTBA.AcceptChanges()
    End Sub

    ''' <summary>
    ''' For each horizon in arBHT, this fills that horizon's columns on 1,000,000 face value.
    ''' Coupons compound as an annuity, e.g. coupon 0.05, rate 0.04, tenor 2 gives
    ''' 50,000*(1.0816-1)/0.04 = 102,000. BHRM is (projected value + coupon value - CurrentMV) /
    ''' CurrentMV.
    ''' </summary>
    Private Sub CalcCoupFVNRtn()
        For iBA As Int32 = 0 To DTBA.Rows.Count - 1 Step 1
            For iArBHT As Integer = 0 To arBHT.Count - 1 Step 1
                If DTBA(iBA)("MTenorM" & arBHT(iArBHT)) >= 0 And dReinvestRate <> 0 Then
                    DTBA(iBA)("CoupFVM" & arBHT(iArBHT)) = ((1000000 * DTBA(iBA).Coupon) * ((1 + dReinvestRate) ^ DTBA(iBA)("MTenorM" & arBHT(iArBHT)) - 1)) / dReinvestRate
                    ' Price times 10,000 is the value of 1,000,000 face at a price quoted per 100,
                    ' converted by the exchange rate.
                    DTBA(iBA)("ProjCleanMVM" & arBHT(iArBHT)) = (10000 * DTBA(iBA)("ProjPriceM" & arBHT(iArBHT))) / DTBA(iBA)("ExchgRate")
                    DTBA(iBA)("BHRM" & arBHT(iArBHT)) = (DTBA(iBA)("ProjCleanMVM" & arBHT(iArBHT)) + DTBA(iBA)("CoupFVM" & arBHT(iArBHT)) - DTBA(iBA)("CurrentMV")) / DTBA(iBA)("CurrentMV")
                Else
                    DTBA(iBA)("CoupFVM" & arBHT(iArBHT)) = 0
                    ' A negative tenor or a zero rate gives no coupon value, and the projected
                    ' value becomes 1,000,000*(1 - rate*tenor).
                    DTBA(iBA)("ProjCleanMVM" & arBHT(iArBHT)) = 1000000 * (1 - (dReinvestRate * DTBA(iBA)("MTenorM" & arBHT(iArBHT))))

                    DTBA(iBA)("BHRM" & arBHT(iArBHT)) = (DTBA(iBA)("ProjCleanMVM" & arBHT(iArBHT)) + DTBA(iBA)("CoupFVM" & arBHT(iArBHT)) - DTBA(iBA)("CurrentMV")) / DTBA(iBA)("CurrentMV")
                End If
            Next
        Next
        DTBA.AcceptChanges()
    End Sub

    ''' <summary>
    ''' v_sOpType names the grouping column shared by the DTBA rows and the DTOP targets. Row 21 is
    ''' the first data row, matching the ranges cleared below.
    ''' </summary>
    Private Sub Optimise(ByVal v_sOpType As String)
        Dim iROwNumberDetail As Integer = 21
        Dim iRowNumberAgg As Integer = 21
        Dim dNewCapital As Double = txtCapitalInOut.Text

        If dNewCapital <> 0 And calcTargetPerc.EditValue <> 0 Then
            xlApp = New Excel.Application
            Try

            xlApp.Workbooks.Add(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Bond Analytics Optimisation.xlsm")

            xlApp.Sheets("Main").select()

            ' Clears rows left from earlier runs so the macro sees only this run's inputs.
            xlApp.Range("A21:D10000").ClearContents()
            xlApp.Range("J21:K100").ClearContents()

            xlApp.Range("MaxPerc").Value = calcTargetPerc.Value
            xlApp.Range("valday").Value = dtLstBizDate
            xlApp.Range("rowVAR").Value = iHolPeriod
            xlApp.Range("ReInvestRate").Value = dReinvestRate

            xlApp.Range("NewCapital").Value = dNewCapital

            For iDTBA As Integer = 0 To DTBA.Rows.Count - 1 Step 1
                Dim sStockCode = DTBA(iDTBA).qStockCode
                Dim ibMasterID = DTBA(iDTBA).qMasterID

                xlApp.Range("A" & iROwNumberDetail).Value = sStockCode
                xlApp.Range("B" & iROwNumberDetail).Value = ibMasterID
                xlApp.Range("C" & iROwNumberDetail).Value = DTBA(iDTBA)(v_sOpType)
                ' The holding period chooses which horizon's return column goes to the workbook.
                xlApp.Range("D" & iROwNumberDetail).Value = DTBA(iDTBA)("BHRM" & iHolPeriod)

                iROwNumberDetail = iROwNumberDetail + 1
            Next

            For iDTOP As Integer = 0 To DTOP.Rows.Count - 1 Step 1
                xlApp.Range("J" & iRowNumberAgg).Value = DTOP(iDTOP)(v_sOpType)
                xlApp.Range("K" & iRowNumberAgg).Value = DTOP(iDTOP)("TargetPerc")

                iRowNumberAgg = iRowNumberAgg + 1
            Next
            xlApp.Run("Optimise")

            For iDTBA As Integer = 0 To DTBA.Rows.Count - 1 Step 1
                ' Looks up each MasterID exactly in column B and returns the fifth column of the
                ' B:G range. An ID that is not found raises an error from WorksheetFunction.
                DTBA(iDTBA)("PercNewInv") = xlApp.WorksheetFunction.VLookup(DTBA(iDTBA).qMasterID, xlApp.Range("B21:G10000"), 5, 0)
                ' Uses the same floor-to-iRoundValue rule as Rebalance, but on the full capital
                ' and for every row, including Flag = 1 rows.
                DTBA(iDTBA)("T1UFVChg") = Math.Floor((((DTBA(iDTBA)("PercNewInv") * dNewCapital * DTBA(iDTBA).ExchgRate) * DTBA(iDTBA).PriceCurr) / 100) / iRoundValue) * iRoundValue
                DTBA(iDTBA)("T1") = RecalcTPerc(DTBA(iDTBA), "T1")
            Next
            xlApp.Visible = True
            Finally
            ' Runs even when a step above fails; it closes the workbook without saving and quits
            ' Excel.
            If xlApp.ActiveWorkbook IsNot Nothing Then xlApp.ActiveWorkbook.Close(False)
            xlApp.Quit()

            ReleaseObject(xlApp)
            End Try

            DTBA.AcceptChanges()
            GetWAvgBAMeasure()
            LoadOthFAData()
        Else
            MessageBox.Show("No New Injection/Withdrawal detected OR Max Target % cannot be Zero! ")
        End If
    End Sub

    ''' <summary>
    ''' Setting obj to Nothing clears only this ByVal copy; GC.Collect lets pending COM wrappers
    ''' finalise.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until a stock is chosen; the service returns matches for the fund, date,
    ''' duration, tolerance and top count.
    ''' </summary>
    Private Sub RunDeepMining()
        If sDMStockCode = "" Then Exit Sub

        DTDM = New dsProRskPa.spBADeepMiningDataTable
        DTDM = FendarenServices.RadarDerivativeService.RunBADeepMining(sFundCode, sDMStockCode, dtpEndDate.EditValue, dDMMDur, calcDurTolerance.EditValue, calcTop.EditValue)
        ' Clearing the data source first makes the grid rebind to the new table.
        gcDM.DataSource = Nothing
        gcDM.DataSource = DTDM
        gvDM.BestFitColumns()
        If DTDM.Rows.Count = 0 Then
            Dim sMessage As String = "No Record Found!"
            MessageBox.Show(sMessage, "No Records", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Builds one row per distinct value of the grouping column, with CurPerc as that group's share
    ''' of total MarketValueFC. TargetPerc starts equal to CurPerc. Example: a group worth 300 out
    ''' of 1,000 gets 0.3.
    ''' </summary>
    Private Sub LoadOpTypeDetails(ByVal v_sOpType As String)
        gcOpType.DataSource = Nothing
        DTOP = New DataTable
        Dim dTotalMV As Double = 0

        If DTBA.Rows.Count > 0 Then
            DTBA.DefaultView.RowFilter = String.Empty
            DTOP = DTBA.DefaultView.ToTable(True, v_sOpType)
            dTotalMV = DTBA.Compute("Sum(MarketValueFC)", "")

            If Not DTOP.Columns.Contains("CurPerc") Then
                DTOP.Columns.Add("CurPerc", GetType(Double))
                DTOP.Columns("CurPerc").DefaultValue = 0
            End If

            If Not DTOP.Columns.Contains("TargetPerc") Then
                DTOP.Columns.Add("TargetPerc", GetType(Double))
                DTOP.Columns("TargetPerc").DefaultValue = 0
            End If

            For i As Int32 = 0 To DTOP.Rows.Count - 1 Step 1
                If dTotalMV = 0 Then
                    DTOP(i)("CurPerc") = 0
                Else
                    ' Doubling single quotes keeps a value containing an apostrophe valid inside
                    ' the filter expression.
                    DTOP(i)("CurPerc") = DTBA.Compute("Sum(MarketValueFC)", v_sOpType & " = '" & Replace(DTOP(i)(v_sOpType), "'", "''") & "'") / dTotalMV
                End If
                DTOP(i)("TargetPerc") = DTOP(i)("CurPerc")
            Next
            ' Blank groups are only hidden in the view; they stay in DTOP.Rows, so Optimise still
            ' writes them.
            DTOP.DefaultView.RowFilter = v_sOpType & " <> '' "
            DTOP.DefaultView.Sort = v_sOpType

            gcOpType.DataSource = DTOP.DefaultView
            gvOpType.BestFitColumns()
        End If
    End Sub

    ''' <summary>
    ''' Returns one "Agency: Rating" line per row the service returns, or an empty string when it
    ''' returns none.
    ''' </summary>
    Private Function GetRankDetails(ByVal v_iRank As Double) As String
        Dim sRankDetails As String = ""
        Dim DTRank As New dsSDFBond.aaBndRatingPdfDataTable
        DTRank = FendarenServices.SDFBondService.GetBNDRatingByRank(v_iRank)

        For i As Integer = 0 To DTRank.Rows.Count - 1
            sRankDetails = sRankDetails & DTRank(i).Agency & ": " & DTRank(i).Rating & vbNewLine
        Next
        Return sRankDetails
    End Function

End Class
