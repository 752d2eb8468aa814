' Fills the fund, stock and product-type lookups and loads the list of unreversed transactions for
' the chosen date and product type. A drop-down button press or typed text loads a lookup. A
' change of product type, transaction date, fund or stock reloads the grid.
' LoadUnReverseTrnIntoGrid fetches rows into DT and copies the ones matching the fund and stock
' filters into DTT, which the grid shows. It then calls GetTranDetails for the first row, which
' reads the full transaction into TranDT and the form fields and converts amounts between local
' and foreign currency with the stored exchange rate.
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef


Partial Public Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Binds the fund lookup to the rows the service returns for the filter text, with the code
    ''' used as both the shown and the stored value, then opens the popup. An empty result leaves
    ''' the earlier columns and data source in place.
    ''' </summary>
    Private Sub LoadcmbFundCode(v_Fund As String, v_sTop As String)
        Try
            Dim dtFundLookup As RS_SDFTran.dsSDFTran.paaAAAFundSdfLookUpDataTable

            dtFundLookup = SDFTranService.GetFundLookUp(v_Fund, v_sTop)
            If dtFundLookup.Rows.Count > 0 Then
                cmbFundCode.Properties.Columns.Clear()
                cmbFundCode.Properties.Columns.Add(New LookUpColumnInfo("qFundCode", 150, MYLanguage.Col_FundCode))
                cmbFundCode.Properties.Columns.Add(New LookUpColumnInfo("FundName", 250, MYLanguage.Col_FundName))
                cmbFundCode.Properties.DisplayMember = "qFundCode"
                cmbFundCode.Properties.ValueMember = "qFundCode"
                cmbFundCode.Properties.DataSource = dtFundLookup
                cmbFundCode.ShowPopup()
            End If
        Catch ex As Exception
            ' The exception goes back up only when the PresentationPolicy handler returns True.
            ' Otherwise the lookup just stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadcmbFundCode, but the service also narrows the securities by the product type
    ''' text in CmbProductType. A product type should therefore be chosen before stocks are looked
    ''' up.
    ''' </summary>
    Private Sub LoadcmbStockCode(v_sStock As String, v_sTop As String)
        Try
            Dim dtSecurityLookup As RS_SDFTran.dsSDFTran.paaAAASecuritySdfLookUpDataTable

            dtSecurityLookup = SDFTranService.GetSecurityLookUpByProductType(v_sStock, CmbProductType.Text.ToString, v_sTop)
            If dtSecurityLookup.Rows.Count > 0 Then
                cmbStockCode.Properties.Columns.Clear()
                cmbStockCode.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 150, MYLanguage.Col_StockCode))
                cmbStockCode.Properties.Columns.Add(New LookUpColumnInfo("StockName", 250, MYLanguage.Col_StockName))
                cmbStockCode.Properties.DisplayMember = "qStockCode"
                cmbStockCode.Properties.ValueMember = "qStockCode"
                cmbStockCode.Properties.DataSource = dtSecurityLookup
                cmbStockCode.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the drop-down button loads the list, with "%%" as the filter. Other editor buttons are
    ''' ignored.
    ''' </summary>
    Private Sub CmbProductType_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles CmbProductType.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbProductType("%%", "")
        End If
    End Sub

    ''' <summary>
    ''' Typed text that does not match an item is sent as the filter. Empty text is skipped so it
    ''' does not trigger a load.
    ''' </summary>
    Private Sub CmbProductType_ProcessNewValue(sender As Object, e As EventArgs) Handles CmbProductType.ProcessNewValue
        If CmbProductType.Text <> "" Then
            LoadcmbProductType(CmbProductType.Text.ToString(), "")
        End If
    End Sub


    Private Sub cmbFundCode_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbFundCode("%%", "")
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFundCode.ProcessNewValue
        If cmbFundCode.Text <> "" Then
            LoadcmbFundCode(cmbFundCode.Text.ToString(), "")
        End If
    End Sub


    Private Sub cmbStockCode_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbStockCode("%%", "")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the fund and product-type searches, a typed stock search passes "Top" as the second
    ''' argument instead of an empty string.
    ''' </summary>
    Private Sub cmbStockCode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbStockCode.ProcessNewValue
        If cmbStockCode.Text <> "" Then
            LoadcmbStockCode(cmbStockCode.Text.ToString(), "Top")
        End If
    End Sub
    ''' <summary>
    ''' A new product type makes any earlier fund and stock choice stale, so both are cleared and
    ''' re-enabled before the grid is reloaded. Clearing them fires their own EditValueChanged
    ''' handlers, but those skip the reload because the text is now empty, so the grid loads only
    ''' once. The Clear button stays disabled until a fund or stock filter is applied again.
    ''' </summary>
    Private Sub CmbProductType_EditValueChanged(sender As Object, e As EventArgs) Handles CmbProductType.EditValueChanged
        Me.cmbFundCode.SelectedText = ""
        Me.cmbStockCode.SelectedText = ""
        If Me.CmbProductType.SelectedText.Length > 0 AndAlso Me.dtpTranDate.Text <> "" Then
            cmbFundCode.Text = ""
            cmbStockCode.Text = ""
            cmbFundCode.EditValue = ""
            cmbStockCode.EditValue = ""

            cmbFundCode.Enabled = True
            cmbStockCode.Enabled = True
            btnClear.Enabled = False
            LoadUnReverseTrnIntoGrid()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the product-type handler but checks the product type text instead of SelectedText.
    ''' The grid is reloaded only once both a date and a product type are present.
    ''' </summary>
    Private Sub dtpTranDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTranDate.EditValueChanged
        Me.cmbFundCode.SelectedText = ""
        Me.cmbStockCode.SelectedText = ""
        If Me.CmbProductType.Text <> "" Then
            cmbFundCode.Text = ""
            cmbStockCode.Text = ""
            cmbFundCode.EditValue = ""
            cmbStockCode.EditValue = ""
            cmbFundCode.Enabled = True
            cmbStockCode.Enabled = True
            btnClear.Enabled = False
            LoadUnReverseTrnIntoGrid()
        End If
    End Sub

    ''' <summary>
    ''' Picking a fund narrows the grid that is already loaded. It needs both the date and the
    ''' product type, because the service query depends on them. The Clear button is enabled so the
    ''' filter can be undone.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        If Me.cmbFundCode.Text <> "" AndAlso (Me.dtpTranDate.Text <> "" And Me.CmbProductType.Text <> "") Then
            LoadUnReverseTrnIntoGrid()
            btnClear.Enabled = True
        End If
    End Sub


    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        If Me.cmbStockCode.Text <> "" AndAlso (Me.dtpTranDate.Text <> "" And Me.CmbProductType.Text <> "") Then
            LoadUnReverseTrnIntoGrid()
            btnClear.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the fund and stock filters and reloads the unfiltered list for the current date and
    ''' product type.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        cmbFundCode.Text = ""
        cmbStockCode.Text = ""
        cmbFundCode.EditValue = ""
        cmbStockCode.EditValue = ""
        LoadUnReverseTrnIntoGrid()
        btnClear.Enabled = False
    End Sub

    ''' <summary>
    ''' Every detail field is blanked first, so values from an earlier transaction do not stay on
    ''' screen when nothing is found. The save button is reset to its Save caption; GetTranDetails
    ''' switches it to Edit once a transaction is loaded.
    ''' </summary>
    Private Sub LoadUnReverseTrnIntoGrid()
        Dim i As Integer
        Dim t As Integer
        txtTranID.Text = ""
        txtSCGrossProceed.Text = ""
        txtSCNetProceed.Text = ""
        txtSCTaxGrossProceed.Text = ""
        txtSCTaxExempGrossProceed.Text = ""
        txtSCOtherCharges.Text = ""
        txtSCIncPur.Text = ""
        txtSCTaxAmount.Text = ""
        txtExchangeRate.Text = ""
        txtFCGrossProceed.Text = ""
        txtFCNetProceed.Text = ""
        txtFCTaxGrossProceed.Text = ""
        txtFCTaxExempGrossProceed.Text = ""
        txtFCOtherCharges.Text = ""
        txtFCIncPur.Text = ""
        txtFCTaxAmount.Text = ""
        txtDiff.Text = ""
        txtRemarks.Text = ""
        txtGrossDividend.Text = ""
        txtTaxExemp.Text = ""
        txtDividendTax.Text = ""
        c_dCummFV = 0
        btnSaveSett.Text = MYLanguage.Btn_Save
        Try

            DT.Rows.Clear()

            ' Unreversed transactions are fetched by date and product type only. The fund and
            ' stock filters below are applied in memory.
            DT = RadarPortFolioService.GetUnReversedTrnByTradeDateandProductType(dtpTranDate.DateTime, CmbProductType.Text)

            If DT.Rows.Count > 0 Then

                DTT.Rows.Clear()

                t = 0
                ' Four cases: both fund and stock set, fund only, stock only, or neither. Each
                ' matching row is copied into DTT by ImportRow, and t counts the copies. For
                ' example, with fund F1 and no stock, every DT row with qFundCode F1 is copied.
                If cmbStockCode.EditValue.Length > 0 And cmbFundCode.EditValue.Length > 0 Then
                    For i = 0 To DT.Rows.Count - 1
                        If DT(i).qFundCode = cmbFundCode.EditValue And DT(i).qStockCode = cmbStockCode.EditValue Then
                            Dim dr As DataRow = DTT.Newv_BoAAAPositionTrnRow
                            t += 1
                            dr = DT(i)
                            DTT.ImportRow(dr)
                        End If
                    Next
                ElseIf cmbFundCode.EditValue.Length > 0 And cmbStockCode.EditValue.Length = 0 Then

                    For i = 0 To DT.Rows.Count - 1
                        If DT(i).qFundCode = cmbFundCode.EditValue Then
                            t += 1
                            Dim dr As DataRow = DTT.Newv_BoAAAPositionTrnRow
                            dr = DT(i)
                            DTT.ImportRow(dr)
                        End If
                    Next
                ElseIf cmbStockCode.EditValue.Length > 0 And cmbFundCode.EditValue.Length = 0 Then
                    For i = 0 To DT.Rows.Count - 1
                        If DT(i).qStockCode = cmbStockCode.EditValue Then
                            t += 1
                            Dim dr As DataRow = DTT.Newv_BoAAAPositionTrnRow
                            dr = DT(i)
                            DTT.ImportRow(dr)
                        End If
                    Next

                Else
                    For i = 0 To DT.Rows.Count - 1
                        t += 1
                        Dim dr As DataRow = DTT.Newv_BoAAAPositionTrnRow
                        dr = DT(i)
                        DTT.ImportRow(dr)
                    Next
                End If

                ' t matches the number of rows imported, so a positive t means DTT has rows to
                ' show. The first row is focused and its details are loaded at once.
                If t > 0 Then
                    If DTT.Rows.Count > 0 Then
                        gcTranList.DataSource = DTT
                        GridView1.RefreshData()
                    End If

                    gcTranList.Enabled = True
                    GroupControl2.Enabled = True

                    GridView1.Focus()
                    GridView1.FocusedRowHandle = 0
                    GetTranDetails(0)

                Else
                    ' The grid and the detail group are disabled when the filters match nothing,
                    ' so no stale transaction can be edited.
                    gcTranList.DataSource = Nothing
                    gcTranList.Enabled = False
                    GroupControl2.Enabled = False
                    MsgBox(MYLanguage.Str_NoRecord)

                End If
            Else
                ' The same disabled state and message when the service returns no rows for the
                ' date and product type.
                gcTranList.DataSource = Nothing
                gcTranList.Enabled = False
                GroupControl2.Enabled = False
                MsgBox(MYLanguage.Str_NoRecord)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the transaction whose qEventTrxID is in grid row i into the detail fields and stores
    ''' the values used by CountTheBalancing. Negative row handles are skipped.
    ''' </summary>
    Private Sub GetTranDetails(ByVal i As Integer)
        If i >= 0 Then

            TranDT = RadarPortFolioService.GetTranByEventID(GridView1.GetRowCellValue(i, "qEventTrxID"))

            If TranDT.Rows.Count > 0 Then

                With TranDT(0)
                    ' ExchgRateSF converts foreign to local currency, and its reciprocal goes the
                    ' other way. For example, a rate of 4 gives c_dSCToFC 0.25, and a local gross
                    ' of 1000 gives a foreign gross of 1000 / 4 = 250.
                    c_dExchgRate = .ExchgRateSF
                    c_dFCToSC = c_dExchgRate
                    c_dSCToFC = 1 / c_dExchgRate
                    txtTranID.Text = .qEventTrxID
                    txtRemarks.Text = .Remarks

                    txtSCGrossProceed.Text = Math.Abs(Math.Round(.SCGrossProceed, 2))
                    txtSCNetProceed.Text = Math.Abs(Math.Round(.SCNetProceed, 2))
                    ' At a rate of 1 the foreign net is shown as the local net. Otherwise the
                    ' stored TranProceed is used.
                    txtFCNetProceed.Text = IIf(c_dExchgRate = 1, Math.Abs(Math.Round(.SCNetProceed, 2)), Math.Abs(Math.Round(.TranProceed, 2)))
                    txtFCIncPur.Text = Math.Abs(Math.Round(.TranBuyCapital, 2))
                    c_dCummFV = .CummFV
                    txtCummFV.Text = c_dCummFV
                    txtExchangeRate.Text = c_dExchgRate
                    txtFCGrossProceed.Text = Math.Abs(Math.Round(.SCGrossProceed / c_dExchgRate, 2))

                    ' A zero stored local amount falls back to the foreign amount times the rate.
                    ' For example, ClearingFee 0 with TranGains -20 at rate 4 shows 80. The same
                    ' rule is used for other charges and the tax amount below.
                    If .ClearingFee = 0 And .TranGains <> 0 Then
                        txtSCTaxExempGrossProceed.Text = Math.Round(Math.Abs(.TranGains) * c_dFCToSC, 2)
                    Else
                        txtSCTaxExempGrossProceed.Text = Math.Round(Math.Abs(.ClearingFee), 2)
                    End If

                    If .StampDuty = 0 And .TranAmortAccre <> 0 Then
                        txtSCOtherCharges.Text = Math.Round(Math.Abs(.TranAmortAccre) * c_dFCToSC, 2)
                    Else
                        txtSCOtherCharges.Text = Math.Round(Math.Abs(.StampDuty), 2)
                    End If

                    If .VAT = 0 Then
                        txtSCIncPur.Text = Math.Round(.TranBuyCapital * c_dFCToSC, 2)
                    Else
                        txtSCIncPur.Text = Math.Round(.VAT, 2)
                    End If

                    ' The flag is compared as the string "True", and it overrides the income
                    ' purchase figure worked out above with zero.
                    If sEQTHandlingFeeFlag = "True" Then
                        txtSCIncPur.Text = 0
                    End If

                    ' Codes without a rule of their own below show the stored local tax gross.
                    txtSCTaxGrossProceed.Text = Math.Round(Math.Abs(.BrokerageFee), 2)

                    ' BI shows foreign-currency figures and zeroes the local ones. SI uses
                    ' TranIncome for the taxable gross and SZ uses TranGains. ZB sets only local
                    ' fields. Any other code keeps the defaults set above.
                    Select Case .qTrnCode
                        Case "BI"
                            txtFCTaxGrossProceed.Text = Math.Round(.TranIncome, 2)
                            txtFCTaxExempGrossProceed.Text = Math.Round(.TranGains, 2)
                            txtFCOtherCharges.Text = Math.Round(.TranFXGnL, 2)
                            txtFCTaxAmount.Text = Math.Round(.TranPreAcq, 2) 'Fee for Bond Income

                            txtSCTaxGrossProceed.Text = Math.Round(0, 2)
                            txtSCTaxExempGrossProceed.Text = Math.Round(0, 2)
                            txtSCOtherCharges.Text = Math.Round(0, 2)
                            txtSCTaxAmount.Text = Math.Round(0, 2)
                            Exit Select
                        Case "SI", "SZ"
                            If .OtherFee = 0 And .TranExpenses <> 0 Then
                                txtSCTaxAmount.Text = Math.Round(Math.Abs(.TranExpenses) * c_dFCToSC, 2)
                            Else
                                txtSCTaxAmount.Text = Math.Round(Math.Abs(.OtherFee), 2)
                            End If

                            If .qTrnCode = "SI" Then
                                If .BrokerageFee = 0 And .TranIncome <> 0 Then
                                    txtSCTaxGrossProceed.Text = Math.Round(Math.Abs(.TranIncome) * c_dFCToSC, 2)
                                Else
                                    txtSCTaxGrossProceed.Text = Math.Round(Math.Abs(.BrokerageFee), 2)
                                End If
                                txtFCTaxGrossProceed.Text = Math.Abs(Math.Round(.TranIncome, 2))

                            Else
                                If .BrokerageFee = 0 And .TranGains <> 0 Then
                                    txtSCTaxGrossProceed.Text = Math.Round(Math.Abs(.TranGains) * c_dFCToSC, 2)
                                Else
                                    txtSCTaxGrossProceed.Text = Math.Round(Math.Abs(.BrokerageFee), 2)
                                End If
                                txtFCTaxGrossProceed.Text = Math.Abs(Math.Round(.TranGains, 2))
                            End If
                            txtFCTaxAmount.Text = Math.Abs(Math.Round(.TranExpenses, 2)) 'Interest Expenses 
                            txtFCTaxExempGrossProceed.Text = Math.Abs(Math.Round(.TranGains, 2)) 'capital gains 
                            txtFCOtherCharges.Text = Math.Abs(Math.Round(.TranAmortAccre, 2)) 'Deposit Fees

                        Case "ZB"
                            txtSCTaxExempGrossProceed.Text = Math.Abs(Math.Round(.TranPreAcq, 2))
                            txtSCOtherCharges.Text = Math.Abs(Math.Round(.TranExpenses, 2))
                            txtSCTaxAmount.Text = Math.Abs(Math.Round(.TranAmortAccre, 2))
                            Exit Select
                    End Select

                    ' Must run after the Select Case, because it reads the final text of the gross
                    ' fields, which Visual Basic converts implicitly to numbers. Amounts are shown
                    ' as a percentage of unit face value, or of cumulative face value when the
                    ' unit value is zero. For example, 50 over a face value of 1000 gives 5.
                    If .UnitFaceValue <> 0 Then
                        txtGrossDividend.Text = Math.Round(Math.Abs(txtSCTaxGrossProceed.Text / .UnitFaceValue) * 100, 2)
                        txtTaxExemp.Text = Math.Round(Math.Abs(txtSCTaxExempGrossProceed.Text / .UnitFaceValue) * 100, 2)
                    ElseIf .CummFV <> 0 Then
                        txtGrossDividend.Text = Math.Round(Math.Abs(txtSCTaxGrossProceed.Text / .CummFV) * 100, 2)
                        txtTaxExemp.Text = Math.Round(Math.Abs(txtSCTaxExempGrossProceed.Text / .CummFV) * 100, 2)
                    End If

                    ' The rate is expenses over income, to six places. For example, 25 / 100 gives
                    ' 0.25; zero income shows 0 so there is no division by zero.
                    If .TranIncome <> 0 Then
                        txtDividendTax.Text = Math.Round(Math.Abs(.TranExpenses / .TranIncome), 6)
                    Else
                        txtDividendTax.Text = 0.0
                    End If

                    dTranFXGnl = .TranFXGnL
                    ' At a rate of 1 the control amount is the negated local net proceed instead
                    ' of the stored TranSCControl.
                    dTranSCControl = IIf(c_dExchgRate = 1, -.SCNetProceed, .TranSCControl)
                    dTranPreAcq = .TranPreAcq 'Income before Acq
                    dTranAmortAccre = .TranAmortAccre 'Deposit Fees
                    dTranEspenses = .TranExpenses
                    ' Accounting and reversal dates cannot be set earlier than the transaction's
                    ' own accounting date.
                    dtpAccDate.Properties.MinValue = .AccDate
                    dtpRevDate.Properties.MinValue = .AccDate
                    CountTheBalancing()

                End With

                fShwMode(1)
                btnSaveSett.Text = MYLanguage.Btn_Edit
            End If
        End If
    End Sub

End Class
