' Fills a bond transaction form from two sources: an order picked in a modal order dialog, or an
' instruction table. Both paths set the trade mode, stock, dates and price, and recompute accrued
' interest through the bond service. Both then load a DataTable into the shared DTgrid field and
' bind it to gcBondPurchase. A pro-rata button spreads the entered total face value across grid
' rows by their TTLUnit share. Cell edits in the sell grid are routed through ViewCellValue.
' ForceCalc is called after the grid data has changed, in both the order path and the pro-rata
' path.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_RadarPortFolio
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports FendarenServiceRef.RS_RadarBond
Imports FendarenCommonLib.ClassCommonLib

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' The dialog's selection becomes DTgrid. A missing table, an empty one, or one without an
    ''' AccruedInt column resets the grid (only when a stock is entered) and exits. Otherwise the
    ''' first row fills the header controls, and every row is converted to positive amounts before
    ''' binding.
    ''' </summary>
    Private Sub btnBndOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBndOrder.Click
        Try
            Dim dTotalFace As Double = 0.0
            Dim oEbOrderTran As FormRBBndOrderTrans
            oEbOrderTran = New FormRBBndOrderTrans
            DTgrid = New DataTable
            Me.Cursor = Cursors.WaitCursor
            oEbOrderTran.Initialized()
            oEbOrderTran.ShowDialog()
            DTgrid = oEbOrderTran.ReturnSelectedTran
            If DTgrid Is Nothing Then
                Me.Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Return
            ElseIf DTgrid.Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Return
            ElseIf Not DTgrid.Columns.Contains("AccruedInt") Then
                Me.Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Return
            End If

            ' "Buy" selects index 0, and any other mode text selects index 1.
            CmbBndTranMode.SelectedIndex = IIf(DTgrid(0)("TranMode").ToString = "Buy", 0, 1)
            sPriceType = DTgrid(0)("OrderPriceType")
            dPriceMax = CDbl(DTgrid(0)("OrderPriceMax"))

            btnBondSave.Text = "U&pdate"
            btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)

            cmbBndStock.EditValue = DTgrid(0)("qStockCode")
            cmbBndStock.Text = DTgrid(0)("qStockCode").ToString
            ' Runs before the interest and yield calls below, which read the coupon, frequency,
            ' basis, coupon-date and maturity controls.
            LoadStockDetails(False)
            dtpValueDate.DateTime = CDate(DTgrid(0)("ValueDate"))
            dtpDealDate.DateTime = CDate(DTgrid(0)("TradeDate"))
            dtpAccDate.DateTime = dtpDealDate.DateTime
            Dim dOrderFace As Double = 0.0
            ' Face values are summed as absolute values, so negative sell amounts still add up
            ' positively. For example, -500,000 and 500,000 give 1,000,000.
            For k As Integer = 0 To DTgrid.Rows.Count - 1
                dOrderFace += Math.Abs(CDbl(DTgrid(k)("FaceValue")))
            Next
            ' The service result is per 100 face. It is scaled by the order's total face value
            ' and rounded to 2 places away from zero. For example, 1.25 on
            ' 1,000,000 gives 12,500.00.
            calcAccInt.Value = CDec(Math.Round(FendarenServiceRef.FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, _
                      dtpNCD.DateTime, CDbl(CalcCoupon.Value), CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), _
                      0, 0, dtpMaturityDt.DateTime, ConvertStrToDate("1-Jan-1999"), dtIssueDate) * _
                      dOrderFace / 100, 2, MidpointRounding.AwayFromZero))
            ' Amounts are made positive for display, and the client price is taken from the
            ' order's minimum price.
            For k As Integer = 0 To DTgrid.Rows.Count - 1
                DTgrid(k)("FaceValue") = Math.Abs(DTgrid(k)("FaceValue"))
                DTgrid(k)("AccruedInt") = Math.Abs(DTgrid(k)("AccruedInt"))
                DTgrid(k)("Proceed") = Math.Abs(DTgrid(k)("Proceed"))
                DTgrid(k)("AllocateUnit") = Math.Abs(DTgrid(k)("AllocateUnit"))
                DTgrid(k)("PricetoClient") = DTgrid(k)("OrderPriceMin")
                ' A stored yield of zero is treated as no yield, so one is derived from
                ' PricetoClient. Index 0 of cmbLongTerm uses the short-term formula; any other
                ' index uses the full bond yield with coupon and frequency.
                If DTgrid(k)("Yield") = 0 Then
                    If cmbLongTerm.SelectedIndex = 0 Then
                        DTgrid(k)("YieldtoClient") = FendarenServiceRef.FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, _
                                 dtpMaturityDt.DateTime, CInt(txtExcelBasis.Text), CDbl(DTgrid(k)("PricetoClient")))
                    Else
                        DTgrid(k)("YieldtoClient") = FendarenServiceRef.FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, _
                                     dtpMaturityDt.DateTime, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), CDbl(CalcCoupon.Value), CDbl(DTgrid(k)("PricetoClient")), False)
                    End If
                Else
                    DTgrid(k)("YieldtoClient") = DTgrid(k)("Yield")
                End If
                ' Sums the face values after they have been made absolute, so TxtTotalFaceValue
                ' agrees with dOrderFace.
                dTotalFace += DTgrid(k)("FaceValue")
            Next

            TxtTotalFaceValue.Text = dTotalFace
            LoadCmbCtrl(cmbCounterParty, DTgrid(0)("qCPCode"))
            cmbCounterParty.Text = DTgrid(0)("qCPCode").ToString

            ' bWSFlag picks which stored price and yield are used. The yield is first recomputed
            ' from the price. A nonzero stored yield then overwrites CalcBuyYield, so the order of
            ' these calls matters.
            If bWSFlag = True Then
                calcPriceCalc.Value = CDec(DTgrid(0)("OrderWSPrice"))
                RecalcPriceYield()
                RecalcMarginPriceYield()
                If DTgrid(0)("OrderWSYield") <> 0 Then
                    CalcBuyYield.Value = CDec(DTgrid(0)("OrderWSYield"))
                End If
            Else
                calcPriceCalc.Value = CDec(DTgrid(0)("OrderPriceMin"))
                RecalcPriceYield()
                RecalcMarginPriceYield()
                If DTgrid(0)("OrderYield") <> 0 Then
                    CalcBuyYield.Value = CDec(DTgrid(0)("OrderYield"))
                End If
            End If
            MmEditRemark.Text = DTgrid(0)("Remarks")
            TxtDealerName.Text = DTgrid(0)("CPDealerName")
            LoadcmbFundCode(Nothing)

            ' The grid is bound only after every row has been normalised, so ForceCalc works on
            ' the final values.
            gcBondPurchase.DataSource = DTgrid
            ForceCalc()
            CType(gcBondPurchase.MainView, GridView).BestFitColumns()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset before the exception policy decides whether to rethrow.
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each row gets its TTLUnit share of the amount used, rounded by GetRoundBond. The amount used
    ''' is the smaller of the entered total face value and the sum of TTLUnit. For example, rows of
    ''' 300 and 700 with 500 entered get 150 and 350 before rounding.
    ''' </summary>
    Private Sub btnProRateFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProRateFill.Click
        Dim view As GridView = CType(gcBondPurchase.MainView, GridView)
        Dim TotalUnit As Double
        Try
            Dim dTmpdouble, iValueUsed As Double
            For i As Integer = 0 To view.RowCount - 1
                TotalUnit += view.GetRowCellValue(i, "TTLUnit")
            Next
            ' Capping at the TTLUnit total keeps the allocations from exceeding what the rows hold
            ' in sum.
            If CDbl(calcTtlFaceValue.Value) > TotalUnit Then
                iValueUsed = TotalUnit
            Else
                iValueUsed = CDbl(calcTtlFaceValue.Value)
            End If

            ' When the TTLUnit total is zero, the division is skipped and existing allocations are
            ' left unchanged.
            If TotalUnit <> 0 Then
            For R As Integer = 0 To view.RowCount - 1
                dTmpdouble = FendarenServiceRef.FendarenServices.RadarBondService.GetRoundBond(view.GetRowCellValue(R, "TTLUnit") / TotalUnit * iValueUsed)
                view.SetRowCellValue(R, "AllocateUnit", dTmpdouble)
            Next
            End If

            ForceCalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#Region "Load Form"

    ''' <summary>
    ''' Only the first instruction row is read, and an empty table exits at once. qTrnCode is
    ''' matched ignoring case, and a value other than BUY or SELL leaves the trade mode unchanged.
    ''' </summary>
    Private Sub LoadInstruction(ByVal v_DTInstruction As DsProGenFo.FoAAAInstructionTrnDataTable)
        If v_DTInstruction.Rows.Count < 1 Then Exit Sub
        Select Case v_DTInstruction(0).qTrnCode.ToUpper
            Case "BUY"
                CmbBndTranMode.SelectedIndex = 0
            Case "SELL"
                CmbBndTranMode.SelectedIndex = 1
        End Select

        btnBondSave.Text = "&Save"
        btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)

        cmbBndStock.Text = v_DTInstruction(0).qStockCode
        LoadStockDetails(False)
        With v_DTInstruction(0)
            calcTtlFaceValue.Value = .Unit
            ' The deal date comes from the system date. The value date is two working days later
            ' on the "MY" calendar.
            dtpDealDate.DateTime = dtSysDate.DateTime
            dtpAccDate.DateTime = dtpDealDate.DateTime
            dtpValueDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
            cmbCounterParty.Text = .qCPCode
            calcPriceCalc.Value = .Price
            RecalcPriceYield()
            RecalcMarginPriceYield()
            ' Uses the same per-100 accrued interest scaling as the order path, with the
            ' instruction's unit as the face value.
            calcAccInt.Value = CDec(Math.Round(FendarenServiceRef.FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, _
                     dtpNCD.DateTime, CDbl(CalcCoupon.Value), CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), _
                     0, 0, dtpMaturityDt.DateTime, ConvertStrToDate("1-Jan-1999"), dtIssueDate) * _
                     CDbl(calcTtlFaceValue.Value) / 100, 2, MidpointRounding.AwayFromZero))
            ' For sTrnMode "B", a fresh grid row takes the fund, unit and UpFlag "F". For "S",
            ' holdings for the stock and fund are loaded instead, and any other mode loads no
            ' grid.
            If sTrnMode = "B" Then
                InitGrid()
                DTgrid(0)("qFundCode") = .qFundCode
                DTgrid(0)("AllocateUnit") = .Unit
                DTgrid(0)("UpFlag") = "F"
            ElseIf sTrnMode = "S" Then
                DTgrid = New DataTable
                DTgrid.TableName = "BondOrder"
                Dim i As Integer
                ' The integer i is passed to GetDateDiff and then to the holdings query as a
                ' parameter.
                GetDateDiff(i)

                DTgrid = FendarenServiceRef.FendarenServices.RadarBondService.LoadBondHoldingbyStocknFund(cmbBndStock.Text.ToString, .qFundCode, dtpAccDate.DateTime, i, "A")

                ' Selling with no holding rows is refused: the form is reset through Init2 and the
                ' method exits.
                If DTgrid.Rows.Count < 1 Then
                    MsgBox("Does not allow short sell", MsgBoxStyle.Information, "Action Deny")
                    Init2()
                    Exit Sub
                End If

                ' A non-empty VetoErr is appended to Veto as "Veto-VetoErr". Holding ids are
                ' copied into the BndBuyTrnID and ParcID columns.
                For k As Integer = 0 To DTgrid.Rows.Count - 1
                    If Not DTgrid(k)("VetoErr") = "" Then
                        DTgrid(k)("Veto") = String.Format("{0}-{1}", DTgrid(k)("Veto"), DTgrid(k)("VetoErr"))
                    End If
                    DTgrid(k)("BndBuyTrnID") = DTgrid(k)("qMasterID")
                    DTgrid(k)("ParcID") = DTgrid(k)("ParcelID")
                Next
                gcBondPurchase.DataSource = DTgrid

            End If
        End With
        ' After the data is loaded, the buy path writes the unit and fund through the purchase
        ' view. The sell path focuses AllocateUnit, sets the unit on the focused row, opens the
        ' editor and marks it modified.
        If sTrnMode = "B" Then
            CType(gcBondPurchaseView, GridView).SetRowCellValue(0, "AllocateUnit", v_DTInstruction(0).Unit)
            CType(gcBondPurchaseView, GridView).SetRowCellValue(0, "qFundCode", v_DTInstruction(0).qFundCode)
        ElseIf sTrnMode = "S" Then
            With gcBondSellView
                Dim gclumn = .Columns("AllocateUnit")
                .FocusedColumn = gclumn
                .SetFocusedRowCellValue(gclumn, v_DTInstruction(0).Unit)
                gcBondSellView.ShowEditor()
                .ActiveEditor.IsModified = True
            End With
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Each sell-grid cell change goes through ViewCellValue, and the columns are refitted
    ''' afterwards.
    ''' </summary>
    Private Sub gcBondSellView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles gcBondSellView.CellValueChanged
        Try
            ViewCellValue(gcBondSellView, e)
            sender.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
