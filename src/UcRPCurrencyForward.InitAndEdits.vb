' Sets up and edits a currency forward deal entry control, and recalculates settled amounts when
' bank rates change. On load, Init resets every input, switches the layout between the W/S book
' (bWSFlag) and the ordinary book, binds the grid to DTCFDeal and adds one blank row;
' LoadDataToComponent then leaves two lookups empty so they are filled from typed text. Edit
' handlers keep dependent fields in step: the FI lookup feeds the counterparty text, the maturity
' date drives the fixing date, and both refresh SetValCode. Helpers create a missing security
' record, read client attributes for a fund and total face values.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarSecurityPdf.DsProSecurityPdf
Imports FendarenServiceRef.RS_RadarReconcile.DsProReconcile
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenCommonLib


Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    ' to trigger when user select input control - lookup, combobox to open popup
    Private Sub cmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' sender is late bound, so Text is resolved at run time; empty text compares equal to
            ' Nothing in Visual Basic string comparison, so no lookup load happens and no popup
            ' opens.
            If sender.Text <> Nothing Then
                ' display popup
                LoadCMB(sender, sender.Text)
                ' LoadCMB first fills the list filtered by the typed text; the popup is opened
                ' afterwards so it shows the freshly loaded rows.
                sender.ShowPopup()
            End If

        Catch ex As Exception
            ' The rethrow happens only when the PresentationPolicy handling asks for it; otherwise
            ' the exception ends here after the policy has processed it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ' to initialize user control when load at the first time	
    Private Sub UcRPCurrencyForward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Init must run before LoadDataToComponent, because Init fills the other lookups and
            ' binds the grid, and the dealer text is set only afterwards.
            Init()

            LoadDataToComponent()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ' to load data to every components when initialize user control
    Public Sub LoadDataToComponent()

        Try
            ' to load data to lookup component for lazy loading, set this to empty
            cmbFI.Properties.DataSource = Nothing
            cmbCurrPair.Properties.DataSource = Nothing
            ' The dealer field is not reset by Init, so this is its only default: the current
            ' user's U_ID.
            txtDealer.Text = SecurityManager.CurrentUser.U_ID

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ' to initialize user control
    Public Sub Init()

        Try
            'control button 
            bNew = True
            bOpen = True
            bLoad = False ' flag    for Deal To Portfolio 
            'initial run with dates set to current business dates
            dtpTradeDate.DateTime = dtBoBizDate
            dtpSpotDate.DateTime = dtBoBizDate
            ' When this changes the value, the maturity handler below runs and sets the fixing
            ' date two working days earlier, then calls SetValCode; the next line overwrites that
            ' fixing date.
            dtpMaturityDate.DateTime = dtNextBizDate
            dtpFixingDate.DateTime = dtNextBizDate

            ' to clear combobox, text box data 
            cmbFI.EditValue = ""
            cmbFI.Text = ""

            cmbCurrPair.EditValue = ""
            cmbCurrPair.Text = ""

            cmbHedgeCurr.EditValue = ""
            cmbHedgeCurr.Text = ""

            cmbSettledCurr.EditValue = ""
            cmbSettledCurr.Text = ""

            cmbBuySell.Text = ""
            cmbBuySell.EditValue = ""

            ' If a zeroed value changes CalcExRateBnk, its recalculation handler runs with an
            ' empty currency pair and only moves focus to cmbCurrPair. The trade date focus call
            ' later in Init comes after this, so trade date ends up with focus.
            CalcFwdPointBnk.Value = 0
            CalcExRateBnk.Value = 0
            CalcListRefPrice.Value = 0
            CalcCloseRefPrice.Value = 0
            CalcListWSPrice.Value = 0
            CalcTotalAmt.Value = 0
            CalcSettleAmt.Value = 0
            ' "DCF" is the same literal that the security helpers below pass to
            ' AutoCreateSecurity.
            txtCurr.Text = "DCF"
            txtCurr1.Text = ""
            txtCurr2.Text = ""
            txtCshCP.Text = ""

            txtGroupID.Text = ""

            txtTreasuryDealer.Text = ""

            ' The bank forward point, exchange rate and settled amount panels start hidden, while
            ' the reference price group and lblText start visible.
            gcReferencePrice.Visible = True
            pcFwdPt.Visible = False
            pcExRate.Visible = False
            pcSettledAmt.Visible = False
            lblText.Visible = True

            cmbFI.Enabled = True
            cmbCurrPair.Enabled = True
            cmbHedgeCurr.Enabled = True
            cmbBuySell.Enabled = True

            txtHedgeTagKey.Enabled = True

            txtValCode.Enabled = True
            chkValCode.Enabled = True
            txtRefNo.Enabled = True
            ' The deliver FX flag is the only input here that starts disabled.
            chkDeliverFXFlag.Enabled = False

            ' Excel import mode flags are cleared before the import screen is reset, and the
            ' upload error list stays hidden until an import reports errors.
            bExcel = False
            bExcelCurrPair = False
            ClearExcelImportScreen()
            grpUploadErrorList.Visible = False

            gcOrderInfo.Enabled = True

            pcRelatedInfo.Enabled = True

            txtTotalRow.ForeColor = Color.BlueViolet
            txtTotalRow.Font = New Font(txtTotalRow.Font, FontStyle.Bold)

            lblTotalRow.ForeColor = Color.DarkViolet
            lblTotalRow.Font = New Font(lblTotalRow.Font, FontStyle.Bold)

            txtTrnCode.Text = "FWD Open"

            txtHedgeTagKey.Text = ""
            txtRefNo.Text = ""
            txtValCode.Text = ""
            chkValCode.Checked = False
            chkDeliverFXFlag.Checked = False

            ' SettledAmt starts hidden even though the rate handler writes it on every qualifying
            ' row.
            GridView1.Columns.Item("SettledAmt").Visible = False

            GridView1.Columns.Item("VetoErr").Visible = True

            ' The W/S book shows total FV, treasury dealer and an editable WS price, and lets each
            ' grid row carry its own client columns and editable fRefPrice. The other book shows
            ' the import button, an editable list reference price and a read-only closing
            ' reference price, and hides those client columns.
            If bWSFlag Then
                btnImport.Visible = False
                ' 2025-02-21 [Currency Forward] For W/S book, admin need to show Total FV thu
                lblTotalFV.Visible = True
                CalcTotalAmt.Visible = True
                ' 2025-02-13 [Currency Forward] Require to show treasury dealer field for failed trade not pop-up during EOD
                pcTreasuryDealer.Visible = True
                ' 2025-02-13 [Currency Forward] Require to show WS Price for selected currency unit of measurement
                pcListWSPrice.Visible = True
                CalcListWSPrice.Properties.ReadOnly = False
                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow
                pcListRefPrice.Visible = False
                'Referencing price
                GridView1.Columns.Item("qRepresentativeID").Visible = True
                GridView1.Columns.Item("ClientRegion").Visible = True
                GridView1.Columns.Item("ClientType").Visible = True
                GridView1.Columns.Item("fRefPrice").Visible = True
                GridView1.Columns.Item("fRefPrice").OptionsColumn.ReadOnly = False
                GridView1.Columns.Item("fRefPrice").AppearanceCell.BackColor = Color.White
            Else
                btnImport.Visible = True
                ' 2025-02-21 [Currency Forward] For W/S book, admin need to show Total FV thu
                lblTotalFV.Visible = False
                CalcTotalAmt.Visible = False
                ' 2025-02-13 [Currency Forward] Require to show treasury dealer field for failed trade not pop-up during EOD
                pcTreasuryDealer.Visible = False
                ' 2025-02-13 [Currency Forward] Require to show WS Price for selected currency unit of measurement
                pcListWSPrice.Visible = False
                pcListRefPrice.Visible = True
                CalcListRefPrice.Properties.ReadOnly = False
                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow
                ' 2025-04-18 Closing Reference Price will be key in by the counterparty. Trader/Risk will not handle it
                CalcCloseRefPrice.Properties.ReadOnly = True
                CalcCloseRefPrice.BackColor = Color.White
                'Referencing price
                pcListRefPrice.Location = New System.Drawing.Point(12, 26)
                GridView1.Columns.Item("qRepresentativeID").Visible = False
                GridView1.Columns.Item("ClientRegion").Visible = False
                GridView1.Columns.Item("ClientType").Visible = False
                GridView1.Columns.Item("fRefPrice").Visible = False
                GridView1.Columns.Item("CloseRefPrice").Visible = False
            End If

            ' WSProfit is hidden in both layouts, although the W/S branch of the rate handler
            ' fills it.
            GridView1.Columns.Item("WSProfit").Visible = False

            btnList.Enabled = True
            btnListHolding.Enabled = True


            ' to call sub program to load data to lookup table
            LoadCMB(cmbRepresentative, Nothing)
            LoadCMB(cmbFundCode, Nothing)
            LoadCMB(cmbCounterParty, Nothing)
            LoadCMB(cmbCurrencyPair, Nothing)

            ' initialize grid - reset datasource
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = Me.DTCFDeal
            DTCFDeal.Clear()
            ' add first row to grid by default

            AddNewGridRow()
            GridView1.BestFitColumns()

            dtpTradeDate.Focus()

            '******* Auto Sorting *************

            ArrangeColumnOrder()

            ' Error indicators left on inputs from a previous deal are cleared last, after all
            ' values have been reset.
            RemoveControlError()

            ' clear listbox
            Me.ListBoxExcelUpload.Items.Clear()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ' to handle event when EditValueChanged change for Lookup Control
    Private Sub cmbFI_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFI.EditValueChanged

        Try

            ' A Nothing EditValue ends the handler early, so neither txtCshCP nor SetValCode is
            ' touched.
            If cmbFI.EditValue Is Nothing Then Exit Sub


            ' A chosen FI code is copied as is into the counterparty cash text. SetValCode then
            ' runs on every non-Nothing change, including a clear to "".
            If cmbFI.EditValue <> "" Then
                txtCshCP.EditValue = cmbFI.EditValue

            Else
                txtCshCP.EditValue = ""

            End If

            SetValCode()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ' to handle event when text/value is changed in textbox	
    Private Sub CalcFwdPointBnk_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcFwdPointBnk.LostFocus, CalcExRateBnk.EditValueChanged, CalcExRateBnk.LostFocus, CalcCloseRefPrice.LostFocus

        ' Events from CalcFwdPointBnk, CalcExRateBnk and CalcCloseRefPrice all recalculate
        ' the settled amounts.
        Try

            Dim dblDefaultWSProfit As Double = 0
            Dim sHedgeCurr As String
            Dim dblSettledAmt As Double = 0
            Dim dblDefaultSettleAmt As Double = 0
            Dim decNewFwdRate, decNewSettledAmt As Decimal
            decNewFwdRate = 0
            decNewSettledAmt = 0
            ' to check whether changed value is insert into ExchRateBnk
            If sender.name = "CalcExRateBnk" Or sender.name = "CalcCloseRefPrice" Or sender.name = "CalcFwdPointBnk" Then
                'for ExchRateBnk
                If (cmbCurrPair.Text <> "" And cmbHedgeCurr.Text <> "") Then
                    ' The pair token that GetParam returns at position 1 with "/" is compared to
                    ' the hedge currency. When they match, rates are used directly; otherwise the
                    ' bank rate and reference prices are inverted.
                    sHedgeCurr = ClassCommonLib.GetParam(cmbCurrPair.Text, "/", 1).ToString

                    'to calculate setteld amount whenever exchange rate(typed) changed
                    If CalcExRateBnk.Value <> 0 Then
                        'to calculate row value in grid
                        If bWSFlag Then
                            ' Rows with zero face value are skipped and keep their earlier
                            ' SettledAmt and WSProfit.
                            For iRow = 0 To GridView1.RowCount - 1
                                With GridView1
                                    If .GetRowCellValue(iRow, "DEV_FaceValue") <> 0 Then
                                        If cmbHedgeCurr.Text = sHedgeCurr Then
                                            ' CalcExRateBnk.Value is the bank exchange rate.
                                            ' Example: client point 0.0050 +
                                            ' rate 1.3500 = 1.3550, rounded to 8 places away from
                                            ' zero.
                                            decNewFwdRate = Math.Round(.GetRowCellValue(iRow, "DEV_ForwardPointClient") + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                            ' Row settled amount is (client forward rate minus row
                                            ' fRefPrice) times face value, rounded for the settled
                                            ' currency. Example: 1.3550 minus 1.3500 times
                                            ' 1,000,000 gives 5,000 before currency rounding.
                                            dblSettledAmt = FendarenServices.UtilityService.CurrencyRound((decNewFwdRate - .GetRowCellValue(iRow, "fRefPrice")) * .GetRowCellValue(iRow, "DEV_FaceValue"), cmbSettledCurr.EditValue)
                                            ' Despite its name, decNewSettledAmt holds the bank
                                            ' forward rate, which is the bank forward point plus
                                            ' the bank exchange rate, rounded to 8 places.
                                            decNewSettledAmt = Math.Round(CalcFwdPointBnk.Value + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                            ' The default settle amount is (bank forward rate
                                            ' minus WS price) times the total amount. Example:
                                            ' 0.0040 plus 1.3500 gives 1.3540; minus 1.3500 and
                                            ' times 2,000,000 gives 8,000. No row value is used in
                                            ' this amount.
                                            dblDefaultSettleAmt = FendarenServices.UtilityService.CurrencyRound(Convert.ToDouble((decNewSettledAmt - CalcListWSPrice.Value) * CalcTotalAmt.Value), cmbSettledCurr.EditValue)


                                        Else
                                            ' In the inverted branch the bank rate is replaced by
                                            ' its reciprocal and the 8-place rounding is not
                                            ' applied. Example: 1 / 1.25 = 0.8, and a client point
                                            ' of 0.001 gives 0.801.
                                            decNewFwdRate = .GetRowCellValue(iRow, "DEV_ForwardPointClient") + (1 / CalcExRateBnk.Value)
                                            dblSettledAmt = FendarenServices.UtilityService.CurrencyRound((decNewFwdRate - (1 / .GetRowCellValue(iRow, "fRefPrice"))) * .GetRowCellValue(iRow, "DEV_FaceValue"), cmbSettledCurr.EditValue)
                                            decNewSettledAmt = CalcFwdPointBnk.Value + (1 / CalcExRateBnk.Value)
                                            dblDefaultSettleAmt = FendarenServices.UtilityService.CurrencyRound(Convert.ToDouble((decNewSettledAmt - (1 / CalcListWSPrice.Value)) * CalcTotalAmt.Value), cmbSettledCurr.EditValue)
                                        End If

                                        .SetRowCellValue(iRow, "SettledAmt", dblSettledAmt)

                                        'to calculate Default Profit
                                        dblDefaultWSProfit = FendarenServices.UtilityService.CurrencyRound(((.GetRowCellValue(iRow, "fRefPrice") - CalcListWSPrice.Value) * .GetRowCellValue(iRow, "DEV_FaceValue")), cmbSettledCurr.EditValue)
                                        .SetRowCellValue(iRow, "WSProfit", dblDefaultWSProfit)
                                        ' Because the default amount does not depend on the row,
                                        ' each qualifying row writes the same value. If no row has
                                        ' face value, CalcSettleAmt keeps its previous value.
                                        CalcSettleAmt.Value = dblDefaultSettleAmt
                                    End If
                                End With

                            Next

                        Else
                            For iRow = 0 To GridView1.RowCount - 1
                                With GridView1
                                    ' For a mismatched hedge currency, the inverted formula
                                    ' divides by the closing reference price, so such rows are
                                    ' only processed when that price is nonzero.
                                    If .GetRowCellValue(iRow, "DEV_FaceValue") <> 0 And (cmbHedgeCurr.Text = sHedgeCurr Or CalcCloseRefPrice.Value <> 0) Then
                                        If cmbHedgeCurr.Text = sHedgeCurr Then

                                            ' In the ordinary book every row shares the bank
                                            ' forward rate and closing price, and only face value
                                            ' varies. Example: 1.3540 − 1.3520 = 0.0020, times
                                            ' 500,000 gives 1,000.
                                            decNewFwdRate = Math.Round(CalcFwdPointBnk.Value + CalcExRateBnk.Value, 8, MidpointRounding.AwayFromZero)
                                            dblSettledAmt = FendarenServices.UtilityService.CurrencyRound((decNewFwdRate - CalcCloseRefPrice.Value) * .GetRowCellValue(iRow, "DEV_FaceValue"), cmbSettledCurr.EditValue)
                                        Else
                                            decNewFwdRate = CalcFwdPointBnk.Value + (1 / CalcExRateBnk.Value)
                                            dblSettledAmt = FendarenServices.UtilityService.CurrencyRound((decNewFwdRate - (1 / CalcCloseRefPrice.Value)) * .GetRowCellValue(iRow, "DEV_FaceValue"), cmbSettledCurr.EditValue)
                                        End If

                                        .SetRowCellValue(iRow, "SettledAmt", dblSettledAmt)
                                    End If
                                End With

                            Next
                        End If
                    End If

                Else
                    ' If the currency pair or hedge currency is missing, nothing is recalculated
                    ' and the user is sent back to the pair.
                    cmbCurrPair.Focus()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ' to handle event when value is changed for datetimepicker
    Private Sub dtpTradeDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTradeDate.EditValueChanged
    End Sub

    ' to handle event when value is changed for datetimepicker
    Private Sub dtpMaturityDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpMaturityDate.EditValueChanged

        Try
            ' Non-date input, such as a cleared editor, leaves the fixing date and value code
            ' unchanged.
            If IsDate(dtpMaturityDate.EditValue) Then
                ' The fixing date is moved 2 working days back from maturity using the global
                ' country code.
                dtpFixingDate.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpMaturityDate.EditValue, -2, sGlobalCountryCode)
                SetValCode()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' A security under qDerLink is created only when none exists, and it is given expiry month 1
    ''' in the second cycle and 0 otherwise. A failed creation only shows a message, so the caller
    ''' carries on.
    ''' </summary>
    Private Sub CheckSecCodeExist(ByVal sStockCode As String, ByVal sSettledCurr As String, ByVal iCalMethod As Integer)
        'to check whether the securities is exists
        Dim iExpiryMonth As Integer = 0

        If FendarenServices.UtilityService.CheckRecExist("qDerLink", sStockCode, "aaDerSecurityPdf", "") = False Then
            ' auto create Security if it doesn't exist yet
            If bCycle2nd Then
                iExpiryMonth = 1 ' for 2nd cycle
            End If
            If FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, sStockCode, "Currency Forward " & txtCurr1.Text & txtCurr2.Text & " With Bank " & txtCshCP.Text, "FWD", "DEV", cmbFI.Text, sSettledCurr, "310", "DEV", "DCF", iExpiryMonth, True, sSettledCurr, cmbHedgeCurr.Text, iCalMethod, cmbCurrPair.Text, 0, -1) = False Then
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Takes every value as a parameter instead of reading the screen, so it can run per imported
    ''' row; sCP fills both the bank text in the description and the slot where the screen version
    ''' passes cmbFI.Text.
    ''' </summary>
    Private Sub CheckExcelSecCodeExist(ByVal sStockCode As String, ByVal sHedgeCurr As String, ByVal sSettledCurr As String, ByVal sCurrencyPair As String, ByVal sCP As String, ByVal iCalMethod As Integer)
        'to check whether the securities is exists
        Dim iExpiryMonth As Integer = 0

        If FendarenServices.UtilityService.CheckRecExist("qDerLink", sStockCode, "aaDerSecurityPdf", "") = False Then
            ' auto create Security if it doesn't exist yet
            If bCycle2nd Then
                iExpiryMonth = 1 ' for 2nd cycle
            End If
            If FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, sStockCode, "Currency Forward " & sHedgeCurr & sSettledCurr & " With Bank " & sCP, "FWD", "DEV", sCP, sSettledCurr, "310", "DEV", "DCF", iExpiryMonth, True, sSettledCurr, sHedgeCurr, iCalMethod, sCurrencyPair, 0, -1) = False Then
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Has an empty body, so the load and click events it handles do nothing here.
    ''' </summary>
    Private Sub Thousand_Separator(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, gcOrderInfo.Click, dtpSpotDate.Click, dtpTradeDate.Click, PanelControl1.Click, cmbFI.Click, GcCcyFwd.Click
    End Sub

    ''' <summary>
    ''' Both attributes come from the FUND group of aaAAARptAttributeSdf for the given fund, and a
    ''' returned "0" is turned into an empty string.
    ''' </summary>
    Private Sub SetClientInfo(ByVal v_sFundCode As String, ByRef r_sClientRegion As String, ByRef r_sClientType As String)
        r_sClientRegion = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientRegion'")
        r_sClientType = FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qFundCode", v_sFundCode, " AND qRptAttGrp = 'FUND' AND Attribute = 'ClientType'")
        If r_sClientRegion = "0" Then
            r_sClientRegion = ""
        End If
        If r_sClientType = "0" Then
            r_sClientType = ""
        End If
    End Sub
    ''' <summary>
    ''' Sums DEV_FaceValue over every row of the typed table, so an empty table gives 0.
    ''' </summary>
    Private Function GetTotalAmt(ByVal DT As FoCurOrderTrnDataTable) As Double
        Dim iCountRow As Integer
        Dim dTotalAmt As Double = 0

        For iCountRow = 0 To DT.Rows.Count - 1
            dTotalAmt = dTotalAmt + Convert.ToDouble(DT(iCountRow).DEV_FaceValue)
        Next

        Return dTotalAmt
    End Function

    ''' <summary>
    ''' Uses the same summation as GetTotalAmt but reads DEV_FaceValue by column name from an
    ''' untyped table with late-bound addition.
    ''' </summary>
    Private Function GetTotalAmtHolding(ByVal DT As DataTable) As Double
        Dim iCountRow As Integer
        Dim dTotalAmt As Double = 0
        dTotalAmt = 0

        For iCountRow = 0 To DT.Rows.Count - 1
            dTotalAmt = dTotalAmt + DT(iCountRow)("DEV_FaceValue")
        Next

        Return dTotalAmt
    End Function
    ''' <summary>
    ''' Counts one per grid row, so the result equals GridView1.RowCount, and 0 when the view has no
    ''' rows.
    ''' </summary>
    Private Function GetTotalRow() As Integer
        Dim iCountRow As Integer
        Dim iTotalRow As Integer

        For iCountRow = 0 To GridView1.RowCount - 1
            iTotalRow = iTotalRow + 1
        Next

        Return iTotalRow
    End Function

End Class
