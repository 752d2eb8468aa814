' Builds and saves trade instructions for the fund in two target columns, T1 and T2, all working
' on the shared DTFA table. Rebalance takes the capital typed in txtCapitalInOut and subtracts the
' cost of Flag = 1 rows. It spreads what is left over Flag = 0 non-cash rows by their PercMVNAV
' weight and puts the remainder on the Cash row. UpdateInvAmt shows the same per-column totals in
' labels. SaveInstruction turns the checked, changed rows into PENDING instructions, sends them in
' one service call, and then clears both checkbox columns.
Imports System.Math
Imports DevExpress.Scripts
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraPivotGrid
Imports FendarenCommonLib.Framework
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative.dsProRskPa
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenFo
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager
Imports FendarenControls


Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each qualifying stock yields one row per target column, so a stock checked and changed in
    ''' both T1 and T2 produces two instructions, each with its own run number.
    ''' </summary>
    Private Function SaveInstruction()
        Dim DTT As New FoAAAInstructionTrnDataTable
        Dim DTR As FoAAAInstructionTrnRow
        Dim arrT As String() = New String() {"T1", "T2"}
        Dim LoopT As Integer = 0

        For i As Integer = 0 To DTFA.Rows.Count - 1
            For LoopT = 0 To arrT.Count - 1  'Only Arr Size 2 (T1/T2)
                If DTFA(i).Item(arrT(LoopT) & "UFVChg") <> 0 And DTFA(i).Item("qStockCode") <> "Cash" And DTFA(i).Item("Chk" & arrT(LoopT)) = True Then
                    DTR = DTT.NewFoAAAInstructionTrnRow
                    DTR.qInstructionID = FendarenServices.UtilityService.GetFendarenRunNo("INS")
                    DTR.qRepresentativeID = ""
                    DTR.qProductType = DTFA(i).qProductType

                    ' The sign of the unit change picks the side: for BND a positive change gives
                    ' BP and a negative one BS, otherwise SP or SS. Unit keeps the sign, so sell
                    ' instructions carry negative units.
                    If DTFA(i).Item(arrT(LoopT) & "UFVChg") > 0 Then
                        DTR.qTrnCode = IIf(DTFA(i).qProductType = "BND", "BP", "SP")
                    Else
                        DTR.qTrnCode = IIf(DTFA(i).qProductType = "BND", "BS", "SS")
                    End If

                    DTR.TradeDate = dtBizDate
                    DTR.SettleDate = dtBizDate
                    DTR.qFundCode = sFundCode
                    DTR.qStockCode = CStr(DTFA(i).Item("qStockCode"))
                    DTR.qCPCode = "N/A"
                    DTR.Unit = DTFA(i).Item(arrT(LoopT) & "UFVChg")
                    DTR.Price = CDbl(DTFA(i).Item("PriceCurr"))
                    DTR.Remark = ""
                    DTR.Status = "PENDING"
                    DTR.PlacedVia = ""
                    DTR.Created_TimeStamp = FendarenServices.UtilityService.g_dtSysNow
                    DTR.Created_User = SecurityManager.CurrentUser.U_ID
                    ' A far-future date with user "N/A" fills the cancel and execute fields while
                    ' the instruction is still pending.
                    DTR.Cancelled_TimeStamp = CDate("01-Jan-3000")
                    DTR.Cancelled_User = "N/A"
                    DTR.Executed_TimeStamp = CDate("01-Jan-3000")
                    DTR.Executed_User = "N/A"
                    DTR.Email_Status = ""
                    DTT.Rows.Add(DTR)
                End If
            Next
        Next

        ' When nothing qualifies, no service call is made and the checkboxes keep their state.
        If DTT.Rows.Count > 0 Then
            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(DTT)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ResetCheckItems("T1")
            ResetCheckItems("T2")
        Else
            MessageBox.Show("No Order(s) Detected!", "No Orders", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function

    ''' <summary>
    ''' Clears one Chk column for every row, then AcceptChanges commits the edits so the rows are no
    ''' longer marked modified.
    ''' </summary>
    Private Function ResetCheckItems(ByVal v_sT As String)
        For i As Integer = 0 To DTFA.Rows.Count - 1
            DTFA(i).Item("Chk" & v_sT) = False
        Next
        DTFA.AcceptChanges()
    End Function

    ''' <summary>
    ''' With v_bALL True, every Flag = 0 non-cash row is checked and allocated to. With False, only
    ''' rows already checked in that column are allocated to.
    ''' </summary>
    Private Sub Rebalance(ByVal v_bALL As Boolean, ByVal v_sT As String)
        If DTFA.Rows.Count > 0 Then
            DTFA.DefaultView.RowFilter = String.Empty
            DTFA.AcceptChanges()

            Dim dCapFund As Double = txtCapitalInOut.Text
            Dim dLongTotal As Double = 0
            Dim sFilterString As String = ""
            Dim dTotalPercMVNAV As Double = 0
            Dim dT2 As Double = 0

            For i As Integer = 0 To DTFA.Rows.Count - 1
                If DTFA(i).Item("Flag") = 1 And DTFA(i).Item(v_sT & "UFVChg") <> 0 Then
                    ' Cost of a Flag = 1 row is units × PriceCurr / ExchgRate, scaled by 0.01 for
                    ' BND and rounded to cents. For example, 1000 BND units at 98.5 with rate 1
                    ' gives 985.00.
                    dLongTotal += Round(DTFA(i).Item(v_sT & "UFVChg") * DTFA(i).PriceCurr / DTFA(i).ExchgRate * IIf(DTFA(i).qProductType = "BND", 0.01, 1), 2, MidpointRounding.AwayFromZero)
                End If
            Next

            dCapFund = dCapFund - dLongTotal

            If v_bALL = False Then
                sFilterString = "Chk" & v_sT & " = True And Flag = 0 And qStockCode <> 'Cash'"
            Else
                sFilterString = "Flag = 0 And qStockCode <> 'Cash'"
            End If

            ' Compute returns DBNull when no row matches the filter. The weight total then becomes
            ' 0 and the allocation below is skipped.
            If DTFA.Compute("Sum(PercMVNAV)", sFilterString).Equals(DBNull.Value) Then
                dTotalPercMVNAV = 0
            Else
                dTotalPercMVNAV = DTFA.Compute("Sum(PercMVNAV)", sFilterString)
            End If

            ' Every Flag = 0 non-cash row is zeroed first, even unchecked ones, so a partial
            ' rebalance also wipes earlier changes on unchecked rows.
            For i As Integer = 0 To DTFA.Rows.Count - 1
                If DTFA(i).Item("qStockCode") <> "Cash" And DTFA(i).Item("Flag") = 0 Then
                    If DTFA(i).Item("Flag") = 0 Then
                        DTFA(i).Item(v_sT & "UFVChg") = 0
                    End If

                    If v_bALL = True Then
                        DTFA(i).Item("Chk" & v_sT) = True
                    End If

                    If DTFA(i).Item("Chk" & v_sT) = True And DTFA(i).Item("Flag") = 0 And Not dTotalPercMVNAV = 0 Then
                        ' Units = Floor(weight share × capital / unit value / iRoundValue) ×
                        ' iRoundValue. Example: weight 10 of 40 with capital 100000 gives 25000.
                        ' At a unit value of 50 that is 500 units, and with iRoundValue 100 the
                        ' result stays 500. Capital of 96000 gives 480, which floors to 400.
                        DTFA(i).Item(v_sT & "UFVChg") = Floor((DTFA(i).Item("PercMVNAV") / dTotalPercMVNAV * dCapFund) / (DTFA(i).MarketValueFC / DTFA(i).UnitFaceValue) / iRoundValue) * iRoundValue
                        ' dT2 adds up the value actually allocated after rounding, so leftovers
                        ' from the floor go to Cash.
                        dT2 += Round(DTFA(i).Item(v_sT & "UFVChg") * (DTFA(i).MarketValueFC / DTFA(i).UnitFaceValue), 2, MidpointRounding.AwayFromZero)
                        DTFA(i).Item(v_sT) = RecalcTPerc(DTFA(i), v_sT)
                    End If
                End If
            Next

            For i As Integer = 0 To DTFA.Rows.Count - 1
                If DTFA(i).Item("qStockCode") = "Cash" Then
                    ' Cash takes the capital not deployed to stocks, including rounding leftovers.
                    DTFA(i).Item(v_sT & "UFVChg") = dCapFund - dT2
                    DTFA(i).Item(v_sT) = RecalcTPerc(DTFA(i), v_sT)
                End If
            Next

            GetRiskMeasure()
            LoadOthFAData()
        End If

    End Sub

    ''' <summary>
    ''' Fills the new, existing and cash labels for T1 and T2, using the same pricing formulas as
    ''' Rebalance.
    ''' </summary>
    Private Sub UpdateInvAmt()
        Dim arrT As String() = New String() {"T1", "T2"}
        Dim arrNew() As Object = New Object() {lblNewInvAmtT1, lblNewInvAmtT2}
        Dim arrEx() As Object = New Object() {lblExInvAmtT1, lblExInvAmtT2}
        Dim arrCash() As Object = New Object() {lblCashBalAmtT1, lblCashBalAmtT2}

        Dim dAmt As Double = txtCapitalInOut.Text
        Dim dNewAmt As Double = 0
        Dim dExAmt As Double = 0

        For LoopT As Integer = 0 To arrT.Length - 1
            dNewAmt = 0
            dExAmt = 0

            For i As Integer = 0 To DTFA.Rows.Count - 1
                If DTFA(i).Item("Flag") = 0 And DTFA(i).Item(arrT(LoopT) & "UFVChg") <> 0 And DTFA(i).Item("qStockCode") <> "Cash" Then
                    ' Flag = 0 rows are valued at MarketValueFC / UnitFaceValue per unit, while
                    ' Flag = 1 rows below use PriceCurr / ExchgRate.
                    dExAmt += Round(DTFA(i).Item(arrT(LoopT) & "UFVChg") * (DTFA(i).MarketValueFC / DTFA(i).UnitFaceValue), 2, MidpointRounding.AwayFromZero) 'Cash
                End If
            Next

            For i As Integer = 0 To DTFA.Rows.Count - 1
                If DTFA(i).Item("Flag") = 1 And DTFA(i).Item(arrT(LoopT) & "UFVChg") <> 0 Then
                    dNewAmt += Round(DTFA(i).Item(arrT(LoopT) & "UFVChg") * DTFA(i).PriceCurr / DTFA(i).ExchgRate * IIf(DTFA(i).qProductType = "BND", 0.01, 1), 2, MidpointRounding.AwayFromZero) '-ve = overdraft
                End If
            Next

            arrNew(LoopT).Text = FormatNumber(dNewAmt, 2)
            arrEx(LoopT).Text = FormatNumber(dExAmt, 2)
            ' With zero capital entered, the cash balance shows 0 instead of the negative of the
            ' planned spend.
            arrCash(LoopT).Text = FormatNumber(IIf(dAmt = 0, 0, dAmt - dExAmt - dNewAmt), 2)
        Next

    End Sub

    ''' <summary>
    ''' Sets one Chk column to the given value on every row and commits, without recomputing any
    ''' amounts.
    ''' </summary>
    Private Sub SelectAll(ByVal v_sT As String, ByVal v_bCheckALL As Boolean)
        For i As Integer = 0 To DTFA.Rows.Count - 1
            DTFA(i).Item("Chk" & v_sT) = v_bCheckALL
        Next
        DTFA.AcceptChanges()
    End Sub


End Class
