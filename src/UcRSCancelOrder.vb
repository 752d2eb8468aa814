' Lets the user cancel an equity order group. The user picks a stock from a lookup of cancellable
' stocks, then picks one order group from a modal list. The control then shows that group's rows
' in a grid, with header fields and a ten-day price chart. On confirmation, the cancel button
' deletes pool allocations for the stock, marks every row of the group "C" and remaps its
' OmgeoFlag. It also cancels linked breach approvals, reverses compliance approvals and saves the
' rows. LoadTransactionList sets sGrpID and sGrpStock, and BtnCancel_Click depends on them, so the
' cancel button stays disabled until a group has loaded.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class UcRSCancelOrder

#Region "Private Declaration"
    ''' <summary>
    ''' Rows of the loaded group bound to the grid; LoadTransactionList replaces this table with the
    ''' service result plus an added Status column, and Init clears it.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
    ''' <summary>
    ''' Fetched once when the control is created, so every Init resets both date pickers to the date
    ''' in force at construction.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the summed order quantity of the loaded group, as computed in LoadTransactionList.
    ''' </summary>
    Private dOriginalTotalUnit As Double = 0.0
    ''' <summary>
    ''' Order group ID of the loaded group; the cancel handler re-fetches the group's rows by this
    ''' ID, and Init does not clear it.
    ''' </summary>
    Private sGrpID As String = ""
    ''' <summary>
    ''' Stock code at the time the group was loaded, used for the pool deletion on cancel even if
    ''' the combo text has changed since.
    ''' </summary>
    Private sGrpStock As String = ""
    ''' <summary>
    ''' Set to True at the end of each successful Init.
    ''' </summary>
    Private bFormLoaded As Boolean = False
#End Region

