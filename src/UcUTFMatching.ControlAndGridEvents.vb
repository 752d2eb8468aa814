' Event handlers for a unit-trust matching screen that turn combo and date choices into filter
' state and keep the edited grid rows' amounts consistent. The account type handler clears the
' data and sets the PRS/EPF flags. It then forces the transaction mode handler to run, which
' rebuilds the transaction-code list, and the selection set there runs the code handler that sets
' sTrnCode. Grid edits read the shared DT table and the bGridCalc, bGridCalcCheck and sBuyCode
' fields, then rebind DT. The stock, date, price and CP handlers clear or reload the grid through
' GetUTFPrice and LoadGrid.
Imports FendarenServiceRef
Imports FendarenControls

Partial Public Class UcUTFMatching
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbTranMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTranMode.SelectedIndexChanged
        Try

            ' The list is rebuilt from empty on every mode change, so no codes from the previous
            ' mode stay behind.
            cmbTrnCode.Properties.Items.Clear()

            ' A CASH account gets no "ALL" entry, which shifts every index used below by one.
            If cmbAccountType.EditValue <> "CASH" Then
                cmbTrnCode.Properties.Items.Add("ALL")
            End If
            If CmbTranMode.SelectedIndex = 0 Then
                cmbTrnCode.Properties.Items.Add("Purchase")
                cmbTrnCode.Properties.Items.Add("Sale")
                cmbTrnCode.Properties.Items.Add("Cancel")
                ' Index 0 selects "ALL" when it was added, otherwise "Purchase".
                cmbTrnCode.SelectedIndex = 0
                grpUI.Visible = False
            ElseIf CmbTranMode.SelectedIndex = 1 Then
                cmbTrnCode.Properties.Items.Add("Switch In")
                cmbTrnCode.Properties.Items.Add("Switch Out")
                cmbTrnCode_UI.Properties.Items.Clear()
                cmbTrnCode_UI.Properties.Items.Add("Switch In")
                cmbTrnCode_UI.Properties.Items.Add("Switch Out")
                ' Index 1 selects "Switch In" when "ALL" heads the list, but "Switch Out" for a
                ' CASH account, where the list starts at "Switch In".
                cmbTrnCode.SelectedIndex = 1
                ' Only switch mode shows the second group of controls, whose own code list is
                ' refilled here.
                grpUI.Visible = True
            ElseIf CmbTranMode.SelectedIndex = 2 Then
                cmbTrnCode.Properties.Items.Add("Transfer In")
                cmbTrnCode.Properties.Items.Add("Transfer Out")
                ' Picks "ALL" for non-CASH accounts and "Transfer In" for CASH.
                cmbTrnCode.SelectedIndex = 0
                grpUI.Visible = False
            End If

        Catch ex As Exception

            ' The exception is rethrown only when the named policy's handling returns True;
            ' otherwise it is swallowed and the screen carries on.
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub cmbAccountType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAccountType.SelectedIndexChanged
        Try

            ' The grid is unbound and the table emptied first, so rows loaded for the previous
            ' account type are never shown under the new settings.
            Grid_Data.DataSource = Nothing
            DT.Clear()


            Select Case cmbAccountType.SelectedIndex

                ' Index 0 keeps all value/settle date pickers and the settle group field usable
                ' and clears both flags.
                Case 0
                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = True
                    dtpValueDate_UI.Enabled = True
                    dtpSettleDate.Enabled = True
                    dtpSettleDate_UI.Enabled = True
                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = True
                    lblSettleGroup.Visible = True
                    dtpValueDate.Visible = True
                    dtpSettleDate.Visible = True
                    dtpValueDate_UI.Visible = True
                    dtpSettleDate_UI.Visible = True
                    lblValueDate.Visible = True
                    lblSettleDate.Visible = True
                    lblValueDate_UI.Visible = True
                    lblSettleDate_UI.Visible = True
                    iPRSFlag = 0
                    iEPFFlag = 0

                ' Indexes 1 and 2 hide and disable every date picker and the settle group field;
                ' they differ only in which of the two flags is set to 1.
                Case 1
                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = False
                    dtpValueDate_UI.Enabled = False
                    dtpSettleDate.Enabled = False
                    dtpSettleDate_UI.Enabled = False
                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    dtpValueDate.Visible = False
                    dtpSettleDate.Visible = False
                    dtpValueDate_UI.Visible = False
                    dtpSettleDate_UI.Visible = False

                    lblValueDate.Visible = False
                    lblSettleDate.Visible = False
                    lblValueDate_UI.Visible = False
                    lblSettleDate_UI.Visible = False
                    iPRSFlag = 1
                    iEPFFlag = 0

                Case 2
                    calcFinalPrice.Enabled = True
                    dtpValueDate.Enabled = False
                    dtpValueDate_UI.Enabled = False
                    dtpSettleDate.Enabled = False
                    dtpSettleDate_UI.Enabled = False
                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    dtpValueDate.Visible = False
                    dtpSettleDate.Visible = False
                    dtpValueDate_UI.Visible = False
                    dtpSettleDate_UI.Visible = False

                    lblValueDate.Visible = False
                    lblSettleDate.Visible = False
                    lblValueDate_UI.Visible = False
                    lblSettleDate_UI.Visible = False
                    iPRSFlag = 0
                    iEPFFlag = 1
            End Select

            ' Runs after the flags are set for the new account type; an index outside 0 to 2
            ' leaves the controls and flags as they were.
            HandleGridAppearance()

            ' Setting the mode to -1 before 0 makes SelectedIndexChanged fire even when the mode
            ' was already 0. The transaction-code list is then always rebuilt for the new account
            ' type, for example dropping "ALL" when CASH is picked.
            CmbTranMode.SelectedIndex = -1
            CmbTranMode.SelectedIndex = 0

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try

            ' With bGridCalc off, edits keep their typed values with no sign handling or
            ' recalculation.
            If bGridCalc = True Then
                Dim row As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow = CType(GridView.GetFocusedDataRow(), RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow)
                ' A row whose qTrnCode appears in sBuyCode is a buy row and keeps the three
                ' multipliers at -1, 1, -1. Any other row gets 1, -1, 1, so buy rows carry
                ' negative gross and positive units and other rows the reverse.
                Dim iIdx As Integer = sBuyCode.ToList.IndexOf(row.qTrnCode)

                Dim iNetProceed As Integer = -1
                Dim iTranUnit As Integer = 1

                Dim iGrossProceed As Integer = -1

                If iIdx <= -1 Then
                    iNetProceed = 1
                End If
                If iIdx <= -1 Then
                    iTranUnit = -1
                End If
                If iIdx <= -1 Then
                    iGrossProceed = 1
                End If

                ' bGridCalcCheck is cleared by ticking chkDisableGridCalc; when set, editing one
                ' amount derives the others.
                If bGridCalcCheck Then
                    If e.Column.FieldName = "TranPrice" Then
                        ' For a buy row the units are derived from the net amount. Example: gross
                        ' -1000 with charges of 50 gives net -950; at price 10 that is -95, which
                        ' is flipped to 95 units.
                        row.TranPrice = CType(GridView.GetFocusedRowCellValue("TranPrice"), Double)
                        row.NetInvAmt = row.GrossProceed - (iNetProceed * (row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt + row.BankCharges + row.ServiceFee + row.GSTAmount))
                        If iTranUnit = 1 Then
                            row.TranUnit = Math.Round((Convert.ToDouble(row.NetInvAmt) / row.TranPrice), row.UnitRounding) * (-1)
                        Else
                            ' For a non-buy row the gross is derived from the units instead.
                            ' Example: -100 units at price 10 gives -1000, currency-rounded and
                            ' flipped to 1000.
                            row.GrossProceed = (FendarenServices.UtilityService.CurrencyRound(row.TranPrice * Convert.ToDouble(row.TranUnit), row.SettleCurrency)) * (-1)
                        End If
                    End If

                    If e.Column.FieldName = "GrossProceed" Then
                        ' The typed gross is forced to the row's sign whatever sign was entered,
                        ' so 500 on a buy row is stored as -500.
                        row.GrossProceed = CType((iGrossProceed * (Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed")))), Decimal)
                        row.NetInvAmt = row.GrossProceed - (iNetProceed * (row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt + row.BankCharges + row.ServiceFee + row.GSTAmount))
                        If iTranUnit = 1 Then
                            row.TranUnit = Math.Round((Convert.ToDouble(row.NetInvAmt) / row.TranPrice), row.UnitRounding) * (-1)
                        End If
                    End If

                    If e.Column.FieldName = "TranUnit" Then
                        ' Units are forced to the row's sign. Only non-buy rows re-derive gross
                        ' and net from them, because buy rows derive units from gross, never the
                        ' other way.
                        row.TranUnit = CType((iTranUnit * (Math.Abs(GridView.GetFocusedRowCellValue("TranUnit")))), Decimal)
                        If iTranUnit <> 1 Then
                            row.GrossProceed = (FendarenServices.UtilityService.CurrencyRound(row.TranPrice * Convert.ToDouble(row.TranUnit), row.SettleCurrency)) * (-1)
                            row.NetInvAmt = row.GrossProceed - (iNetProceed * (row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt + row.BankCharges + row.ServiceFee + row.GSTAmount))
                        End If
                    End If


                    ' Any edited charge is copied into the row before the net amount is recomputed
                    ' from the full set of charges.
                    If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" _
                        Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "BankCharges" _
                        Or e.Column.FieldName = "ServiceFee" Or e.Column.FieldName = "GSTAmount" Then

                        row.Item(e.Column.FieldName) = GridView.GetFocusedRowCellValue(e.Column.FieldName)

                        ' GST is recomputed only when a taxable charge changes. Editing
                        ' BankCharges or GSTAmount itself leaves GST as it is, so a hand-typed GST
                        ' survives until one of these four changes.
                        If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" _
                        Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "ServiceFee" Then

                            ' GST is the "UPF" rate on upfront charge plus rebate plus CPG amount,
                            ' and the "USF" rate on the service fee, each rounded in the
                            ' settlement currency. The fixed tax amount for a code is added only
                            ' when its base is nonzero. Rates use the country looked up for the
                            ' selected stock and the value date picker.
                            Dim sCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", CStr(cmbStockCode.EditValue), "")
                            row.GSTAmount = (FendarenServices.UtilityService.CurrencyRound((Convert.ToDouble(row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt) * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("UPF", dtpValueDate.EditValue, sCountryID, row.qFundCode, row.qStockCode, row.qCPCode)), row.SettleCurrency)) _
                                            + FendarenServices.UtilityService.CurrencyRound(IIf(row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("UPF", dtpValueDate.EditValue, sCountryID, row.qFundCode, row.qStockCode, row.qCPCode)), row.SettleCurrency) _
                                            + (FendarenServices.UtilityService.CurrencyRound((Convert.ToDouble(row.ServiceFee) * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("USF", dtpValueDate.EditValue, sCountryID, row.qFundCode, row.qStockCode, row.qCPCode)), row.SettleCurrency)) _
                                            + FendarenServices.UtilityService.CurrencyRound(IIf(row.ServiceFee = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("USF", dtpValueDate.EditValue, sCountryID, row.qFundCode, row.qStockCode, row.qCPCode)), row.SettleCurrency)
                        End If

                        row.NetInvAmt = row.GrossProceed - (iNetProceed * (row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt + row.BankCharges + row.ServiceFee + row.GSTAmount))
                        If iTranUnit = 1 Then
                            row.TranUnit = Math.Round((Convert.ToDouble(row.NetInvAmt) / row.TranPrice), row.UnitRounding) * (-1)
                        End If
                    End If
                Else
                    ' With derived calculation disabled, only signs are normalised: gross and
                    ' units take the row's sign and the price is made positive.
                    If e.Column.FieldName = "GrossProceed" Then
                        row.GrossProceed = CType((iGrossProceed * (Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed")))), Decimal)
                    End If

                    If e.Column.FieldName = "TranUnit" Then
                        row.TranUnit = CType((iTranUnit * (Math.Abs(GridView.GetFocusedRowCellValue("TranUnit")))), Decimal)
                    End If

                    If e.Column.FieldName = "TranPrice" Then
                        row.TranPrice = Math.Abs(GridView.GetFocusedRowCellValue("TranPrice"))
                    End If
                End If

                ' Recomputed after every edit so the net amount always matches the current gross
                ' and charges, even in the branches that did not set it.
                row.NetInvAmt = row.GrossProceed - (iNetProceed * (row.UpfrontCharge + row.UpfrontRebate + row.CpgUpFrAmt + row.BankCharges + row.ServiceFee + row.GSTAmount))
                ' A buy row's net proceed equals its gross proceed; other rows take the net
                ' investment amount after charges.
                If iNetProceed = -1 Then
                    row.NetProceed = row.GrossProceed
                Else
                    row.NetProceed = row.NetInvAmt
                End If


                If e.Column.FieldName = "ValueDate" Then
                    ' A changed value date re-derives the settlement date through the service,
                    ' passing the stock, agent and transaction code.
                    row.SettleDate = FendarenServices.RadarUTFService.GetUTFSettDate(row.qStockCode, row.qAgentCode, row.qTrnCode, row.ValueDate, 1)
                End If

                ' AcceptChanges marks every row in DT unchanged before the table is rebound to the
                ' grid.
                DT.AcceptChanges()
                Grid_Data.DataSource = DT
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTrnCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrnCode.SelectedIndexChanged

        Try
            ' Unbinding the grid keeps rows loaded under the previous code from showing until the
            ' grid is reloaded.
            Grid_Data.DataSource = Nothing

            ' Each label maps to a code filter. Purchase and Sale each cover two codes joined by
            ' "|", and "ALL" becomes "%%". A label not listed leaves sTrnCode as it was.
            Select Case cmbTrnCode.EditValue
                Case "Purchase"
                    sTrnCode = "UP|UN"
                Case "Sale"
                    sTrnCode = "US|UT"
                Case "Switch In"
                    sTrnCode = "UI"
                Case "Switch Out"
                    sTrnCode = "UO"
                Case "Transfer In"
                    sTrnCode = "UJ"
                Case "Transfer Out"
                    sTrnCode = "UK"
                Case "ALL"
                    sTrnCode = "%%"
                Case "Cancel"
                    sTrnCode = "UC"
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Shared by the stock code and value date editors, so a change to either one refetches the
    ''' price and reloads the grid.
    ''' </summary>
    Private Sub dtpValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged, dtpValueDate.EditValueChanged
        Try
            ' All three of value date, stock code and order ID must be filled. Otherwise nothing
            ' is loaded and the settle date just mirrors the value date.
            If dtpValueDate.EditValue IsNot Nothing AndAlso cmbStockCode.EditValue <> "" AndAlso txtOrderID.Text <> "" Then
                ' The price is fetched before the grid is reloaded.
                GetUTFPrice()
                LoadGrid()
            Else
                dtpSettleDate.EditValue = dtpValueDate.EditValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the handler above for the second control group, using its own stock, date and price
    ''' fetch but the same order ID and grid.
    ''' </summary>
    Private Sub dtpValueDate_UI_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValueDate_UI.EditValueChanged, cmbStockCode_UI.EditValueChanged
        Try
            If dtpValueDate_UI.EditValue IsNot Nothing AndAlso cmbStockCode_UI.EditValue <> "" AndAlso txtOrderID.Text <> "" Then
                GetUTFPrice_UI()
                LoadGrid()
            Else
                dtpSettleDate_UI.EditValue = dtpValueDate_UI.EditValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpSettleDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpSettleDate.EditValueChanged
        Try
            ' Only CASH accounts get a settle group. It is built as the stock code, "*", then the
            ' settle date as yyyyMMdd, so stock "ABC" gives "ABC*" followed by eight date digits.
            If cmbStockCode.EditValue IsNot Nothing And dtpSettleDate.EditValue IsNot Nothing And cmbAccountType.EditValue = "CASH" Then
                txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkDisableGridCalc_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisableGridCalc.CheckedChanged
        Try
            ' A ticked box turns off derived recalculation in the grid, leaving only the sign
            ' handling.
            If chkDisableGridCalc.Checked = True Then
                bGridCalcCheck = False
            Else
                bGridCalcCheck = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Leaving either final price control turns derived recalculation back on before the grid
    ''' reloads.
    ''' </summary>
    Private Sub calcFinalPrice_LostFocus(sender As Object, e As EventArgs) Handles calcFinalPrice.LostFocus, calcFinalPrice_UI.LostFocus
        Try
            chkDisableGridCalc.Checked = False
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged
        Try
            If cmbCPCode.EditValue IsNot Nothing Then
                ' The order ID is cleared before the stock codes. If clearing a stock code raises
                ' its EditValueChanged, the reload guard then fails on the empty order ID and only
                ' the settle date is mirrored.
                txtOrderID.Text = ""

                cmbStockCode.SetMyValue("")
                meStockName.Text = ""
                calcFinalPrice.Text = 0

                cmbStockCode_UI.SetMyValue("")
                meStockName_UI.Text = ""
                calcFinalPrice_UI.Text = 0

                chkDisableGridCalc.Checked = False

                ' Changing the counterparty drops all loaded rows; calculation is re-enabled so
                ' the next load starts with derived amounts on.
                Grid_Data.DataSource = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' The price is accepted only when the editor value is a string that parses as a Double
        ' greater than zero. A non-string value fails the TryCast and is rejected as non-numeric.
        If view.FocusedColumn.FieldName = "TranPrice" Then
            Dim unitValue As Double = 0

            If Not Double.TryParse(TryCast(e.Value, String), unitValue) Then
                e.Valid = False
                e.ErrorText = "Only numeric values are accepted."
            ElseIf unitValue <= 0 Then
                e.Valid = False
                e.ErrorText = "The unit price must be positive and greater than 0."
            End If
        End If

        If view.FocusedColumn.FieldName = "TranUnit" Then
            Dim amountValue As Decimal = 0

            ' Returns at once on a non-numeric value, so the rounding check below only ever sees
            ' parseable input.
            If Not Decimal.TryParse(e.Value.ToString(), amountValue) Then
                e.Valid = False
                e.ErrorText = "Only numeric values are accepted."
                Return
            End If

            Dim row As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow = TryCast(view.GetFocusedDataRow(), FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRow)

            If row IsNot Nothing Then
                Dim unitRounding As Integer = row.UnitRounding

                ' The entered units may not carry more decimal places than the row's UnitRounding.
                ' Without a focused data row this check is skipped.
                If Not IsWithinUnitRounding(e.Value, unitRounding) Then
                    e.Valid = False
                    e.ErrorText = "Unit decimal places cannot exceed fund unit rounding setting of " & CStr(unitRounding) & "."
                End If
            End If
        End If
    End Sub

    Private Function IsWithinUnitRounding(value As Object, unitRounding As Integer) As Boolean
        ' A missing or DBNull value counts as outside the rounding, so the caller rejects it.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return False
        End If

        Dim stringValue As String = value.ToString().Trim()
        ' Signs are removed so only the digits and the decimal point are examined.
        stringValue = stringValue.Replace("-", "").Replace("+", "")

        ' Only "." is treated as the decimal separator; a value without it has no decimals and
        ' always passes.
        If stringValue.Contains(".") Then
            Dim decimalPlaces As String() = stringValue.Split("."c)
            ' Trailing zeros are ignored. With UnitRounding 2, "12.3400" counts 2 places and
            ' passes, while "12.345" counts 3 and fails.
            Dim decimals As Integer = decimalPlaces(1).TrimEnd("0"c).Length
            Return decimals <= unitRounding
        End If

        Return True
    End Function
End Class
