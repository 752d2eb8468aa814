' Three button handlers fill the shared DTgrid table and bind it to gcBondPurchase, each from a
' different source. Listing holdings takes rows from a holding picker, resets their valuation
' columns and filters the view by the parcel or order chosen there. Loading an order copies the
' first row's details into the form's controls, makes the amounts positive and derives each row's
' client yield and the accrued interest. Pro-rate fill spreads a face value across the grid rows
' and then calls ForceCalc, as the order handler does after binding.
Imports FendarenServiceRef

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Exits early with a message when mandatory fields fail validation. The final argument to the
    ''' picker is 1 when the accounting date is before the system date, otherwise 0.
    ''' </summary>
    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Dim sQMasterID As String = ""
        Dim sParcelID As String = ""
        Dim sMsg As String = ""
        Dim dtBuyDate As Date
        Dim iType As Integer
        Dim fm As FormRBBndHolding
        Try
            If ValidateMandatoryField(sMsg) = False Then
                MessageBox.Show(sMsg, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            fm = New FormRBBndHolding(cmbBndStock.Text.ToString, dtpAccDate.DateTime, dtpValueDate.DateTime, "A", IIf(dtpAccDate.DateTime < dtSysDate.DateTime, 1, 0))
            Cursor = Cursors.WaitCursor
            fm.ShowDialog()
            DTgrid = New DataTable
            ' The four variables passed here are read after the call: iType chooses the filter and
            ' sParcelID or sQMasterID supplies its value.
            DTgrid = fm.ReturnSelectedMethod(sParcelID, dtBuyDate, sQMasterID, iType)
            fm.Dispose()
            Cursor = Cursors.Default
            ' Every returned row starts with zero market value, accrued interest and adjustment,
            ' and UpFlag "F".
            For i = 0 To DTgrid.Rows.Count - 1
                DTgrid(i)("MarketValue") = 0
                DTgrid(i)("AccruedInt") = 0
                DTgrid(i)("Adjustment") = 0
                DTgrid(i)("UpFlag") = "F"

            Next

            ' Types 0 and 2 filter on parcel, type 1 on order ID. Only type 0 also sorts by
            ' purchase date and sets method 2; every other type sets 1. For example, iType 1 with
            ' sQMasterID "Q1" gives the filter "qMasterID ='Q1'".
            Select Case iType

                Case 0 'From ParcelID
                    DTgrid.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                    DTgrid.DefaultView.Sort = "PurchaseDate,qMasterID"
                    txtTranMethod.Text = 2
                Case 1  'From OrderID
                    DTgrid.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sQMasterID)
                    txtTranMethod.Text = 1
                Case 2 ' From CName
                    DTgrid.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                    txtTranMethod.Text = 1
                Case Else
                    txtTranMethod.Text = 1
            End Select

            gcBondPurchase.DataSource = DTgrid

            CType(gcBondPurchase.MainView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()


        Catch ex As Exception
            ' The exception policy returns True when the exception should be rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBndOrder_Click(sender As Object, e As EventArgs) Handles btnBndOrder.Click
        Try
            Dim dTotalFaceVal As Double = 0
            Dim fm As FormRBBndOrderTrans
            fm = New FormRBBndOrderTrans
            DTgrid = New DataTable
            Cursor = Cursors.WaitCursor
            fm.Initialized()
            fm.ShowDialog()
            DTgrid = fm.ReturnSelectedTran()

            ' Three exit cases share one path: no table, no rows, or no AccruedInt column. Each
            ' restores the cursor and calls InitGrid when a stock is selected.
            If DTgrid Is Nothing Then
                Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Exit Sub
            End If
            If DTgrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Exit Sub
            End If
            If DTgrid.Columns.Contains("AccruedInt") = False Then
                Cursor = Cursors.Default
                If cmbBndStock.Text <> "" Then InitGrid()
                Exit Sub
            End If

            ' "Buy" maps to index 0; any other mode maps to 1.
            CmbBndTranMode.SelectedIndex = IIf(DTgrid(0).Item("TranMode").ToString = "Buy", 0, 1)

            sPriceType = DTgrid(0).Item("OrderPriceType")
            dPriceMax = DTgrid(0).Item("OrderPriceMax")

            btnBondSave.Text = "U&pdate"
            btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)
            cmbBndStock.EditValue = DTgrid(0).Item("qStockCode")
            cmbBndStock.Text = DTgrid(0).Item("qStockCode").ToString
            LoadStockDetails(False)
            dtpValueDate.DateTime = DTgrid(0).Item("ValueDate")
            dtpDealDate.DateTime = DTgrid(0).Item("TradeDate")
            ' The accounting date follows the trade date of the loaded order.
            dtpAccDate.DateTime = dtpDealDate.DateTime
            ' Amounts may be stored signed, so each is made positive; for example, FaceValue
            ' -500000 becomes 500000. A stored Yield of 0 means the yield is computed from
            ' OrderPriceMin: the short-term formula when cmbLongTerm is at index 0, otherwise the
            ' full formula with frequency, basis and coupon. A nonzero yield is copied as is.
            For k = 0 To DTgrid.Rows.Count - 1
                DTgrid(k)("FaceValue") = Math.Abs(DTgrid(k).Item("FaceValue"))
                DTgrid(k)("AccruedInt") = Math.Abs(DTgrid(k).Item("AccruedInt"))
                DTgrid(k)("Proceed") = Math.Abs(DTgrid(k).Item("Proceed"))
                DTgrid(k)("AllocateUnit") = Math.Abs(DTgrid(k).Item("AllocateUnit"))
                DTgrid(k)("PricetoClient") = DTgrid(k).Item("OrderPriceMin")
                If DTgrid(k).Item("Yield") = 0 Then
                    If cmbLongTerm.SelectedIndex = 0 Then
                        DTgrid(k)("YieldtoClient") = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtExcelBasis.Text), DTgrid(k).Item("PricetoClient"))
                    Else
                        DTgrid(k)("YieldtoClient") = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), CalcCoupon.Value, DTgrid(k).Item("PricetoClient"), False)
                    End If
                Else
                    DTgrid(k)("YieldtoClient") = DTgrid(k).Item("Yield")
                End If

                ' The sum is taken after Math.Abs, so the total is not negative.
                dTotalFaceVal += DTgrid(k).Item("FaceValue")
            Next

            TxtTotalFaceValue.Text = dTotalFaceVal
            ' The service result is scaled by calcTtlFaceValue / 100 and rounded to 2 places away
            ' from zero. For example, 1.2345 on a face value of 500000 gives 6172.5.
            calcAccInt.Value = Math.Round(FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, dtpNCD.DateTime, CalcCoupon.Value, txtFrequency.Text, txtExcelBasis.Text, Nothing, Nothing, dtpMaturityDt.DateTime, FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1-Jan-1999"), dtIssueDate) * calcTtlFaceValue.Value / 100, 2, MidpointRounding.AwayFromZero)

            LoadCmbCtrl(cmbCounterParty, DTgrid(0).Item("qCPCode"))
            cmbCounterParty.Text = DTgrid(0).Item("qCPCode").ToString

            ' bWSFlag picks the WS price and yield columns over the order minimum price and yield.
            ' After RecalcPriceYield, the stored yield replaces CalcBuyYield only when it is
            ' nonzero.
            If bWSFlag Then 'WS Model
                calcPriceCalc.Value = DTgrid(0).Item("OrderWSPrice")
                RecalcPriceYield()
                If DTgrid(0).Item("OrderWSYield") <> 0 Then
                    CalcBuyYield.Value = DTgrid(0).Item("OrderWSYield")
                End If
            Else
                calcPriceCalc.Value = DTgrid(0).Item("OrderPriceMin")
                RecalcPriceYield()
                If DTgrid(0).Item("OrderYield") <> 0 Then
                    CalcBuyYield.Value = DTgrid(0).Item("OrderYield")
                End If
            End If

            MmEditRemark.Text = DTgrid(0).Item("Remarks")
            TxtDealerName.Text = DTgrid(0).Item("CPDealerName")
            LoadcmbFundCode(Nothing)

            gcBondPurchase.DataSource = DTgrid
            ForceCalc()
            CType(gcBondPurchase.MainView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is also reset here so a failure does not leave the wait cursor showing.
            Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Allocates the smaller of the total face value and the summed TTLUnit. Each row's share is
    ''' proportional to its TTLUnit and rounded by GetRoundBond. With TTLUnit 300 and 700 and a face
    ''' value of 500, the rows get 150 and 350 before rounding. With a face value of 2000, the cap
    ''' of 1000 gives 300 and 700.
    ''' </summary>
    Private Sub btnProRateFill_Click(sender As Object, e As EventArgs) Handles BtnProRateFill.Click
        Dim dAllc As Double
        Dim dTotalTTLUnit As Double
        Dim dRounded As Double
        Dim grid As DevExpress.XtraGrid.Views.Grid.GridView = gcBondPurchase.MainView
        Try

            ' Sums TTLUnit over the rows the grid view holds.
            For i As Integer = 0 To grid.RowCount - 1
                dTotalTTLUnit = dTotalTTLUnit + grid.GetRowCellValue(i, "TTLUnit")
            Next

            If Convert.ToDouble(calcTtlFaceValue.Value) > dTotalTTLUnit Then
                dAllc = dTotalTTLUnit
            Else
                dAllc = Convert.ToDouble(calcTtlFaceValue.Value)
            End If

            ' A zero total skips allocation to avoid dividing by zero. AllocateUnit keeps its old
            ' values, but ForceCalc still runs.
            If dTotalTTLUnit <> 0 Then
            For i As Integer = 0 To grid.RowCount - 1
                dRounded = FendarenServices.RadarBondService.GetRoundBond(grid.GetRowCellValue(i, "TTLUnit") / dTotalTTLUnit * dAllc)
                grid.SetRowCellValue(i, "AllocateUnit", dRounded)
            Next
            End If
            ForceCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
