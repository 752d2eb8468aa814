' Shows one equity holding passed in as a row and previews its impairment as a single-row grid,
' worked out from the entered realised gain or loss, exchange rate and price. The constructor sets
' the captions, copies the row into the editors, builds the result table's columns and then
' computes the first preview. Editing the rate or the gain or loss, or leaving the gain or loss
' box, recomputes the preview. Save sends the entered values to the transaction service and closes
' the form.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Public Class FormEQTImpairment
    ''' <summary>
    ''' DR must be set before AssignValue and GetImpairmentResult because both read it, and the
    ''' table's columns must exist before GetImpairmentResult fills its row.
    ''' </summary>
    Sub New(ByVal v_DR As DataRow)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.CenterToScreen()
        ApplyUIText()
        DR = v_DR
        AssignValue()
        'Define DataTable
        sCol = "UnitFaceValue,Double,0|CostSC,Double,0|CostSCA,Double,0|RealisedGnLSC,Double,0|CostFC,Double,0|CostFCA,Double,0|RealisedGnLFC,Double,0|RealisedFX,Double,0"
        ' The eight column names here must match the fields GetImpairmentResult writes into DR1.
        ModClientUtility.QuickDTColumn(DT, sCol)
        DT.TableName = "ImpairResult"
        GetImpairmentResult()
    End Sub

    ''' <summary>
    ''' All captions and tooltips come from MainMdl.MYLanguage, so the form shows whichever language
    ''' is loaded there.
    ''' </summary>
    Public Sub ApplyUIText()

        With MainMdl.MYLanguage
            LbTitle.Text = .Hdr_EquityImpairment
            grpEqtImpairDetail.Text = .Hdr_EquityImpairmentDetails
            Me.Text = .Hdr_EquityImpairment

            LblFundCode.Text = .Lbl_FundCode
            LblStockCode.Text = .Lbl_StockCode
            LblStockName.Text = .Lbl_StockName

            LblImpairtmentDate.Text = .Lbl_ImpairtmentDate
            LblExchangeRate.Text = .Lbl_ExchangeRate
            LblStockCurr.Text = .Lbl_StockCurrency
            LblPriceCurr.Text = .Lbl_Price
            LblAccDate.Text = .Lbl_AccountingDate
            ' Apply to Control
            btnSaveImpair.Text = MainMdl.MYLanguage.Btn_Save
            btnCancelImpair.Text = MainMdl.MYLanguage.Btn_Cancel

            gccUFV.Caption = .Col_UnitFaceValue
            gccCostSCB4.Caption = .Col_CostSCBefore
            gccCostSCA.Caption = .Col_CostSCAfter
            gccCostFCB4.Caption = .Col_CostFCBefore
            gccCostFCA.Caption = .Col_CostFCAfter
            gccRealiseGnLSC.Caption = .Col_RealisedGnLSC
            gccRealisedGnLFC.Caption = .Col_RealisedGnLFC
            gccRealisedFX.Caption = .Str_FxRealisedGain

            'Apply ToolTipsTitle
            calcExchgRate.SuperTip = ModClientUtility.GetSuperTips(.Stt_ExchangeRate, .Stc_ExchangeRate)
            calcRealisedGnL.SuperTip = ModClientUtility.GetSuperTips(.Stt_RealisedGnL, .Stc_RealisedGnL)
            btnSaveImpair.SuperTip = ModClientUtility.GetSuperTips(.Stt_SaveImpairment, .Stc_SaveImpairment)
            btnCancelImpair.SuperTip = ModClientUtility.GetSuperTips(.Stt_CancelImpairment, .Stc_CancelImpairment)
            calcPriceCurr.SuperTip = ModClientUtility.GetSuperTips(.Stt_Price, .Stc_Price)
            calcExchgRate.SuperTip = ModClientUtility.GetSuperTips(.Stt_ExchangeRate, .Stc_ExchangeRate)
            dtpAccDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)
        End With

    End Sub

    ''' <summary>
    ''' The starting gain or loss is market value minus cost, both in SC. For example, a market
    ''' value of 800 against a cost of 1000 gives -200. Both date pickers start from HistoryDate.
    ''' </summary>
    Public Sub AssignValue()

        LbSubTitle.Text = MainMdl.MYLanguage.Lbl_MasterID + " " & DR("qMasterID")
        LblFundCodeDesc.Text = DR("qFundCode")
        LblStockCodeDesc.Text = DR("qStockCode")
        LblStockNameDesc.Text = DR("StockName")

        LblStockCurrDesc.Text = DR("StockCurrency")
        LblRealiseGnL.Text = MainMdl.MYLanguage.Lbl_RealisedGnLSC

        dtpImpairDate.EditValue = DR("HistoryDate")
        dtpAccDate.EditValue = DR("HistoryDate")

        calcExchgRate.Value = DR("ExchgRate")
        calcRealisedGnL.Value = CDec(DR("MarketValueSC") - DR("CostSC"))
        calcPriceCurr.Value = DR("PriceCurr")

    End Sub

    ''' <summary>
    ''' The result table is rebuilt to hold exactly one row on each call. For example, with CostSC
    ''' 1000, a gain or loss of -200, a rate of 4 and CostFC 260: CostSCA is 800, CostFCA is 260 -
    ''' 50 = 210, RealisedGnLFC is (800 - 1000) / 4 = -50, and RealisedFX is (210 - 260) - (-50) =
    ''' 0. RealisedFX is therefore only the rounding difference between the two FC routes.
    ''' </summary>
    Private Sub GetImpairmentResult()

        ' *** Remove Existing data before pulling new data. Very Important!!!
        gcEqtImpairment.DataSource = Nothing
        ' *** Define Table
        DT.Rows.Clear()
        DR1 = DT.NewRow()
        DR1("UnitFaceValue") = DR("UnitFaceValue")
        DR1("CostSC") = DR("CostSC")
        DR1("CostSCA") = DR("CostSC") + calcRealisedGnL.Value
        DR1("RealisedGnLSC") = calcRealisedGnL.Value
        DR1("CostFC") = DR("CostFC")
        DR1("CostFCA") = DR1("CostFC") + Math.Round(calcRealisedGnL.Value / calcExchgRate.Value, 2, MidpointRounding.AwayFromZero)
        DR1("RealisedGnLFC") = Math.Round((DR1("CostSCA") - DR1("CostSC")) / calcExchgRate.Value, 2, MidpointRounding.AwayFromZero)
        DR1("RealisedFX") = Math.Round((DR1("CostFCA") - DR1("CostFC")) - DR1("RealisedGnLFC"), 2, MidpointRounding.AwayFromZero)

        DT.Rows.Add(DR1)
        ' Rebinding after the grid was cleared makes it show the new row, and BestFitColumns
        ' resizes the columns to the new values.
        gcEqtImpairment.DataSource = DT
        gvEqtImpairment.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Negative gains or losses show in red. The preview is recomputed only when the gain or loss,
    ''' the rate and the price are all non-zero.
    ''' </summary>
    Private Sub calcEdit_EditValueChanged(sender As Object, e As EventArgs) Handles calcExchgRate.EditValueChanged, calcRealisedGnL.EditValueChanged
        Try
            If sender.name = "calcRealisedGnL" Then

                If calcRealisedGnL.Value < 0 Then
                    calcRealisedGnL.ForeColor = Color.Red
                Else
                    calcRealisedGnL.ForeColor = Color.Black
                End If
            End If

            If calcRealisedGnL.Value <> 0 And calcExchgRate.Value <> 0 And calcPriceCurr.Value <> 0 Then
                GetImpairmentResult()
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Nothing is posted unless the validation provider dvp passes. The call records an "SX"
    ''' transaction for this fund, stock and master ID, using the entered rate, gain or loss, price
    ''' and dates.
    ''' </summary>
    Private Sub btnSaveImpair_Click(sender As Object, e As EventArgs) Handles btnSaveImpair.Click

        Try
            If dvp.Validate Then
                TransactionService.UpdateEqtTransaction("", "SX", DR("qFundCode"), DR("qStockCode"), dtpImpairDate.EditValue,
                    Convert.ToDouble(calcExchgRate.Value), 0, Convert.ToDouble(calcRealisedGnL.Value), "N/A",
                    0, 0, 0, 0, 0, "N/A", 0, dtpAccDate.EditValue, "NO", Convert.ToDouble(calcPriceCurr.Value),
                    "Equity Impairment", Date.Now, SecurityManager.CurrentUser.U_ID, True, dtpAccDate.EditValue,
                    0, "", "", "", 0, 0, 0, 0, "", CDate("01-JAN-3000"), 2, 0, 1, False,
                    0, 0, 0, 0, 0, 0, 0, 0, 0, CDate("01-JAN-3000"), "", 0, "", DR("qMasterID"),
                    False, "", 0, "", "DF")

                MessageBox.Show(MainMdl.MYLanguage.Str_ProcessDoneRollEqt, MainMdl.MYLanguage.Hdr_EquityImpairment,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    Private Sub btnCancelImpair_Click(sender As Object, e As EventArgs) Handles btnCancelImpair.Click
        Try
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box with a non-zero gain or loss overwrites the price. For example, -200 plus a
    ''' CostSC of 1000, divided by 100 units, gives 8.
    ''' </summary>
    Private Sub calcRealisedGnL_LostFocus(sender As Object, e As EventArgs) Handles calcRealisedGnL.LostFocus
        Try

            If calcRealisedGnL.Value <> 0 Then
                ' ***calculate  UnitPrice qCurPrice=(RealisedGnLSC+CostSC)/UnitFaceValue
                calcPriceCurr.Value = CDec((calcRealisedGnL.Value + DR("CostSC")) / DR("UnitFaceValue"))
                GetImpairmentResult()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' DR is the source row from the caller. DR1 is the single preview row that GetImpairmentResult
    ''' rebuilds in DT on each call.
    ''' </summary>
    Private DR, DR1 As DataRow
    Private DT As New DataTable, sCol As String

End Class
