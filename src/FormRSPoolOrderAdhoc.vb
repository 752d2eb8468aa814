' A form that builds adhoc equity buy or sell orders and sends them to the RadarStock service. In
' Buy mode the user picks a security and either one fund code or a set of strategies; the matching
' funds and their cash go into DTFundListWithCash, and the order total is price times quantity.
' That table is then passed whole to GenerateAdhocBuyOrder. In Sell mode a holdings grid is
' loaded, the user edits SellQty on rows, and one call is made for each selected row. Every
' handler routes exceptions through the "PresentationPolicy" exception policy and rethrows only
' when the policy asks for it.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports FendarenControls

Public Class FormRSPoolOrderAdhoc

    ''' <summary>
    ''' Shared between the two cash loaders and the buy path: it holds one row per fund with its
    ''' CashAvailable, and whatever it holds when Create is pressed is what the buy order is built
    ''' from.
    ''' </summary>
    Private DTFundListWithCash As New GenFundListWithCashAvailableDataTable

#Region "Form Event"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbSec.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Both lookups share the same two handlers, and LoadCMB tells them apart by control name.
        AddHandler CmbSec.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            ' Matching is on the designer Name, upper-cased, so a lookup with any other name loads
            ' nothing.
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBSEC"
                    QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    ' Only the fund lookup passes column captions, "Fund Code|Fund Name",
                    ' separated by a pipe.
                    QuickCMBLoad("FUND_RTC", v_ObjCmb, v_sKey, Nothing, Nothing, "Fund Code|Fund Name", Nothing, 0, 0)
            End Select


        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it is swallowed here, and the same pattern repeats in every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the glyph-kind button reloads the list, using the current text as the key, and
            ' then opens the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The sender is late-bound here; in VB an empty Text equals Nothing, so a blank entry
            ' does not trigger a reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRSPoolOrderAdhoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Initial()
        Try
            ' Index 0 is Buy and index 1 is Sell; the strategy list is filled once, when the form
            ' loads.
            CmbTranType.SelectedIndex = 0
            LoadStrategy()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranType.SelectedIndexChanged
        Try
            ' The holdings grid is cleared on every switch, so no Sell rows remain visible after
            ' returning to Buy.
            GridHolding.DataSource = Nothing

            If CmbTranType.SelectedIndex = 0 Then 'Buy
                CmbTranType.BackColor = Color.LightGreen

                LblCashAvailable.Visible = True
                LblStock.Visible = True
                LblQuantity.Visible = True
                TxtCashAvailable.Visible = True
                CmbSec.Visible = True
                TxtQuantity.Visible = True

                LblLastPrice.Visible = True
                TxtLastPrice.Visible = True
                LblTotalOrderProceed.Visible = True
                TxtTotalOrderProceed.Visible = True

            Else 'Sell
                ' Sell hides all the Buy-only price, quantity and cash fields and loads holdings
                ' instead, which needs a strategy or fund code to be chosen already.
                CmbTranType.BackColor = Color.LightPink

                LblCashAvailable.Visible = False
                LblStock.Visible = False
                LblQuantity.Visible = False
                TxtCashAvailable.Visible = False
                CmbSec.Visible = False
                TxtQuantity.Visible = False

                LblLastPrice.Visible = False
                TxtLastPrice.Visible = False
                LblTotalOrderProceed.Visible = False
                TxtTotalOrderProceed.Visible = False

                LoadHolding()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Combo Box Event"

    Private Sub LoadStrategy()
        Try
            Dim dtStrategy As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategySdfDataTable
            dtStrategy = FendarenServices.SDFTranService.GetStrategySdf()

            ' The list is cleared before it is refilled, so calling this again does not add
            ' duplicate items.
            ChkCmbStrategy.Properties.Items.Clear()
            For i As Integer = 0 To dtStrategy.Rows.Count - 1
                Dim objRateItem As New CheckedListBoxItem
                With objRateItem
                    ' Each item's value is the code wrapped in single quotes, while the
                    ' description is the bare code; a code ABC gets the value 'ABC' and the
                    ' description ABC.
                    .Value = String.Format("'{0}'", dtStrategy.Item(i).qStrategyCode)
                    .Description = dtStrategy.Item(i).qStrategyCode
                End With
                Dim RowDesc As CheckedListBoxItem = objRateItem
                ChkCmbStrategy.Properties.Items.Add(RowDesc)
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnCreateOrders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreateOrders.Click
        Try
            If CmbTranType.SelectedIndex = 1 Then 'Sell

                ' Sell creates orders only for rows selected in the grid; Buy uses the entry
                ' fields instead.
                Dim selectedRows As Integer() = GvHolding.GetSelectedRows()
                Dim nCount As Integer = selectedRows.Count()

                'Check Stock Selected
                If nCount > 0 Then
                    If XtraMessageBox.Show("Confirm Make Sell Order(s) for Selected Stock(s)?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each actIndex In selectedRows
                            ' Negative row handles, such as group rows, are skipped.
                            If actIndex > -1 Then

                                ' SellQty is used as the amount; dSellQty is that amount divided
                                ' by UnitFaceValue, e.g. 5000 / 100 = 50.
                                Dim dSellQtyAmt As Double = GvHolding.GetRowCellValue(actIndex, "SellQty").ToString
                                Dim sStockCode As String = GvHolding.GetRowCellValue(actIndex, "qStockCode").ToString
                                Dim dSellQty As Double = GvHolding.GetRowCellValue(actIndex, "SellQty").ToString / GvHolding.GetRowCellValue(actIndex, "UnitFaceValue").ToString

                                ' Rows left with a SellQty of 0 produce no order.
                                If dSellQtyAmt <> 0 Then
                                    'Create Sell Order - Single Fund Code
                                    If ChkFund.CheckState = CheckState.Checked Then
                                        ' In single-fund mode the amount is sent negated to mark a
                                        ' sell, priced at the stock's close price.
                                        FendarenServices.RadarStockService.AddRTCOrder(CmbFundCode.Text, sStockCode, dSellQtyAmt * -1, FendarenServices.SDFRateRefService.GetClosePrice(sStockCode), False)

                                    Else 'Create Sell Order - Selected Fund
                                        ' In strategy mode the strategy text goes with both the
                                        ' amount and the derived quantity.
                                        FendarenServices.RadarStockService.GenerateAdhocSellOrder(ChkCmbStrategy.Text, sStockCode, dSellQtyAmt, dSellQty)

                                    End If
                                End If
                            End If
                        Next
                        XtraMessageBox.Show("Adhoc Sell Order(s) Generated.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The form closes only after the loop has finished; a failure part-way
                        ' shows no Done message and leaves any orders already sent in place.
                        Me.Close()
                    End If
                Else
                    XtraMessageBox.Show("No Stock Selected for Create Order.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            Else 'Buy
                ' The buy path runs only if the DvpBuy validation provider passes, and the cash
                ' check then blocks any total above the available cash.
                If DvpBuy.Validate() Then
                    'Check Cash Available
                    If CDbl(TxtCashAvailable.Text) < CDbl(TxtTotalOrderProceed.Text) Then
                        XtraMessageBox.Show("Total Order Proceed More Than Cash Available.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    ElseIf XtraMessageBox.Show("Confirm Make Buy Order(s) for " & CmbSec.Text & "?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' nPerFund is the share of the cash that the order uses: 1 for a single
                        ' fund, or total / cash otherwise; e.g. 5,000 / 20,000 gives 0.25.
                        Dim nPerFund As Double

                        If ChkFund.CheckState = CheckState.Checked Then
                            nPerFund = 1
                        Else
                            nPerFund = TxtTotalOrderProceed.Text / TxtCashAvailable.Text
                        End If

                        'Create Buy Order
                        FendarenServices.RadarStockService.GenerateAdhocBuyOrder(DTFundListWithCash, CmbSec.Text, TxtQuantity.Text, nPerFund, TxtLastPrice.Text)

                        XtraMessageBox.Show("Adhoc Buy Order(s) Generated.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkCmbStrategy_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles ChkCmbStrategy.Closed
        Try
            ' Closing the strategy dropdown reloads holdings, but LoadHolding does nothing outside
            ' Sell mode.
            LoadHolding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadFundListWithCashAvailable()
        Try
            If ChkCmbStrategy.Text.Length > 0 And CmbSec.Text.Length > 0 Then
                ' The table is cleared before the service call, so if the call throws, the buy
                ' path sees no funds at all.
                DTFundListWithCash.Rows.Clear()
                ' ShowForm fails if a splash form is already shown.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)
                Try
                    ' This replaces the field's table with the service result instead of filling
                    ' the cleared one.
                    DTFundListWithCash = FendarenServices.RadarStockService.GenFundListWithCashAvailable(ChkCmbStrategy.Text, CmbSec.Text)
                Finally
                    SplashScreenManager.CloseForm(False)
                End Try

                ' An empty result shows zero cash.
                If DTFundListWithCash.Rows.Count > 0 Then
                    ' Compute sums CashAvailable over all rows; funds holding 10,000 and 2,500.5
                    ' show as 12,500.50, with group separators and no leading zero.
                    TxtCashAvailable.Text = FormatNumber(DTFundListWithCash.Compute("SUM(CashAvailable)", ""), 2, TriState.False, TriState.UseDefault, TriState.True)
                Else
                    TxtCashAvailable.Text = FormatNumber(0, 2, TriState.False, TriState.UseDefault, TriState.True)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadSingleFundCashAvailable()
        Try
            If CmbFundCode.Text.Length > 0 And CmbSec.Text.Length > 0 Then
                ' A one-row table is built by hand so that single-fund mode hands the buy order
                ' the same table shape as strategy mode.
                DTFundListWithCash.Rows.Clear()

                'Get Cash Available - Single Fund Code
                Dim DRFund As GenFundListWithCashAvailableRow = DTFundListWithCash.NewGenFundListWithCashAvailableRow
                With DRFund
                    .qFundCode = CmbFundCode.Text
                    ' The cash lookup depends on both the fund and the security, so it must be
                    ' rerun when either one changes.
                    .CashAvailable = FendarenServices.RadarStockService.GetFundCashAvailable(CmbFundCode.Text, CmbSec.Text)
                End With
                DTFundListWithCash.Rows.Add(DRFund)

                ' A row was just added, so this check always passes here.
                If DTFundListWithCash.Rows.Count > 0 Then
                    TxtCashAvailable.Text = FormatNumber(DTFundListWithCash.Compute("SUM(CashAvailable)", ""), 2, TriState.False, TriState.UseDefault, TriState.True)
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadHolding()
        Try
            'Load Stock Holding
            If (CmbTranType.SelectedIndex = 1) AndAlso (ChkCmbStrategy.Text.Length > 0 Or CmbFundCode.Text.Length > 0) Then

                Dim dtHolding As RS_RadarStock.DsProEqtFo.GetRTCHoldingSummaryDataTable
                ' Both texts are passed whatever their enabled state, so a value left in the
                ' disabled selector is still sent.
                dtHolding = FendarenServices.RadarStockService.GetRTCHoldingSummary(ChkCmbStrategy.Text, CmbFundCode.Text)

                ' The old binding is dropped before the new table is bound, and the columns are
                ' then sized to fit their contents.
                GridHolding.DataSource = Nothing
                GridHolding.DataSource = dtHolding
                GvHolding.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Grid Holding Event"

    Private Sub GvHolding_InvalidValueException(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles GvHolding.InvalidValueException
        Try
            ' NoAction suppresses the grid's own error message, since ValidatingEditor has already
            ' shown one, and HideEditor then discards the rejected value.
            e.ExceptionMode = ExceptionMode.NoAction
            GvHolding.HideEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GvHolding_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GvHolding.ValidatingEditor
        Try
            ' An edited value larger than the focused row's UnitFaceValue, read from its display
            ' text, is rejected.
            If e.Value > CDbl(GvHolding.GetRowCellDisplayText(GvHolding.FocusedRowHandle, "UnitFaceValue")) Then
                XtraMessageBox.Show("Sell Quantity Cannot More Than Current Holding.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                e.Valid = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Cash Available Tab Event"

    Private Sub CmbSec_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles CmbSec.Closed
        Try
            If CmbSec.Text.Length > 0 Then
                'Cash Available Tab
                If ChkFund.CheckState = CheckState.Checked Then 'Single Fund Code
                    LoadSingleFundCashAvailable()
                Else
                    LoadFundListWithCashAvailable()
                End If

                ' The last price is the security's close price, rounded to two places.
                TxtLastPrice.Text = FormatNumber(FendarenServices.SDFRateRefService.GetClosePrice(CmbSec.Text), 2, TriState.False, TriState.UseDefault, TriState.True)
                If TxtQuantity.Text.Length > 0 Then
                    ' The quantity handler is rerun so the total reflects the new price without
                    ' the quantity being edited again.
                    TxtQuantity_EditValueChanged(TxtQuantity, EventArgs.Empty)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtQuantity_EditValueChanged(sender As Object, e As EventArgs) Handles TxtQuantity.EditValueChanged
        Try
            ' Setting the text reformats the quantity to two decimals with group separators, so
            ' 1000 becomes 1,000.00.
            TxtQuantity.Text = FormatNumber(TxtQuantity.Text, 2, TriState.False, TriState.UseDefault, TriState.True)

            ' The total is computed only when both price and quantity are positive; e.g. 1.25 ×
            ' 1,000 gives 1,250.00, and anything else shows 0.00.
            If TxtLastPrice.Text > 0 And TxtQuantity.Text > 0 Then
                TxtTotalOrderProceed.Text = FormatNumber(Math.Round((TxtLastPrice.Text * TxtQuantity.Text), 2), 2, TriState.False, TriState.UseDefault, TriState.True)
            Else
                TxtTotalOrderProceed.Text = FormatNumber(0, 2, TriState.False, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkFund_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFund.CheckedChanged
        Try
            ' Only one selector is active at a time, and the active one is highlighted in
            ' LightGoldenrodYellow.
            If ChkFund.CheckState = CheckState.Checked Then
                CmbFundCode.Enabled = True
                CmbFundCode.BackColor = Color.LightGoldenrodYellow
                ChkCmbStrategy.Enabled = False
                ChkCmbStrategy.BackColor = Control.DefaultBackColor
            Else
                CmbFundCode.Enabled = False
                CmbFundCode.BackColor = Control.DefaultBackColor
                ChkCmbStrategy.Enabled = True
                ChkCmbStrategy.BackColor = Color.LightGoldenrodYellow
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbFundCode_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles CmbFundCode.Closed
        Try
            ' In Sell mode a new fund reloads holdings; in Buy mode it reloads cash, which stays
            ' unchanged until a security is also chosen.
            If CmbTranType.SelectedIndex = 1 Then
                LoadHolding()
            Else
                LoadSingleFundCashAvailable()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
