' Shows a caller-supplied table of trades in a grid so the user can choose which rows get a forex
' settlement, edit exchange rates and settle amounts, and see a total of the selected amounts. The
' constructor sets the captions, then Initialize adds any missing helper columns to the table,
' stamps every row with the passed rate, currency and pair, works out each settle amount and binds
' the table. A rate edit recalculates that row's settle amount, while the select-all box, the row
' colours and the custom summary all read the SelectionFX flag. After the form closes the caller
' reads ReturnForexDT, which is Nothing after Cancel.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Public Class FormRPSettForexTran
    ''' <summary>
    ''' Running totals for the custom summary, reset at the start of each summary pass and
    ''' meaningful only inside CustomSummaryCalculate.
    ''' </summary>
    Dim dCustomSum As Double
    Dim iTtlChecked As Integer = 0
    ''' <summary>
    ''' Holds the caller's own DataTable object rather than a copy, so the added columns and the row
    ''' edits land in the caller's table.
    ''' </summary>
    Dim DTForex As New DataTable

    Public Sub New(ByVal v_DT As DataTable, ByVal v_sSettCurr As String, ByVal v_dtAccDate As Date, ByVal v_dExchangeRate As Double, ByVal v_DFXCP As String)
        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        Initialize(v_DT, v_sSettCurr, v_dtAccDate, v_dExchangeRate, v_DFXCP)
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_ForexTransactionUpload
        LbTitle.Text = MYLanguage.Hdr_SettForexTrn
        LbSubTitle.Text = MYLanguage.Str_SettForexTrn
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccSettDate.Caption = MYLanguage.Col_SettleDate
        gccProceed.Caption = MYLanguage.Col_Proceed
        gccSettCurrency.Caption = MYLanguage.Col_SettleCurrency
        gccStockCurrency.Caption = MYLanguage.Col_StockCurrency
        gccCurrencyPair.Caption = MYLanguage.Col_CurrencyPair
        gccExchangeRate.Caption = MYLanguage.Col_ExchangeRate
        gccSettleAmt.Caption = MYLanguage.Col_SettleAmount

        gccSelect.Caption = MYLanguage.Col_Select
        gccFundCode.Caption = MYLanguage.Col_FundCode
        chkForexAll.Text = MYLanguage.Str_SelectAll

        btnSave.Text = MYLanguage.Btn_SaveToCache
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_SavetoCache, MYLanguage.Stc_SavetoCache)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)

    End Sub
    Public Function Initialize(ByVal v_DT As DataTable, ByVal v_sSettCurr As String, ByVal v_dtAccDate As Date, ByVal v_dExchangeRate As Double, ByVal v_DFXCP As String)
        Try

            ' The pair is expected as two codes joined by "/", and element 1 is the part after the
            ' slash, so "USD/HKD" gives the settlement currency "HKD". Text with no slash makes
            ' the index fail, and the policy handler then deals with the error.
            Dim sSettCurr As String() = v_sSettCurr.Split("/")
            DTForex = v_DT
            ' Columns are added only when missing, so opening the form again on the same table
            ' reuses them. The defaults only apply to rows added later, because the loop below
            ' overwrites every existing row.
            If DTForex.Columns.Contains("SelectionFX") = False Then
                Dim dc As New DataColumn("SelectionFX", GetType(Boolean))
                DTForex.Columns.Add(dc)
                dc.DefaultValue = 0
            End If
            If DTForex.Columns.Contains("ExchangeRate") = False Then
                Dim dc As New DataColumn("ExchangeRate", GetType(Double))
                DTForex.Columns.Add(dc)
                dc.DefaultValue = v_dExchangeRate
            End If
            If DTForex.Columns.Contains("FXSettCurrency") = False Then
                Dim dc As New DataColumn("FXSettCurrency", GetType(String))
                DTForex.Columns.Add(dc)
                dc.DefaultValue = sSettCurr(1)
            End If
            If DTForex.Columns.Contains("SettleAmt") = False Then
                Dim dc As New DataColumn("SettleAmt", GetType(Double))
                DTForex.Columns.Add(dc)
                dc.DefaultValue = 1
            End If
            If DTForex.Columns.Contains("CurrencyPair") = False Then
                Dim dc As New DataColumn("CurrencyPair", GetType(String))
                DTForex.Columns.Add(dc)
                dc.DefaultValue = v_sSettCurr
            End If
            ' Every row is reset: the selection is cleared, the passed rate replaces any earlier
            ' one, and the settle amount becomes SCNetProceed2 times the rate, rounded to 2 places
            ' away from zero (10.125 × 1 gives 10.13, not the banker's 10.12). The FXCP column is
            ' not created here, so the table must already contain it.
            For i As Integer = 0 To DTForex.Rows.Count - 1
                DTForex(i).Item("SelectionFX") = False
                DTForex(i).Item("ExchangeRate") = v_dExchangeRate
                DTForex(i).Item("SettleAmt") = Math.Round(CDbl(DTForex(i).Item("SCNetProceed2") * DTForex(i).Item("ExchangeRate")), 2, MidpointRounding.AwayFromZero)
                DTForex(i).Item("FXSettCurrency") = sSettCurr(1).ToString
                DTForex(i).Item("CurrencyPair") = v_sSettCurr
                DTForex(i).Item("FXCP") = v_DFXCP
            Next
            ' Binding happens after the rows are stamped, so the grid first shows the computed
            ' values.
            gcForexTrn.DataSource = DTForex
            gcForexTrnView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function


    ''' <summary>
    ''' On each focus change this fetches the currency lookup from the utility service again and
    ''' refills the settlement-currency combo with the qCurrencyCode values. It exits early when the
    ''' grid has no rows or nothing is focused.
    ''' </summary>
    Private Sub gcForexTrnView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gcForexTrnView.FocusedRowChanged
        Try
            If gcForexTrnView.GetRow(0) Is Nothing Or gcForexTrnView.GetFocusedRow Is Nothing Then
                Exit Sub
            End If
            Dim DT As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            DT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCurrencyCode|CurrencyName", "aaAAACurrencySdf", "", "", Nothing, Nothing)
            ' The list is cleared first so that repeated focus changes do not pile up duplicate
            ' codes.
            gccCmbSettCurrency.Items.Clear()
            For i As Integer = 0 To DT.Rows.Count - 1
                gccCmbSettCurrency.Items.Add(DT(i).Item("qCurrencyCode"))
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcForexTrnView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gcForexTrnView.CellValueChanged
        Try
            ' Only a rate edit recalculates the settle amount, from the new value: proceeds of
            ' 2000 at a rate of 0.128 give 256.00. A non-numeric rate is replaced by 0.
            If e.Column.Name = "gccExchangeRate" Then
                If IsNumeric(gcForexTrnView.GetFocusedRowCellValue("ExchangeRate")) Then
                    gcForexTrnView.SetFocusedRowCellValue("SettleAmt", Math.Round(gcForexTrnView.GetFocusedRowCellValue("SCNetProceed2") * e.Value, 2, MidpointRounding.AwayFromZero))
                Else
                    gcForexTrnView.SetFocusedRowCellValue("ExchangeRate", 0)
                End If
            End If
            ' The settle amount can also be edited directly. A non-numeric entry becomes 0, and
            ' the rate is not back-calculated.
            If e.Column.Name = "gccSettleAmt" Then

                If Not IsNumeric(gcForexTrnView.GetFocusedRowCellValue("SettleAmt")) Then
                    gcForexTrnView.SetFocusedRowCellValue("SettleAmt", 0)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns the working table after the form closes: it is Nothing after Cancel, and after Save
    ''' its DefaultView is filtered to the selected rows.
    ''' </summary>
    Public Function ReturnForexDT() As DataTable
        Return DTForex
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Only the DefaultView is filtered and the unselected rows stay in the table, so the
            ' caller must read through DefaultView to get just the chosen trades.
            DTForex.DefaultView.RowFilter = String.Format("SelectionFX = TRUE")
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            ' Dropping the reference is how the caller learns the user cancelled. The caller's
            ' table still keeps the columns and values that Initialize stamped on it.
            DTForex = Nothing
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub gcForexTrnView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gcForexTrnView.ShowingEditor

    End Sub

    ''' <summary>
    ''' Walks the rows in view order and maps each row handle to its data-source index, so that
    ''' sorting or filtering does not point at the wrong DataTable row. Only rows currently shown in
    ''' the view are changed.
    ''' </summary>
    Private Sub chkForexAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkForexAll.CheckedChanged
        Try
            Dim vRowPosInGrid As Integer
            For i As Integer = 0 To gcForexTrnView.RowCount - 1
                vRowPosInGrid = gcForexTrnView.ViewRowHandleToDataSourceIndex(i)
                DTForex(vRowPosInGrid).Item("SelectionFX") = chkForexAll.Checked
            Next
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcForexTrnView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gcForexTrnView.RowStyle
        Try
            ' Selected rows are painted yellow and all others white.
            If sender.GetRowCellValue(e.RowHandle, "SelectionFX") Then
                e.Appearance.BackColor = Color.Yellow
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs in three phases: Start resets the totals, Calculate adds the field value of each
    ''' selected row, and Finalize publishes the sum. For example, selected rows of 100.50 and
    ''' 200.25 with an unselected row of 50 give 300.75.
    ''' </summary>
    Private Sub gcForexTrnView_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles gcForexTrnView.CustomSummaryCalculate
        Try
            If e.SummaryProcess = CustomSummaryProcess.Start Then
                dCustomSum = 0
                iTtlChecked = 0
            End If
            If e.SummaryProcess = CustomSummaryProcess.Calculate AndAlso sender.GetRowCellValue(e.RowHandle, "SelectionFX") Then
                iTtlChecked += 1
                dCustomSum += Convert.ToDecimal(e.FieldValue)
            End If
            If e.SummaryProcess = CustomSummaryProcess.Finalize Then
                e.TotalValue = dCustomSum
                sender.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
