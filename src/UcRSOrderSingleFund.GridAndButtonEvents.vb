' Runs the order grid for a single fund. It colours cells by each row's Veto, BuySell, broker
' validity and rule limits, lets the user set broker column captions and add a security as a new
' row, and checks orders before saving them. LoadValidBroker fills DTValidBroker, which
' CheckValidBroker reads while cells are drawn, so it has to be reloaded whenever the broker
' columns change. DT is both the grid's data source and the table sent to SaveOrderSingleFund.
' Clicking a row and opening an editor both refresh the stock details through LoadStockDetails.
Imports System.ComponentModel
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each column named in the list turns Gainsboro when its row is not vetoed or has no BuySell.
    ''' Otherwise a BrokerN column turns LightGoldenrodYellow only when CheckValidBroker accepts
    ''' slot N for the fund code in CmbFundCode. The other listed columns keep their default look.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        If e.Column.FieldName = "TradeDate" Or e.Column.FieldName = "ERate" Or e.Column.FieldName = "TPercent" Or e.Column.FieldName = "SettleDate" Or e.Column.FieldName = "OrderQty" Or e.Column.FieldName = "Price" Or e.Column.FieldName = "Broker1" Or e.Column.FieldName = "Broker2" Or e.Column.FieldName = "Broker3" Or e.Column.FieldName = "Broker4" Or e.Column.FieldName = "Broker5" Then
            Dim sVeto As String = Convert.ToString(GridView.GetRowCellValue(e.RowHandle, "Veto"))
            Dim sBuySell As String = Convert.ToString(GridView.GetRowCellValue(e.RowHandle, "BuySell"))
            ' Veto is compared as text. A Boolean True becomes "True", while False or DBNull gives
            ' any other string, so the cell is grey.
            If sVeto <> "True" Then
                e.Appearance.BackColor = Color.Gainsboro
            ElseIf sBuySell = "" Then
                e.Appearance.BackColor = Color.Gainsboro
            Else
                If e.Column.FieldName = "Broker1" Then
                    If Not CheckValidBroker(CmbFundCode.Text, 1) Then
                        e.Appearance.BackColor = Color.Gainsboro
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    End If
                End If
                If e.Column.FieldName = "Broker2" Then
                    If Not CheckValidBroker(CmbFundCode.Text, 2) Then
                        e.Appearance.BackColor = Color.Gainsboro
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    End If
                End If
                If e.Column.FieldName = "Broker3" Then
                    If Not CheckValidBroker(CmbFundCode.Text, 3) Then
                        e.Appearance.BackColor = Color.Gainsboro
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    End If
                End If
                If e.Column.FieldName = "Broker4" Then
                    If Not CheckValidBroker(CmbFundCode.Text, 4) Then
                        e.Appearance.BackColor = Color.Gainsboro
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    End If
                End If
                If e.Column.FieldName = "Broker5" Then
                    If Not CheckValidBroker(CmbFundCode.Text, 5) Then
                        e.Appearance.BackColor = Color.Gainsboro
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    End If
                End If
            End If
        End If

        ' For a vetoed row with OrderQty above zero, the cell is coloured by how the quantity
        ' compares. With RuleMax 500 and Threshold 300, a quantity of 600 shows OrangeRed, 400
        ' shows Yellow, and 200 shows White. A zero quantity keeps the default colours.
        If e.Column.FieldName = "RuleMax" Then
            Dim sVeto As String = Convert.ToString(GridView.GetRowCellValue(e.RowHandle, "Veto"))
            Dim dOrderQty As Double = GridView.GetRowCellValue(e.RowHandle, "OrderQty")
            Dim dRuleMax As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
            Dim dThreshold As Double = GridView.GetRowCellValue(e.RowHandle, "Threshold")
            If sVeto <> "True" Then
                e.Appearance.BackColor = Color.Gainsboro
            Else
                If dOrderQty > 0 Then
                    If dOrderQty > dRuleMax Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    ElseIf dOrderQty > dThreshold Then
                        e.Appearance.BackColor = Color.Yellow
                        e.Appearance.ForeColor = Color.OrangeRed
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The captions are read from the dialog however it was closed. Unused broker columns are then
    ''' hidden, and the valid-broker table is reloaded so that the broker cell colours match the new
    ''' columns.
    ''' </summary>
    Private Sub BtnBroker_Click(sender As Object, e As EventArgs) Handles BtnBroker.Click
        Dim oDialog As New FormRadarStockBrokers
        oDialog.ShowDialog()
        gvColBroker1.Caption = oDialog.Broker1
        gvColBroker2.Caption = oDialog.Broker2
        gvColBroker3.Caption = oDialog.Broker3
        gvColBroker4.Caption = oDialog.Broker4
        gvColBroker5.Caption = oDialog.Broker5
        HideUnUseBrokerColumn()
        LoadValidBroker()
        GridView.BestFitColumns()
        oDialog.Dispose()
        oDialog = Nothing
    End Sub

    Private Sub LoadValidBroker()
        Try
            ' Valid brokers are fetched for the current user, the fund code text, the "C" flag and
            ' the exchange. If the call fails and the policy does not rethrow, DTValidBroker keeps
            ' its previous contents.
            DTValidBroker = FendarenServices.RadarStockService.GetFundValidBrokers(SecurityManager.CurrentUser.U_ID, String.Format("{0}", CmbFundCode.Text), "C", TxtExchange.Text)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        LoadStockDetails()
    End Sub

    Private Sub GridView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView.RowClick
        LoadStockDetails()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ' Nothing happens unless the fund code validation provider passes.
        If Not dvpFundCode.Validate Then Exit Sub
        Dim oStock As New FormRadarStockSecuritySelection
        oStock.ShowDialog()
        If oStock.Get_SelectedSecCode <> "" Then
            DT = GridOrder.DataSource
            ' Each existing row's qStockCode is compared with the chosen code. A match stops the
            ' add, so a security appears only once in the list.
            For i As Int32 = 0 To DT.Rows.Count - 1
                If DT(i)("qStockCode") = oStock.Get_SelectedSecCode Then
                    MessageBox.Show("Security are already in the list", "Security Exist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oStock.Dispose()
                    Exit Sub
                End If
            Next

            AddNewRow(oStock.Get_SelectedSecCode)
            ' Clearing the data source and then setting DT again makes the grid rebind to the
            ' added row. Focus then moves to the row handle for DT's last index.
            GridOrder.DataSource = Nothing
            GridOrder.DataSource = DT
            GridView.BestFitColumns()
            GridView.FocusedRowHandle = GridView.GetRowHandle(DT.Rows.Count - 1)
            LoadStockDetails()
        End If
        oStock.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' The daily limit is refreshed first so that CheckDealerLimit tests against current
            ' figures. dOrderUsed, which the breach message shows, is not set in this code.
            RefreshDailyTransactionLimit()
            If Not dvpFundCode.Validate Then Exit Sub
            If Not ValidateBrokerOnSave() Then
                MessageBox.Show(MYLanguage.Str_OrderWithInvalidBrokerFound, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not CheckDealerLimit() Then
                MessageBox.Show(MYLanguage.Str_TotalOrderMoreThanTransactionLimit + vbNewLine + "Order Used:      " + FormatNumber(dOrderUsed.ToString, 2, TriState.True, TriState.True), "Breach Limit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim bNeedExceptional As Boolean = False
            ' The OrderQty column's summary text must be above zero. An order with a zero total
            ' shows the zero-quantity error and saves nothing.
            If gvColOrderQty.SummaryText > 0 Then
                For i As Int32 = 0 To DT.Rows.Count - 1
                    ' A SELL for more than CurrentHolding is blocked. For example, selling 1000
                    ' against a holding of 800 stops the save.
                    If DT(i)("BuySell").ToString() = "SELL" And CDbl(DT(i)("OrderQty")) > CDbl(DT(i)("CurrentHolding")) Then
                        MessageBox.Show("Short-Sell Not Allowed", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' Any row whose OrderQty is above RuleMax blocks the whole save, so rows that
                    ' breach the rule never reach the service.
                    If CDbl(DT(i)("OrderQty")) > CDbl(DT(i)("RuleMax")) Then
                        MessageBox.Show("Breach Order Are Not Allow To Save In This Mode Yet", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next
                If MessageBox.Show(MYLanguage.Str_ConfirmSaveOrder, MYLanguage.Stt_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                    If bNeedExceptional = True Then
                        If MessageBox.Show(MYLanguage.Str_SaveWithBreach, MYLanguage.Str_BreachDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                            If FendarenServices.RadarStockService.SaveOrderSingleFund(DT, CmbFundCode.Text) Then
                                MessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Initial()
                            Else
                                MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Else
                        ' Initial runs only after a successful save. On failure DT stays in the
                        ' grid, so the user can retry.
                        If FendarenServices.RadarStockService.SaveOrderSingleFund(DT, CmbFundCode.Text) Then
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved_Order, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Initial()
                        Else
                            MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_0Quantity, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error propagates. If it returns False, the
            ' save ends silently after the policy's own handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView.ShowingEditor
        ' When the focused row has no BuySell, focus moves to the BuySell column. The side
        ' therefore has to be chosen before the other columns are edited.
        If GridView.GetFocusedDataRow()("BuySell").ToString = "" Then
            GridView.FocusedColumn = gvColBuySell
        End If
    End Sub

End Class
