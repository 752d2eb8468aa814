' A data-entry control for unit trust orders: the user picks a target stock, counterparty, trade
' and value dates and a price, then fills a grid with one row per fund giving units and/or amount.
' The grid is bound to DTUTFOrder, whose layout comes from sCol; Initialise rebuilds it, and
' btnSave copies the header fields into every row before passing the table to SaveUTFFoTrn.
' CmbTranMode sets sTrnCode ("UP" for buy, "US" for sell) and, for sells, shows a per-fund holding
' column used to validate units. bNew separates composing a new order from viewing one loaded
' through btnList. The constructor must fill sCol and objValidate before anything calls
' Initialise, because Initialise uses both.
Imports FendarenServiceRef
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenMultilingual.Class_EN_US
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports FendarenServiceRef.RS_RadarUTF
Public Class UcUTOrder
    ''' <summary>
    ''' Read once when the control is built; Initialise puts it back into both date pickers on every
    ''' reset.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Bound to the grid. Initialise and GetUTFFoTrn replace it, and btnSave takes it back from the
    ''' grid's DataSource before saving.
    ''' </summary>
    Dim DTUTFOrder As New DataTable
    ''' <summary>
    ''' Pipe-separated column list for QuickDTColumn. Each entry names a column, and some add a type
    ''' and another value after commas.
    ''' </summary>
    Dim sCol As String
    ''' <summary>
    ''' True while a new order is being composed. Only btnList sets it to False, after its own
    ''' Initialise. It gates the grid's Enter/Insert/Delete keys and decides whether a mode change
    ''' resets the form.
    ''' </summary>
    Dim bNew As Boolean = True
    ''' <summary>
    ''' Written into every row at save. Only CmbTranMode_SelectedIndexChanged changes it: index 1
    ''' gives "US", any other index gives "UP".
    ''' </summary>
    Dim sTrnCode As String = "UP"
    ''' <summary>
    ''' Controls whose validation errors RemoveCtrlErr clears on each reset.
    ''' </summary>
    Dim objValidate() As Object

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' The two lookup combos share these handlers; LoadCMB tells them apart by control name.
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCPCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        objValidate = New Object() {cmbStockCode, cmbCPCode}
        sCol = "qFundCode|" & _
                     "OrderUnit,Decimal,0|" & _
                     "OrderProceed,Decimal,0|" & _
                     "TranUnit,Decimal,0|" & _
                     "NetProceed,Decimal,0|" & _
                     "ExchgRateSF,double,0|" & _
                     "qUTFTrnID|" & _
                     "TotalHolding,Decimal,0|" & _
                     "qStockCode|qCPCode|qTrnCode|TradeDate,Date|ValueDate,Date|TranPrice,Decimal,0|Remarks"
        ' While bNew is still True, this can go through CmbTranMode_SelectedIndexChanged and so
        ' into Initialise.
        CmbTranMode.SelectedIndex = 0
        ' Buy is the default mode, so the holding column starts hidden; sell mode shows it again.
        gvUTFOrder.Columns("TotalHolding").Visible = False
        Initialise()
    End Sub
    ''' <summary>
    ''' Fills captions and supertips from the current language object and blanks the value labels,
    ''' so no designer text shows before a stock or order is chosen.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim lang As FendarenMultilingual.Class_EN_US = MYLanguage

        grpFF.Text = MYLanguage.Hdr_TarFeederFund
        grpTF.Text = MYLanguage.Hdr_TarFundOrder
        grpTFDetails.Text = MYLanguage.Hdr_TarFundDetails

        btnSave.Text = lang.Btn_Save
        btnClear.Text = lang.Btn_Clear
        btnList.Text = lang.Btn_OrderList
        btnCancel.Text = lang.Btn_CancelOrder

        lblTranType.Text = lang.Lbl_TranType
        lblTargetFund.Text = lang.Lbl_TargetFundStockCode
        lblOrderDate.Text = lang.Lbl_OrderDate
        lblValDate.Text = lang.Lbl_ValueDate
        lblTranPrice.Text = lang.Lbl_Price
        lblOrderID.Text = lang.Lbl_OrderGrpId

        lblStockCur.Text = lang.Lbl_StockCurrency
        lblStockName.Text = lang.Lbl_StockName
        lblStockDesc.Text = lang.Lbl_StockDesc
        lblStockCurText.Text = ""
        lblStockNameText.Text = ""
        lblStockDescText.Text = ""
        lblOrderIDText.Text = ""

        lblRemarks.Text = lang.Lbl_Remarks
        lblCPCode.Text = lang.Lbl_CounterParty

        gccFundCode.Caption = lang.Col_FundCode
        gccOrderUnit.Caption = lang.Col_OrderUnit
        gccOrderProceed.Caption = lang.Col_OrderAmount
        gccTotalHolding.Caption = lang.Col_TotalHolding

        btnSave.SuperTip = GetSuperTips(lang.Stt_Save, lang.Stc_Save)
        btnClear.SuperTip = GetSuperTips(lang.Stt_Clear, lang.Stc_Clear)
        btnList.SuperTip = GetSuperTips(lang.Stt_List, lang.Stc_List)
        btnCancel.SuperTip = GetSuperTips(lang.Stt_Cancel, lang.Stc_CancelTransaction)
        CmbTranMode.SuperTip = GetSuperTips(lang.Stt_TransactionMode, lang.Stc_TransactionMode)
        dtpOrderDate.SuperTip = GetSuperTips(lang.Stt_TradeDate, lang.Stc_TradeDate)
        dtpValDate.SuperTip = GetSuperTips(lang.Stt_ValueDate, lang.Stc_ValueDate)
        cmbStockCode.SuperTip = GetSuperTips(lang.Stt_TargetFund, lang.Stc_TargetFund)
        txtPrice.SuperTip = GetSuperTips(lang.Stt_Price, lang.Stc_Price)
        mmRemarks.SuperTip = GetSuperTips(lang.Stt_Remarks, lang.Stc_RemarksRequest)
        cmbCPCode.SuperTip = GetSuperTips(lang.Stt_CounterParty, lang.Stc_CounterParty)

        ' Clears only the local alias; MYLanguage itself is untouched.
        lang = Nothing
    End Sub

    ''' <summary>
    ''' Returns the form to an empty new order: default dates, blank combos and remarks, price 0, a
    ''' fresh one-row grid and no order ID. It always leaves bNew True, so a caller that loads an
    ''' existing order must clear bNew afterwards.
    ''' </summary>
    Private Sub Initialise()
        dtpOrderDate.EditValue = dtBizDate
        dtpValDate.EditValue = dtBizDate
        cmbStockCode.SetMyValue("")
        cmbCPCode.SetMyValue("")
        mmRemarks.Text = ""
        ' Reloads the fund list used by the grid's fund column, filtered to the current user's
        ' active funds.
        LoadCMB(cmbFundCode)
        ' With price 0, the Recalc this may trigger changes nothing.
        txtPrice.Text = 0
        ' Unbinds before the table is replaced, so the grid never shows a half-built table.
        gcUTFOrder.DataSource = Nothing
        DTUTFOrder = New DataTable
        DTUTFOrder = QuickDTColumn(DTUTFOrder, sCol)
        DTUTFOrder.TableName = "UTFOrder"
        ' Starts the grid with one blank row, so the user has a line to type into.
        AddNewGridRow()

        gcUTFOrder.DataSource = DTUTFOrder
        gvUTFOrder.BestFitColumns()

        lblOrderIDText.Text = ""
        bNew = True
        RemoveCtrlErr()
    End Sub

    ''' <summary>
    ''' Fills in units or amount on every row from the current price. Units win: a row with nonzero
    ''' units gets its amount recomputed even if an amount was already there. Example: 1000 units at
    ''' price 1.2345 gives 1234.5 before CurrencyRound applies the stock currency's rounding. A row
    ''' with units 0 and amount 1000 at price 3 gets 333.33 units (two decimals, midpoint away from
    ''' zero). A price of 0 skips everything, which also avoids division by zero.
    ''' </summary>
    Private Sub Recalc()
        If CDbl(txtPrice.Text) <> 0 Then
            For i As Integer = 0 To DTUTFOrder.Rows.Count - 1
                If DTUTFOrder(i)("OrderUnit") <> 0 Then
                    DTUTFOrder(i)("OrderProceed") = FendarenServices.UtilityService.CurrencyRound(CDbl(DTUTFOrder(i)("OrderUnit") * CDec(txtPrice.Text)), lblStockCurText.Text)
                ElseIf (DTUTFOrder(i)("OrderUnit") = 0 And DTUTFOrder(i)("OrderProceed") <> 0) Then
                    DTUTFOrder(i)("OrderUnit") = Math.Round(DTUTFOrder(i)("OrderProceed") / CDec(txtPrice.Text), 2, MidpointRounding.AwayFromZero)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' New rows get 0 for units and amount and "" for fund code. The key handler, Recalc and save
    ''' compare against these values without checking for DBNull.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim row As DataRow = Me.DTUTFOrder.NewRow()
        row("qFundCode") = ""
        row("OrderProceed") = 0
        row("OrderUnit") = 0
        row("qUTFTrnID") = ""
        DTUTFOrder.Rows.Add(row)
        gcUTFOrder.DataSource = DTUTFOrder
    End Sub

    ''' <summary>
    ''' Shows the order listing in "O" mode as a modal dialog, then asks it for the chosen order ID.
    ''' If sOrderID is still Nothing, the form is reset. Otherwise the order's rows are loaded, and
    ''' the first row supplies the header fields.
    ''' </summary>
    Private Sub GetUTFFoTrn()
        Dim FoTrnList As New FormUTFFoTrnListing("O", "%%", "%%", "%%")
        Dim sOrderID As String = Nothing
        FoTrnList.ShowDialog()
        FoTrnList.GetUTFFoOrderID(sOrderID, "", "", "", Nothing, "")

        DTUTFOrder = New DataTable

        If Not sOrderID Is Nothing Then
            DTUTFOrder = FendarenServices.RadarUTFService.GetFOUTFTrnByOrderID(sOrderID)
            If DTUTFOrder.Rows.Count > 0 Then
                Dim FoTrn As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow = DTUTFOrder(0)
                If Not FoTrn Is Nothing Then
                    ' "O" orders are loaded for viewing, "C" orders are refused with a message,
                    ' and any other value leaves the form as it is.
                    Select Case Trim(FoTrn.Uploaded)
                        Case "O"
                            ' Because btnList has already set bNew to False, this mode change
                            ' updates sTrnCode and the holding column without calling Initialise
                            ' and wiping the order being loaded.
                            Select Case FoTrn.qTrnCode
                                Case "UP"
                                    CmbTranMode.SelectedIndex = 0
                                Case "US"
                                    CmbTranMode.SelectedIndex = 1
                                Case Else
                                    CmbTranMode.SelectedIndex = -1
                            End Select

                            For i As Integer = 0 To DTUTFOrder.Rows.Count - 1
                                ' The grid always shows positive quantities, whatever sign they
                                ' are stored with.
                                DTUTFOrder(i)("OrderUnit") = Math.Abs(DTUTFOrder(i)("OrderUnit"))
                                DTUTFOrder(i)("OrderProceed") = Math.Abs(DTUTFOrder(i)("OrderProceed"))
                            Next

                            gcUTFOrder.DataSource = Nothing
                            ' The returned table lacks the holding column, which the grid and
                            ' ValidateRow read. DataTable.Columns.Add would throw if the column
                            ' already existed. The grid is unbound first and then rebound so it
                            ' picks up the new column.
                            DTUTFOrder.Columns.Add("TotalHolding", GetType(System.Decimal))
                            gcUTFOrder.DataSource = DTUTFOrder

                            cmbStockCode.SetMyValue(FoTrn.qStockCode)
                            cmbCPCode.SetMyValue(FoTrn.qCPCode)
                            dtpOrderDate.EditValue = FoTrn.TradeDate
                            dtpValDate.EditValue = FoTrn.ValueDate
                            ' Changing the price can fire txtPrice_EditValueChanged, and its
                            ' Recalc recomputes amounts from units for the loaded rows.
                            txtPrice.Text = FoTrn.TranPrice
                            mmRemarks.Text = FoTrn.Remarks
                            ' This label is passed to SaveUTFFoTrn; it stays empty for a new
                            ' order.
                            lblOrderIDText.Text = sOrderID

                        Case "C"
                            MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Initialise()
                    End Select
                End If
            End If
        Else
            Initialise()
        End If
    End Sub

    Private Sub RemoveCtrlErr()
        For Each objItem As Object In objValidate
            Me.dvpUTF.RemoveControlError(objItem)
        Next
    End Sub

    ''' <summary>
    ''' Makes the grid editable only when a stock is chosen, and tints the fund-code cells to show
    ''' whether they can be edited.
    ''' </summary>
    Private Sub CtrlEnable(v_bEnable As Boolean)
        Dim clrBackColor As New Color
        If v_bEnable Then
            clrBackColor = Color.LightGoldenrodYellow
        Else
            clrBackColor = Color.WhiteSmoke
        End If
        gvUTFOrder.OptionsBehavior.Editable = v_bEnable
        gccFundCode.AppearanceCell.BackColor = clrBackColor
    End Sub

    ''' <summary>
    ''' Chooses the lookup by the control's upper-cased name; a name not listed loads nothing.
    ''' v_sKey passes text the user typed as a search key.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ' Single quotes in the user ID are doubled so it stays one literal inside the SQL
                ' filter. Only active funds assigned to that user are listed.
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund) AND Inactive = 0", Nothing, MainMdl.MYLanguage.Col_FundCode & "|" & MainMdl.MYLanguage.Col_FundName, Nothing, 0, 0)
            Case "CMBSTOCKCODE"
                ' Only active securities flagged 'UT' are offered as target funds.
                QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, "Inactive = 0 AND UnitTrust = 'UT'", Nothing, Nothing, Nothing, 0, 0)
            Case "CMBCPCODE"
                QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Only the glyph button reloads the full list and opens the dropdown.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Glyph Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            ' The exception policy returns True when the exception should propagate, so only then
            ' is it rethrown.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that is not in the list is used as a key to reload the lookup. An empty entry
    ''' skips the reload.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    Private Sub CmbTranMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranMode.SelectedIndexChanged
        Try
            ' Index 1 means sell. It shows the holding column second in the grid, so units can be
            ' checked against it.
            If CmbTranMode.SelectedIndex = 1 Then
                picBuySell.Image = My.Resources.Fendaren_Char_Sell
                sTrnCode = "US"
                gvUTFOrder.Columns("TotalHolding").Visible = True
                gvUTFOrder.Columns("TotalHolding").VisibleIndex = 1
            Else
                picBuySell.Image = My.Resources.Fendaren_Char_Buy
                sTrnCode = "UP"
                gvUTFOrder.Columns("TotalHolding").Visible = False
            End If
            ' When composing a new order, switching sides throws away rows entered for the other
            ' side. For a loaded order the rows are kept.
            If bNew Then
                Initialise()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Setting the mode can already run Initialise through the mode handler. The explicit
            ' call still resets a loaded order, where bNew is False.
            CmbTranMode.SelectedIndex = 0
            Initialise()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Units and amount each fill the other only while the other is still 0. Setting the amount
    ''' raises this event again, but by then units are nonzero, so the two never overwrite each
    ''' other in a loop. Example: typing 200 units at price 2.5 with amount 0 gives 500, then
    ''' rounded for the stock's currency.
    ''' </summary>
    Private Sub gvUTFOrder_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvUTFOrder.CellValueChanged
        Try
            With gvUTFOrder
                If e.Column.FieldName = "OrderUnit" And CDbl(txtPrice.Text) <> 0 Then
                    If .GetFocusedRowCellValue(gccOrderProceed) = 0 Then
                        .SetFocusedRowCellValue(gccOrderProceed, FendarenServices.UtilityService.CurrencyRound(CDbl(.GetFocusedRowCellValue(gccOrderUnit) * CDec(txtPrice.Text)), lblStockCurText.Text))
                    End If
                End If

                If e.Column.FieldName = "OrderProceed" And CDbl(txtPrice.Text) <> 0 Then
                    If .GetFocusedRowCellValue(gccOrderUnit) = 0 Then
                        .SetFocusedRowCellValue(gccOrderUnit, Math.Round(.GetFocusedRowCellValue(gccOrderProceed) / CDec(txtPrice.Text), 2, MidpointRounding.AwayFromZero))
                    End If
                End If

                ' In sell mode, choosing a fund fetches that fund's current holding of the
                ' selected stock for the row's holding cell.
                If e.Column.FieldName = "qFundCode" And CmbTranMode.SelectedIndex = 1 Then
                    If cmbStockCode.EditValue <> "" And .GetFocusedRowCellValue(gccFundCode) <> "" Then
                        Dim dCurentUTFHolding As Decimal = FendarenServices.RadarUTFService.GetCurentUTFHolding(.GetFocusedRowCellValue(gccFundCode), cmbStockCode.EditValue)
                        .SetFocusedRowCellValue(gccTotalHolding, dCurentUTFHolding)
                    End If

                End If
            End With
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Blocks leaving a row that has no fund code. In the mode whose text is "Sell", it also blocks
    ''' units above the row's holding, with a blank holding counted as 0. Example: 500 units against
    ''' a holding of 300 fails, and any positive units fail when no holding was fetched.
    ''' </summary>
    Private Sub gvUTFOrder_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gvUTFOrder.ValidateRow
        Try
            Dim view As GridView = sender
            If (view.GetRowCellValue(e.RowHandle, gccFundCode) = Nothing) Then
                e.Valid = False
                view.SetColumnError(gccFundCode, MYLanguage.Stc_SelectFund)
            End If
            If CmbTranMode.EditValue.ToString = "Sell" AndAlso view.GetRowCellValue(e.RowHandle, gccOrderUnit) > If(IsDBNull(view.GetRowCellValue(e.RowHandle, gccTotalHolding)), 0D, view.GetRowCellValue(e.RowHandle, gccTotalHolding)) Then
                e.Valid = False
                view.SetColumnError(gccOrderUnit, MYLanguage.Stc_UnitsExceedHolding)
            Else
                view.SetColumnError(gccOrderUnit, "")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    Private Sub gvUTFOrder_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gvUTFOrder.InvalidRowException
        Try
            ' Suppresses the grid's default error prompt; the column errors set in ValidateRow are
            ' left to show the problem.
            e.ExceptionMode = ExceptionMode.NoAction
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    Private Sub txtPrice_EditValueChanged(sender As Object, e As EventArgs) Handles txtPrice.EditValueChanged
        Try
            Recalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Handles both key events, and only for a new order. Enter or Insert adds a row only when the
    ''' last row has a fund code and nonzero units or amount, so blank rows cannot pile up. Insert
    ''' on an empty grid always adds a row.
    ''' </summary>
    Private Sub gvUTFOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles gvUTFOrder.KeyUp, gvUTFOrder.KeyDown
        Try
            If e.KeyCode = Keys.Enter And bNew = True Then
                With gvUTFOrder
                    Dim n As Integer = .RowCount - 1
                    Dim sFC As String = CStr(.GetRowCellValue(n, gccFundCode))
                    If ((.GetRowCellValue(n, gccOrderProceed) <> 0) Or (.GetRowCellValue(n, gccOrderUnit) <> 0)) And .GetRowCellValue(n, gccFundCode) <> "" Then
                        AddNewGridRow()
                        e.Handled = True
                    End If
                End With
            End If
            If e.KeyCode = Keys.Insert And bNew = True Then
                With gvUTFOrder
                    Dim n As Integer = .RowCount - 1
                    If .RowCount = 0 Then
                        AddNewGridRow()
                        e.Handled = True
                    Else
                        Dim sFC As String = CStr(.GetRowCellValue(n, gccFundCode))
                        If ((.GetRowCellValue(n, gccOrderProceed) <> 0) Or (.GetRowCellValue(n, gccOrderUnit) <> 0)) And .GetRowCellValue(n, gccFundCode) <> "" Then
                            AddNewGridRow()
                            e.Handled = True
                        End If
                    End If
                End With
            End If

            ' Deletes the focused row only after the user confirms.
            If e.KeyCode = Keys.Delete And bNew = True Then
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & "?", MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    gvUTFOrder.DeleteRow(gvUTFOrder.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' An empty stock clears the stock details and locks the grid. Any other stock fills currency,
    ''' name and description from lookups and unlocks the grid. The currency label is what
    ''' CurrencyRound later uses.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            If cmbStockCode.EditValue = "" Then
                lblStockCurText.Text = ""
                lblStockNameText.Text = ""
                lblStockDescText.Text = ""
                CtrlEnable(False)
            Else
                lblStockCurText.Text = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")
                lblStockNameText.Text = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")
                lblStockDescText.Text = FendarenServices.UtilityService.GetDesc("Description", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")
                CtrlEnable(True)
            End If
            ' In sell mode, only the focused row's holding is refreshed; other rows keep the
            ' holding fetched for the previous stock.
            If cmbStockCode.EditValue <> "" And gvUTFOrder.GetFocusedRowCellValue(gccFundCode) <> "" And CmbTranMode.SelectedIndex = 1 Then
                Dim dCurentUTFHolding As Decimal = FendarenServices.RadarUTFService.GetCurentUTFHolding(gvUTFOrder.GetFocusedRowCellValue(gccFundCode), cmbStockCode.EditValue)
                gvUTFOrder.SetFocusedRowCellValue(gccTotalHolding, dCurentUTFHolding)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs control validation first, then takes the grid's table back. A row without a fund code
    ''' stops the save before the service is called. Every row then gets the same stock,
    ''' counterparty, side, dates, price and remarks. Only a successful save resets the form;
    ''' otherwise the entries stay for correction.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim bSuccess As Boolean
            If dvpUTF.Validate Then
                DTUTFOrder = gcUTFOrder.DataSource

                For i As Integer = 0 To DTUTFOrder.Rows.Count - 1
                    If DTUTFOrder(i)("qFundCode") = "" Then
                        MessageBox.Show(MYLanguage.Str_MissingFundCode, MYLanguage.Str_UnableSave, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' Each row carries the order's stock, counterparty, buy/sell code, dates, price
                    ' and remarks.
                    DTUTFOrder(i)("qStockCode") = cmbStockCode.EditValue
                    DTUTFOrder(i)("qCPCode") = cmbCPCode.EditValue
                    DTUTFOrder(i)("qTrnCode") = sTrnCode
                    DTUTFOrder(i)("TradeDate") = dtpOrderDate.EditValue
                    DTUTFOrder(i)("ValueDate") = dtpValDate.EditValue
                    DTUTFOrder(i)("TranPrice") = CDec(txtPrice.Text)
                    DTUTFOrder(i)("Remarks") = mmRemarks.Text
                Next

                ' An empty order ID is passed for a new order; a loaded order passes its own ID.
                bSuccess = FendarenServices.RadarUTFService.SaveUTFFoTrn(DTUTFOrder, lblOrderIDText.Text)

                If bSuccess Then
                    MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Initialise()
                End If

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            ' Initialise leaves bNew True, so it is cleared here, before loading. That keeps
            ' GetUTFFoTrn's mode change from resetting the form and turns off row editing by key.
            Initialise()
            bNew = False
            GetUTFFoTrn()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Initialise()
            ' Opens the listing in "C" mode with the same wildcard filters. Nothing is read back
            ' from it, and the form has been reset beforehand.
            Dim FoTrnList As New FormUTFFoTrnListing("C", "%%", "%%", "%%")
            FoTrnList.ShowDialog()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True) Then Throw
        End Try
    End Sub

    Private Sub dtpOrderDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpOrderDate.EditValueChanged
        Try
            ' The value date follows each change of the order date, so it must be edited after the
            ' order date if it should differ.
            dtpValDate.EditValue = dtpOrderDate.EditValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub
End Class
