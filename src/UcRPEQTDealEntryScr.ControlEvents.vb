' Event handlers for a deal-entry user control. The constructor wires the lookup combos and binds
' the grid to an empty, schema-only result set. The buttons then drive the grid through UpdateGrid
' with the modes "SEARCH", "ADD" and "GET", and Upload sends the rows through Finalise. Each fee
' editor's Tag holds "O" after a manual edit and "I" after a price or quantity change, and every
' such change ends in CalcValue. The class-level fields load company settings from the service as
' part of each instance's construction.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        InitializeComponent()

        ' All four combos share the same two handlers, which tell them apart by the sender's Name,
        ' so a renamed control falls into the default branch.
        AddHandler CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbBrokerCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbBrokerCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbCustodian.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCustodian.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        ' The "WHERE 1=0" filter returns no rows, only the column layout of BoAAAPositionTrn plus
        ' a constant [Delete] column, which gives the grid its schema before any deal is added.
        Dim dsTran As New DataSet()
        Dim sColumns As String = "[Delete]=0,qTrnCode,qEventTrxID,qFundCode,qStockCode,qCPCode,CustodianCode,UnitFaceValue,TranPrice,WSPrice,WSProfit,WSSettledValue,SCGrossProceed,SCNetProceed,MarriedDeal"
        sColumns &= ",TradeDate,PayDate,AccDate,BrokerageFee,ClearingFee,StampDuty,OtherFee,VAT,VATF,SalesTax,TransactionLevy,GSTRevCharge,CustodianFeeCC,SettCurrency,ExchgRateSF,qMasterID"
        Dim sSql As String = "Select " & sColumns & " From BoAAAPositionTrn WHERE 1=0"
        dsTran.Tables.Clear()
        dsTran = FendarenServices.CommonService.RunQuery(sSql)
        ' Status is a client-side column that is not in the table; the double-click handler reads
        ' it to stop edits to rows marked "Uploaded".
        dsTran.Tables(0).Columns.Add("Status")
        GridMst.DataSource = dsTran.Tables(0)
        ' Init and ApplyUIText run only after the grid has its data source, so they can rely on
        ' the bound table and its columns.
        Call Init()
        Call ApplyUIText()
    End Sub

    Private Sub ComboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button loads and opens the list; other buttons on the combo do
            ' nothing here.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                ' Name is read late-bound and upper-cased, so the match against "CMBBROKERCODE"
                ' ignores case.
                Select Case UCase(sender.name)
                    Case "CMBBROKERCODE"
                        ' The broker list needs a stock code first; a missing value and an empty
                        ' one both show the same stop message, and no list is opened.
                        If CmbStockCode.EditValue <> Nothing Then
                            If CmbStockCode.EditValue.ToString.Length > 0 Then
                                Call LoadCMB(sender, Nothing, Nothing)
                                sender.ShowPopup()
                            Else
                                MessageBox.Show(MYLanguage.Str_StockCodeRequired, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            MessageBox.Show(MYLanguage.Str_StockCodeRequired, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Case Else
                        Call LoadCMB(sender, Nothing, Nothing)
                        sender.ShowPopup()
                End Select

            End If
        Catch ex As Exception
            ' HandleException returns True when the "PresentationPolicy" asks for the exception to
            ' be rethrown; a bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' Typed text that isn't in the list is passed to LoadCMB as its second argument, where
            ' the ellipsis path passes Nothing, and the popup is reopened on the reloaded list.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' These initializers run for each new instance before the constructor body, so the business
    ''' date and the rounding settings stay fixed for the life of the control.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtRollCheckDate As Date = FendarenServices.UtilityService.GetCompanySetting("RollCheckDate")
    Dim g_iRoundDecPoint As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundDecPoint")
    Dim g_iRoundOpt As Integer = FendarenServices.UtilityService.GetCompanySetting("RoundOption")

    Private Sub DtpTradeDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpTradeDate.EditValueChanged
        Dim iFxsource As Integer
        Try
            ' The accounting date always follows the trade date, and the settlement date comes
            ' from the service using the iSettLeg and sExchgCountry fields that the class sets
            ' elsewhere.
            DtpAccDate.EditValue = DtpTradeDate.EditValue
            DtpSettDate.EditValue = FendarenServices.UtilityService.GetWorkDay(DtpTradeDate.EditValue, iSettLeg, sExchgCountry)

            ' The rate is fetched only when both a fund and a stock are chosen. Each combo's
            ' ItemIndex must point at its data-source row; an index of -1 throws, and the policy
            ' below handles it.
            If CmbStockCode.Text <> "" AndAlso CmbFundCode.Text <> "" Then
                Dim sFundCurrency, sStockCurrency As String

                sStockCurrency = ""
                iFxsource = 0

                Dim dtSK As DataTable = CType(CmbStockCode.Properties.DataSource, DataTable)

                sFundCurrency = CmbFundCode.Properties.DataSource(CmbFundCode.ItemIndex)("FundCurrency").ToString()
                sStockCurrency = dtSK(CmbStockCode.ItemIndex)("StockCurrency").ToString
                ' The FX source is read from the fund setup table for the chosen fund code, and
                ' the rate call then uses it.
                iFxsource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")

                ' The rate is looked up on the trade date, from the fund currency to the stock
                ' currency.
                CalcExRate.EditValue = FendarenServices.UtilityService.GetExchangeRate(DtpTradeDate.EditValue, sFundCurrency, sStockCurrency, 1, "T", 3, "", "", iFxsource)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        Try
            BtnReset.Enabled = True
            Call UpdateGrid("SEARCH")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSaveToGrid_Click(sender As System.Object, e As System.EventArgs) Handles BtnSaveToGrid.Click
        Try
            ' A red CalcNet background marks a limit breach. Unless ChkSkipLimit is ticked, the
            ' user must answer Yes before the row is added; And evaluates both sides, which is
            ' harmless here.
            If MandatoryValidater.Validate Then
                If ChkSkipLimit.Checked = False And CalcNet.BackColor = Color.Red Then
                    If MessageBox.Show(strTrnBreachGetAppr, hdrBreachTran, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                End If
                ' Upload and Reset become available only after a row has actually reached the
                ' grid.
                Call UpdateGrid("ADD")
                BtnUpload.Enabled = True
                BtnReset.Enabled = True
                CmbTranCode.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnUpload_Click(sender As System.Object, e As System.EventArgs) Handles BtnUpload.Click
        Try
            ' An empty grid is rejected before the confirmation dialog, so Finalise never runs
            ' without rows.
            If GridViewTran.RowCount = 0 Then
                MessageBox.Show(strNotDateSaved, hdrFailed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show(strConfirmSaveTrade, hdrSaveConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Call Finalise()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnReset_Click(sender As System.Object, e As System.EventArgs) Handles BtnReset.Click
        Try
            ' Reset clears the edit flag and the editors and reruns Init. DataTable.Clear removes
            ' only the rows, so the schema built in the constructor remains for the next entry.
            If MessageBox.Show(MYLanguage.Str_ResetScreen, MYLanguage.Str_Reset, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                bEditOn = False
                Call ResetControls()
                BtnSearch.Enabled = True
                Call Init()
                GridMst.DataSource.Clear()
                DvpFundCode.RemoveControlError(CmbFundCode)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridMst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMst.DoubleClick
        Try
            If GridViewTran.SelectedRowsCount > 0 Then
                Dim dtPosDetail As DataTable = CType(GridMst.DataSource, DataTable)
                Dim iCurRow As Integer = GridViewTran.FocusedRowHandle
                Dim iRow As Integer = -1

                ' The source row is found by matching qEventTrxID against the focused grid row's
                ' column 3, so that column must keep holding the transaction ID. If no row
                ' matches, iRow stays -1 and the next line throws into the handler.
                For iLoop = 0 To dtPosDetail.Rows.Count - 1
                    If dtPosDetail(iLoop)("qEventTrxID").ToString = GridViewTran.GetRowCellValue(iCurRow, GridViewTran.Columns(3)).ToString Then
                        iRow = iLoop
                        Exit For
                    End If
                Next

                'uploaded transaction cannot be edited / delete
                If dtPosDetail(iRow)("Status").ToString = "Uploaded" Then
                    MessageBox.Show(strCannotUploadTran, hdrPleaseRefresh, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' "GET" loads the selected row into the editors. Search stays off while a row is
                ' being edited, and Save to grid is turned back on to write it back.
                Call UpdateGrid("GET")
                BtnSearch.Enabled = False
                BtnSaveToGrid.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on every key event of CalcBMargin. Each keystroke marks the
    ''' margin as overridden ("O", gold) and recalculates with the second CalcValue flag set.
    ''' </summary>
    Private Sub CalcEditable_EditValueChanged(sender As Object, e As EventArgs) Handles CalcBMargin.KeyDown, CalcBMargin.KeyPress, CalcBMargin.KeyUp
        Try
            sender.tag = "O"
            sender.BackColor = Color.Gold
            Call CalcValue(sender, True, False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcEditableBroker_EditValueChanged(sender As Object, e As EventArgs) Handles CalcBrokerageFee.LostFocus
        Try
            ' When the company setting WholeSaleFlag is "True", brokerage may not fall below the
            ' wholesale profit. For example, a brokerage of 50 against a profit of 80 is raised to
            ' 80 after the warning.
            If FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag") = "True" Then
                If CalcBrokerageFee.EditValue < CalcWSProfit.EditValue Then
                    MsgBox(MYLanguage.Str_BrokerageCannotLessThanWSProfit, MsgBoxStyle.Exclamation, MYLanguage.Str_InputError)
                    CalcBrokerageFee.EditValue = CalcWSProfit.EditValue
                End If
            End If
            sender.tag = "O"
            sender.BackColor = Color.Gold
            ' Brokerage is the only edit that sets the third CalcValue flag.
            Call CalcValue(sender, False, True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any other fee edited by hand is marked "O" and shown gold, then recalculated with both
    ''' CalcValue flags off.
    ''' </summary>
    Private Sub CalcEditableOth_EditValueChanged(sender As Object, e As EventArgs) Handles CalcStampDuty.LostFocus, CalcClearingFee.LostFocus, _
                        TxtOtherFee.LostFocus, TxtSalesTax.LostFocus, TxtVATF.LostFocus, TxtGST.LostFocus, TxtTransactionLevy.LostFocus

        Try
            sender.tag = "O"
            sender.BackColor = Color.Gold
            Call CalcValue(sender, False, False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkShortSell_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkShortSell.CheckedChanged
        Try
            ' Short sell needs a valid fund. Unchecking here fires CheckedChanged again, but with
            ' Checked False the second pass does nothing.
            If DvpFundCode.Validate = False Then
                ChkShortSell.Checked = False
            End If
            If ChkShortSell.Checked = True Then
                Call ShortSellFundCheck()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ShortSellFundCheck()
        Try
            If ChkShortSell.Checked = True Then
                ' A fund may short sell only if its _VetoFund row with VF_Veto = 'ShortSell' has
                ' VF_Value 1. Otherwise the box is cleared and the quantity falls back to
                ' dSellHolding.
                If FendarenServices.UtilityService.GetDesc("VF_Value", "_VetoFund", "VF_FundCode", CmbFundCode.Text, " And VF_Veto = 'ShortSell' ") <> 1 Then
                    MsgBox(strFundNotSetShortSell, MsgBoxStyle.Critical, hdrShortSell)
                    ChkShortSell.Checked = False
                    CalcUnitFaceValue.EditValue = dSellHolding
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CalcUnitFaceValue_LostFocus(sender As Object, e As EventArgs) Handles CalcUnitFaceValue.LostFocus
        Try
            ' A new quantity returns all eight fee editors to the "I" state and their plain
            ' colour, which undoes any manual "O" override before CalcValue runs.
            CalcBrokerageFee.Tag = "I"
            CalcStampDuty.Tag = "I"
            CalcClearingFee.Tag = "I"
            TxtOtherFee.Tag = "I"
            TxtGST.Tag = "I"
            TxtVATF.Tag = "I"
            TxtSalesTax.Tag = "I"
            TxtTransactionLevy.Tag = "I"
            CalcBrokerageFee.BackColor = Color.LightGoldenrodYellow
            CalcStampDuty.BackColor = Color.LightGoldenrodYellow
            CalcClearingFee.BackColor = Color.LightGoldenrodYellow
            TxtOtherFee.BackColor = Color.LightGoldenrodYellow
            TxtGST.BackColor = Color.LightGoldenrodYellow
            TxtVATF.BackColor = Color.LightGoldenrodYellow
            TxtSalesTax.BackColor = Color.LightGoldenrodYellow
            TxtTransactionLevy.BackColor = Color.LightGoldenrodYellow

            Call CalcValue(sender, False, False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtPrice_LostFocus(sender As Object, e As EventArgs) Handles TxtPrice.LostFocus
        Try

            ' A new price resets the same eight fee editors exactly as a quantity change does, so
            ' manual fee overrides never survive a price edit.
            CalcBrokerageFee.Tag = "I"
            CalcStampDuty.Tag = "I"
            CalcClearingFee.Tag = "I"
            TxtOtherFee.Tag = "I"
            TxtGST.Tag = "I"
            TxtVATF.Tag = "I"
            TxtSalesTax.Tag = "I"
            TxtTransactionLevy.Tag = "I"
            CalcBrokerageFee.BackColor = Color.LightGoldenrodYellow
            CalcStampDuty.BackColor = Color.LightGoldenrodYellow
            CalcClearingFee.BackColor = Color.LightGoldenrodYellow
            TxtOtherFee.BackColor = Color.LightGoldenrodYellow
            TxtGST.BackColor = Color.LightGoldenrodYellow
            TxtVATF.BackColor = Color.LightGoldenrodYellow
            TxtSalesTax.BackColor = Color.LightGoldenrodYellow
            TxtTransactionLevy.BackColor = Color.LightGoldenrodYellow

            Call CalcValue(sender, False, False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