#Region "Methods"
    ''' <summary>
    ''' Captions are applied before Init, and Init already calls the stock-list service, so creating
    ''' the control performs a service round trip.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Initialize all UI text from MYLanguage
        ApplyUIText()

        'Clean and initialize all textbox and datagrid
        Init()

    End Sub
    Private Sub ApplyUIText()

        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblDealer.Text = MYLanguage.Lbl_DealerName
        LblCurrency.Text = MYLanguage.Lbl_Currency
        LblTotalOrder.Text = MYLanguage.Lbl_TotalOrder
        LblOrderPrice.Text = MYLanguage.Lbl_OrderPrice
        LblCP.Text = MYLanguage.Lbl_CounterParty
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        LblTransactionType.Text = MYLanguage.Lbl_TransactionType
        LblRemark.Text = MYLanguage.Lbl_Remarks

        GvColManager.Caption = MYLanguage.Col_Manager
        GvColOrderGrpID.Caption = MYLanguage.Col_OrderGrpId
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColOrderQty.Caption = MYLanguage.Col_QuantityOrder
        GvColOrderPrice.Caption = MYLanguage.Col_PriceOrder
        GvColAlloQty.Caption = MYLanguage.Col_QuantityAllo
        GvColAlloPrice.Caption = MYLanguage.Col_PriceAllo
        GvColExRate.Caption = MYLanguage.Col_ExchangeRate
        GvColStatus.Caption = MYLanguage.Col_Status

        GrpOrderPanel.Text = MYLanguage.Hdr_OrderInformation
        GrpOrderRelatedInformation.Text = MYLanguage.Hdr_StockInformation
        BtnCancel.Text = MYLanguage.Btn_CancelOrder
        BtnMoreDetails.Text = MYLanguage.Btn_MoreDetails

        ' Each tooltip pairs a title string with a body string from MYLanguage.
        CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_StockSelectCancel)
        BtnListOrder.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_BrowseOrder)
        BtnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveCancelOrder)
        BtnMoreDetails.SuperTip = GetSuperTips(MYLanguage.Stt_MoreDetails, MYLanguage.Stc_MoreDetails)

        MemoRemark.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_RemarksRequest)

    End Sub
    ''' <summary>
    ''' Looks up the typed stock with a "Buy" detail query; when no row comes back, the name label
    ''' keeps its previous text and no order list opens.
    ''' </summary>
    Private Sub CmbStock_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStock.EditValueChanged
        Try
            Dim dt As DataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, "Buy")

            If dt.Rows.Count > 0 Then
                ' Rows.Count was checked above, so the first row exists here.
                LblSecurityName.Text = dt.AsEnumerable().ElementAtOrDefault(0).Item("StockName")

                LoadTransactionList()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' With a stock chosen, the order list reopens; with none, the lookup is refreshed and dropped
    ''' down so a stock is picked first.
    ''' </summary>
    Private Sub BtnListOrder_Click(sender As Object, e As EventArgs) Handles BtnListOrder.Click
        Try
            If CmbStock.Text.Length > 0 Then
                LoadTransactionList()
            Else
                CmbStockLoad()
                CmbStock.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Cancellation runs only after a Yes answer, against whichever group LoadTransactionList last
    ''' stored in sGrpID and sGrpStock.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Try

            If MessageBox.Show(MYLanguage.Str_ConfirmCancelOrder, MYLanguage.Str_StockCancellation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' SelectedIndex 0 was set for an "SP" group, so "SP" is sent; any other index
                ' sends "SS". This deletion happens before any order row is touched.
                FendarenServiceRef.FendarenServices.RadarStockService.DeletePoolAllocationByStock_TrnCode(sGrpStock, IIf(CmbTranType.SelectedIndex = 0, "SP", "SS"))

                Dim dt As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

                ' The rows are fetched again from the service rather than taken from the grid
                ' table, which carries the extra Status column.
                dt = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(sGrpID)

                If dt.Rows.Count > 0 Then

                    For i As Integer = 0 To dt.Rows.Count - 1

                        dt(i).Remark = MemoRemark.Text
                        dt(i).Uploaded = "C"
                        dt(i).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                        dt(i).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

                        ' Flags M, PA, M1, C1, C2 and D all become "PC", flags RN, RM, RA and RB
                        ' become "RD", and any other flag is left as it is; for example, a row
                        ' flagged "RA" is saved as "RD".
                        If dt(i).OmgeoFlag = "M" OrElse
                           dt(i).OmgeoFlag = "PA" OrElse
                           dt(i).OmgeoFlag = "M1" OrElse
                           dt(i).OmgeoFlag = "C1" OrElse
                           dt(i).OmgeoFlag = "C2" OrElse
                           dt(i).OmgeoFlag = "D" Then
                            dt(i).OmgeoFlag = "PC"
                        ElseIf dt(i).OmgeoFlag = "RN" OrElse
                               dt(i).OmgeoFlag = "RM" OrElse
                                dt(i).OmgeoFlag = "RA" OrElse
                               dt(i).OmgeoFlag = "RB" Then
                            dt(i).OmgeoFlag = "RD"
                        End If

                        ' "N/A" marks a row with no order breach; otherwise the breach approval
                        ' record is fetched and only its first row is stamped as cancelled.
                        If dt(i).qOrderBreachID <> "N/A" Then
                            Dim dtBreachTrn As New FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable

                            dtBreachTrn = FendarenServiceRef.FendarenServices.LimitEngineService.GetBreachAprTrnByBreachID(dt(i).qOrderBreachID)

                            If dtBreachTrn.Rows.Count > 0 Then
                                dtBreachTrn(0).ApprovalFlag = "C"
                                dtBreachTrn(0).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                                dtBreachTrn(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                FendarenServiceRef.FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBreachTrn)
                            End If

                        End If

                        ' Same handling for the allocation breach ID, which is independent of the
                        ' order breach ID on the same row.
                        If dt(i).qAlloBreachID <> "N/A" Then
                            Dim dtBreachTrn As New FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable

                            dtBreachTrn = FendarenServiceRef.FendarenServices.LimitEngineService.GetBreachAprTrnByBreachID(dt(i).qAlloBreachID)

                            If dtBreachTrn.Rows.Count > 0 Then
                                dtBreachTrn(0).ApprovalFlag = "C"
                                dtBreachTrn(0).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                                dtBreachTrn(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                FendarenServiceRef.FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBreachTrn)
                            End If

                        End If

                    Next

                End If

                ' Compliance approvals are reversed per row by its stock transaction ID after all
                ' breach updates and before the rows themselves are saved.
                For i As Integer = 0 To dt.Rows.Count - 1
                    FendarenServiceRef.FendarenServices.SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(dt(i).qStkTrnID)
                Next

                ' All changed rows go back in a single call; with an empty group this receives an
                ' empty table.
                FendarenServiceRef.FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dt)

                MessageBox.Show(MYLanguage.Str_OrderCancelled, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Resets the screen, which disables the cancel button again until another group is
                ' loaded.
                Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The lookup is reloaded on every click, so newly cancellable stocks appear without reopening
    ''' the control; sender is called late-bound.
    ''' </summary>
    Private Sub CmbStock_Click(sender As Object, e As EventArgs) Handles CmbStock.Click
        Try
            CmbStockLoad()
            sender.ShowPopup()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub TxtCP_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCP.EditValueChanged
        Try
            If TxtCP.Text <> "" Then
                ' Only non-empty codes are looked up; clearing the code leaves the old name, which
                ' is why Init blanks both boxes.
                TxtCPName.Text = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", TxtCP.Text, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnMoreDetails_Click(sender As Object, e As EventArgs) Handles BtnMoreDetails.Click
        Try
            'EDCS017
            Using FormStockDetails As New FormStockDetails
                FormStockDetails.Set_Stock(CmbStock.Text)
                FormStockDetails.ShowDialog()
            End Using
            'EDCS017 END
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns every field, the chart and the grid to an empty state and disables the actions that
    ''' need a loaded group.
    ''' </summary>
    Public Sub Init()
        Try

            ChartPrice.DataSource = Nothing

            CmbStockLoad()
            TxtDealerName.Text = ""
            LblSecurityName.Text = ""
            TxtCurrency.Text = ""
            TxtTotalOrder.Text = ""
            TxtOrderPrice.Text = ""
            TxtCP.Text = ""
            TxtCPName.Text = ""

            DtTradeDate.DateTime = dtBoBizDate
            DtSettleDate.DateTime = dtBoBizDate
            BtnMoreDetails.Enabled = False
            ' Index -1 leaves no transaction type selected, and ResetBackColor drops the green or
            ' pink set by LoadTransactionList.
            CmbTranType.SelectedIndex = -1
            CmbTranType.ResetBackColor()

            BtnCancel.Enabled = False
            MemoRemark.Text = ""
            MemoRemark.Enabled = False


            ' The grid is unbound before DT is cleared.
            GridCancelOrder.DataSource = ""
            DT.Clear()

            bFormLoaded = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' When the service returns no stocks, the lookup keeps its previous data source and columns.
    ''' </summary>
    Private Sub CmbStockLoad()
        Try
            Dim dtStockCode As FendarenServiceRef.RS_RadarStock.DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
            dtStockCode = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtCancellationStockList_CD()
            If dtStockCode.Rows.Count > 0 Then

                CmbStock.Properties.Columns.Clear()
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_Security))
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("StockName", 250, MYLanguage.Col_SecurityName))

                CmbStock.Properties.DisplayMember = "qStockCode"
                ' Display and value are both the stock code, so EditValue and Text carry the same
                ' code.
                CmbStock.Properties.ValueMember = "qStockCode"
                CmbStock.Properties.DataSource = dtStockCode

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order list for the chosen stock and, when a group is picked, fills the header
    ''' fields, chart and grid from that group's rows.
    ''' </summary>
    Private Sub LoadTransactionList()
        Try

            Dim frmEqtStkCancelOrdLst As New FormRadarStockOrderList

            frmEqtStkCancelOrdLst.SetStockCode(CmbStock.EditValue.ToString())
            frmEqtStkCancelOrdLst.SetListMode("Cancellation")
            frmEqtStkCancelOrdLst.ShowDialog()

            Dim lResult As String
            lResult = frmEqtStkCancelOrdLst.GetResult
            ' The list form is disposed explicitly after its result is read, because a form shown
            ' with ShowDialog is not disposed on close.
            frmEqtStkCancelOrdLst.Dispose()
            Dim iRowCount As Integer

            ' An empty result leaves the screen as it was, so closing the list without picking
            ' anything reloads no group.
            If String.IsNullOrEmpty(lResult) Then
                Exit Sub
            End If
            sGrpID = lResult
            sGrpStock = CmbStock.EditValue.ToString()

            If sGrpID = "" Then
                Exit Sub
            Else

                DT = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(sGrpID)

                If DT.Rows.Count > 0 Then

                    Dim dcStatus As New DataColumn("Status", GetType(String))
                    DT.Columns.Add(dcStatus)
                    ' The stored group ID is replaced by the ID on the first returned row.
                    sGrpID = DT(0).OrderGrpID

                    ' "SP" selects index 0 in green and any other code selects index 1 in pink;
                    ' the cancel handler maps these indexes back to "SP" and "SS".
                    If DT(0).qTrnCode = "SP" Then
                        CmbTranType.SelectedIndex = 0
                        CmbTranType.BackColor = System.Drawing.Color.LightGreen
                    Else
                        CmbTranType.SelectedIndex = 1
                        CmbTranType.BackColor = System.Drawing.Color.LightPink
                    End If

                    TxtCP.Text = DT(0).qCPCode
                    iRowCount = 0

                    ' Each quantity is converted with CInt before summing; quantities 1000 and
                    ' 2500 give 3500, shown as "3,500.00".
                    For i As Integer = 0 To DT.Rows.Count - 1
                        iRowCount = iRowCount + CInt(DT(i).OrderQty)
                    Next

                    TxtTotalOrder.Text = FormatNumber(iRowCount.ToString, 2, TriState.False, TriState.UseDefault, TriState.True)
                    dOriginalTotalUnit = iRowCount

                    TxtDealerName.Text = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FirstName", "_User", "U_ID", DT(0)("DealerKeyInBy").ToString, "").ToUpper

                    ' Price is shown with eight decimals and a leading zero, for example
                    ' "0.50000000".
                    TxtOrderPrice.Text = FormatNumber(DT(0).OrderPrice.ToString, 8, TriState.True, TriState.UseDefault, TriState.True)
                    DtSettleDate.DateTime = DT(0).SettleDate
                    DtTradeDate.DateTime = DT(0).TradeDate
                    TxtCurrency.Text = DT(0).SettCurrency

                    ' The chart covers the ten days up to the trade date; a trade date of the 20th
                    ' charts from the 10th to the 20th.
                    Dim dtDateIns = DtTradeDate.DateTime.AddDays(-10) '-10 days period is default

                    Dim dtChartTrn As New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
                    dtChartTrn = FendarenServiceRef.FendarenServices.SDFRateRefService.GetPriceChartDataByStockDateRange(CmbStock.Text, 1, dtDateIns, DtTradeDate.DateTime)
                    ChartPrice.DataSource = dtChartTrn

                    ' Upload codes A, OB, AB, OK and F map to status texts; any other code leaves
                    ' Status empty.
                    For i As Integer = 0 To DT.Rows.Count - 1
                        If DT(i).Uploaded = "A" Then
                            DT(i)("Status") = MYLanguage.Str_PendingAllocation
                        ElseIf DT(i).Uploaded = "OB" Then
                            DT(i)("Status") = MYLanguage.Str_PendingOrderBreachApproval
                        ElseIf DT(i).Uploaded = "AB" Then
                            DT(i)("Status") = MYLanguage.Str_PendingAllocationBreachApproval
                        ElseIf DT(i).Uploaded = "OK" Then
                            DT(i)("Status") = MYLanguage.Str_PendingTransactionApproval
                        ElseIf DT(i).Uploaded = "F" Then
                            DT(i)("Status") = MYLanguage.Str_AllocationCompleted
                        End If
                    Next

                    ' Binding the grid also enables cancel, details and remarks, which stay
                    ' disabled when the group has no rows.
                    GridCancelOrder.DataSource = DT
                    GridView.BestFitColumns()

                    BtnCancel.Enabled = True
                    BtnMoreDetails.Enabled = True
                    MemoRemark.Enabled = True

                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
End Class
