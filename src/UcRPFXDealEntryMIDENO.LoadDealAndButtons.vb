' Loads an FX deal into the entry screen and handles the screen's list, instruction, cancel, clear
' and grid-key actions. LoadDeal works in one of two modes. It reads a currency order group
' through the derivative service, or it reads a position picked from a listing dialog through the
' cash service. It then fills the header controls and binds the grid rows. LoadInstructionOrder
' builds rows in DTFXDeal from instructions that share one currency setup. Both loaders clear the
' grid and set bNew to False, which the grid's Delete and Insert key handling checks, and
' cancelling writes status C, which LoadDeal refuses to reload.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.RS_OMLimitRef
Imports FendarenServiceRef.RS_TradeFeed
Imports Newtonsoft.Json

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Takes one of two paths on v_bFO. True reads the currency order rows for group v_sGrpID and
    ''' binds that table to the grid itself. False ignores v_sGrpID, lets the user pick a position
    ''' from FormFRXListing, and copies its rows into DTFXDeal.
    ''' </summary>
    Private Sub LoadDeal(ByVal v_sGrpID As String, Optional ByVal v_bFO As Boolean = True) '17/08/2018'
        Try
            ' Sets bEdit and refreshes the control appearance before any data is loaded, so both
            ' paths start from the edit-mode layout.
            EditMode(True)

            If v_bFO = True Then
                Dim i_iCnt As Integer = 0
                gcFxTrn.DataSource = Nothing
                DTFXDeal.Rows.Clear()
                ' Each row returned is one leg of the group; row 0 supplies the header values and
                ' the Uploaded status for the whole group.
                Dim DTInstructionDetails As RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetCurGrpID(v_sGrpID)

                i_iCnt = DTInstructionDetails.Rows.Count
                If i_iCnt > 0 Then
                    ' Only groups whose status is neither T nor C are loaded; those two codes get
                    ' a message and a reset in the ElseIf branches below.
                    If Trim(DTInstructionDetails(0).Uploaded) <> "T" And Trim(DTInstructionDetails(0).Uploaded) <> "C" Then
                        dtpTradeDate.EditValue = DTInstructionDetails(0).TradeDate
                        dtpSpotDate.EditValue = DTInstructionDetails(0).SettleDate
                        cmbCurrPair.SetMyValue(DTInstructionDetails(0).CurrencyPair)
                        txtGroupID.Text = DTInstructionDetails(0).qGroupID
                        txtTreasuryDealer.Text = DTInstructionDetails(0).TreasuryDealer
                        cmbFI.SetMyValue(DTInstructionDetails(0).qCPCode)
                        txtCshCP.Text = cmbFI.Text
                        cmbSettCurr.EditValue = DTInstructionDetails(0).SettledCurr

                        ' These columns are added to the service table so it can be bound straight
                        ' to the grid with the same BuyAmt, SellAmt and AdvisorAmt fields that
                        ' DTFXDeal rows carry.
                        DTInstructionDetails.Columns.Add("ClientType", GetType(System.String))
                        DTInstructionDetails.Columns.Add("ClientRegion", GetType(System.String))
                        DTInstructionDetails.Columns.Add("BuyAmt", GetType(System.Double))
                        DTInstructionDetails.Columns.Add("SellAmt", GetType(System.Double))
                        DTInstructionDetails.Columns.Add("AdvisorAmt", GetType(System.Double))

                        ' Rates, the amount and the grid are filled only for status F; any other
                        ' loadable status fills the header and locks the controls but leaves the
                        ' grid empty.
                        If Trim(DTInstructionDetails(0).Uploaded) = "F" Then
                            CalcRate1.Value = DTInstructionDetails(0).ExchgRateWS
                            CalcRate2.Value = DTInstructionDetails(0).ExchgRateRetail

                            ' The second-to-last row decides the direction. If the settled
                            ' currency equals that row's buy currency, the deal is shown as a Sell
                            ' of its sell currency. Otherwise it is a Buy of its buy currency. For
                            ' example, settling in a row with BuyCur equal to SettledCurr gives
                            ' Sell, cmbCurr1 set to SellCur and CalcAmt1 set to SellWSAmt.
                            If DTInstructionDetails(i_iCnt - 2).SettledCurr = DTInstructionDetails(i_iCnt - 2).BuyCur Then  '30/08/2018'
                                cmbTranType1.EditValue = StrCmdTranTypeSell
                                cmbCurr1.EditValue = DTInstructionDetails(i_iCnt - 2).SellCur

                                CalcAmt1.Value = DTInstructionDetails(i_iCnt - 2).SellWSAmt
                                ' With 5 rows, rows 0 to 2 get mapped amounts and rows 3 and 4 are
                                ' zeroed, so only the leading rows show per-fund figures in the
                                ' grid.
                                For i As Integer = 0 To DTInstructionDetails.Rows.Count - 1
                                    If i < DTInstructionDetails.Rows.Count - 2 Then
                                        ' In the Sell case the retail amounts are swapped into the
                                        ' grid columns, so BuyAmt holds SellRetailAmt and SellAmt
                                        ' holds BuyRetailAmt.
                                        DTInstructionDetails(i).Item("BuyAmt") = DTInstructionDetails(i).SellRetailAmt
                                        DTInstructionDetails(i).Item("SellAmt") = DTInstructionDetails(i).BuyRetailAmt
                                        DTInstructionDetails(i).Item("ExchgRateRetail") = DTInstructionDetails(i).ExchgRateRetail
                                        ' AdvisorAmt is the wholesale amount on the side opposite
                                        ' the settled currency, less the row's WSProfit.
                                        DTInstructionDetails(i).Item("AdvisorAmt") = DTInstructionDetails(i).BuyWSAmt - DTInstructionDetails(i).WSProfit
                                    Else
                                        DTInstructionDetails(i).Item("BuyAmt") = 0
                                        DTInstructionDetails(i).Item("SellAmt") = 0
                                        DTInstructionDetails(i).Item("ExchgRateRetail") = 0
                                        DTInstructionDetails(i).Item("AdvisorAmt") = 0
                                    End If
                                Next
                            Else
                                ' Mirror of the Sell case: no swap, and AdvisorAmt is taken from
                                ' SellWSAmt less WSProfit.
                                cmbTranType1.EditValue = StrCmdTranTypeBuy
                                cmbCurr1.EditValue = DTInstructionDetails(i_iCnt - 2).BuyCur
                                CalcAmt1.Value = DTInstructionDetails(i_iCnt - 2).BuyWSAmt
                                For i As Integer = 0 To DTInstructionDetails.Rows.Count - 1
                                    If i < DTInstructionDetails.Rows.Count - 2 Then
                                        DTInstructionDetails(i).Item("BuyAmt") = DTInstructionDetails(i).BuyRetailAmt
                                        DTInstructionDetails(i).Item("SellAmt") = DTInstructionDetails(i).SellRetailAmt
                                        DTInstructionDetails(i).Item("ExchgRateRetail") = DTInstructionDetails(i).ExchgRateRetail
                                        DTInstructionDetails(i).Item("AdvisorAmt") = DTInstructionDetails(i).SellWSAmt - DTInstructionDetails(i).WSProfit
                                    Else
                                        DTInstructionDetails(i).Item("BuyAmt") = 0
                                        DTInstructionDetails(i).Item("SellAmt") = 0
                                        DTInstructionDetails(i).Item("ExchgRateRetail") = 0
                                        DTInstructionDetails(i).Item("AdvisorAmt") = 0
                                    End If
                                Next
                            End If

                            ' The grid is bound to the service table here, not to DTFXDeal, so
                            ' edits in this mode change DTInstructionDetails.
                            gcFxTrn.DataSource = DTInstructionDetails
                            GridView1.BestFitColumns()
                            btnCancel.Enabled = True
                        End If

                        ' Pair, counterparty, direction, currency and fund group are locked once a
                        ' deal is loaded, since they come from the stored group.
                        cmbFI.Enabled = False
                        cmbCurrPair.Enabled = False
                        cmbTranType1.Enabled = False
                        cmbCurr1.Enabled = False
                        cmbFundGrp.Enabled = False
                        ' With bNew False, the grid's Delete and Insert keys no longer remove or
                        ' add rows.
                        bNew = False
                    ElseIf Trim(DTInstructionDetails(0).Uploaded) = "T" Then
                        MessageBox.Show("Record already posted To Back Office.", MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Init resets the screen so nothing from the posted group stays on it.
                        Init()
                    ElseIf Trim(DTInstructionDetails(0).Uploaded) = "C" Then
                        MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Init()
                    End If
                End If
            Else
                ' Mode without a group ID: the grid and DTFXDeal are cleared before the listing
                ' dialog opens, so a cancelled pick leaves an empty screen.
                HandleAppearance()
                gcFxTrn.DataSource = Nothing
                DTFXDeal.Rows.Clear()

                Dim FRXListing As New FormFRXListing
                FRXListing.ShowDialog()
                DTGrid = New DataTable

                Dim row As DataRow = FRXListing.ReturnSelectedTran
                ' No row picked means the dialog was closed without a choice; the screen is reset
                ' and the cursor restored before leaving.
                If row Is Nothing Then
                    Init()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' The picked row's ParcelID is passed as the group ID, and the same value later
                ' shows in txtGroupID.
                Dim DTInstructionDetails As RS_CashService.DsProCshBo.BoAAAPositionTrnDataTable = FendarenServiceRef.FendarenServices.CashService.GetTransactionbyGroupID(row.Item("ParcelID"))

                If DTInstructionDetails.Rows.Count > 0 Then
                    dtpTradeDate.EditValue = DTInstructionDetails(0).TradeDate
                    dtpSpotDate.EditValue = DTInstructionDetails(0).PayDate
                    cmbFI.SetMyValue(DTInstructionDetails(0).qCPCode)
                    txtCshCP.Text = cmbFI.Text
                    cmbCurrPair.SetMyValue(DTInstructionDetails(0).qEvtDeclareID)
                    txtGroupID.Text = DTInstructionDetails(0).ParcelID
                    cmbSettCurr.EditValue = DTInstructionDetails(0).SettCurrency
                    ' The wholesale and transaction prices are read by column name and go into the
                    ' two rate fields, the same fields that ExchgRateWS and ExchgRateRetail fill
                    ' in the other mode.
                    CalcRate1.Value = DTInstructionDetails(0).Item("WSPrice")
                    CalcRate2.Value = DTInstructionDetails(0).Item("TranPrice")

                    'currency'
                    Dim StockCode() As String = DTInstructionDetails(0).qStockCode.ToString.Split("*")
                    ' qStockCode holds the two currencies at positions 1 and 2 after splitting on
                    ' "*". The one equal to the settlement currency goes to cmbCurr2. For example,
                    ' "A*USD*EUR" settling in USD gives cmbCurr1 EUR and cmbCurr2 USD.
                    If StockCode(1) = DTInstructionDetails(0).SettCurrency Then
                        cmbCurr1.EditValue = StockCode(2)
                        cmbCurr2.EditValue = StockCode(1)
                    Else
                        cmbCurr1.EditValue = StockCode(1)
                        cmbCurr2.EditValue = StockCode(2)
                    End If
                    ' The sign of row 0's net proceeds picks the direction: zero or above selects
                    ' list index 0, negative selects index 1.
                    If DTInstructionDetails(0).SCNetProceed >= 0 Then
                        cmbTranType1.SelectedIndex = 0
                    Else
                        cmbTranType1.SelectedIndex = 1
                    End If

                    ' The deal amount is the absolute net proceeds of the last row, not a sum over
                    ' the rows.
                    CalcAmt1.Value = Math.Abs(DTInstructionDetails(DTInstructionDetails.Rows.Count - 1)("SCNetProceed"))

                    For i As Integer = 0 To DTInstructionDetails.Rows.Count - 1
                        ' sTrnID is overwritten on each pass, so after the loop it holds the last
                        ' row's event transaction ID.
                        sTrnID = DTInstructionDetails(i).Item("qEventTrxID")

                        Dim dr As DataRow
                        dr = DTFXDeal.NewRow
                        ' The event transaction ID fills both qCurTrnID and qEventTrxID, so
                        ' btnCancel_Click, which looks rows up by qCurTrnID, receives this ID.
                        dr.Item("qCurTrnID") = DTInstructionDetails(i).Item("qEventTrxID")
                        dr.Item("qEventTrxID") = DTInstructionDetails(i).Item("qEventTrxID")
                        dr.Item("qFundCode") = DTInstructionDetails(i).Item("qFundCode")

                        ' As in the other mode, every row except the last two gets absolute
                        ' amounts and the last two are zeroed.
                        If i < (DTInstructionDetails.Rows.Count - 2) Then

                            dr.Item("ExchgRateRetail") = DTInstructionDetails(i).Item("ExchgRateSF")
                            dr.Item("BuyAmt") = Math.Abs(DTInstructionDetails(i)("SCNetProceed"))
                            dr.Item("SellAmt") = Math.Abs(DTInstructionDetails(i)("TranBuyCapital"))
                            dr.Item("AdvisorAmt") = Math.Abs(DTInstructionDetails(i)("WSSettledValue"))
                            dr.Item("WSProfit") = DTInstructionDetails(i).Item("WSProfit")

                        Else
                            dr.Item("ExchgRateRetail") = 0
                            dr.Item("BuyAmt") = 0
                            dr.Item("SellAmt") = 0
                            dr.Item("AdvisorAmt") = 0
                            dr.Item("WSProfit") = 0
                        End If

                        dr.Item("Remarks") = DTInstructionDetails(i).Item("Remarks")
                        DTFXDeal.Rows.Add(dr)

                    Next
                End If

                ' This mode binds DTFXDeal, the table LoadInstructionOrder and
                ' CalcAmt1_EditValueChanged also work on.
                gcFxTrn.DataSource = DTFXDeal
                cmbFI.Enabled = False
                cmbCurrPair.Enabled = False
                cmbTranType1.Enabled = False
                cmbCurr1.Enabled = False
                cmbFundGrp.Enabled = False

                bNew = False
            End If

            Exit Sub
        Catch ex As Exception
            ' The exception is rethrown only when the policy call returns True; otherwise it is
            ' swallowed and the screen keeps whatever state it reached.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' v_sInstructionID may name several instructions. They are loaded as one deal only if every
    ''' row has the same currency pair, settlement currency, buy currency and sell currency, and
    ''' every status is PENDING.
    ''' </summary>
    Private Sub LoadInstructionOrder(ByVal v_sInstructionID As String)
        Try
            Dim bInValid As Boolean = True
            gcFxTrn.DataSource = Nothing
            DTFXDeal.Rows.Clear()
            Dim dtFOInstruction As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(v_sInstructionID)

            Dim sSpotMkt As String
            ' A work-day gap of 2 or more between trade and settle date of the first instruction
            ' classifies it as SPOT; 0 or 1 gives TOM.
            If getWorkDayDiff(dtFOInstruction(0).TradeDate, dtFOInstruction(0).SettleDate) >= 2 Then
                sSpotMkt = StrCmdSPOT
            Else
                sSpotMkt = StrCmdTOM
            End If

            If dtFOInstruction.Rows.Count > 0 Then
                ' Comparing each row with the next is enough: if all adjacent pairs agree, every
                ' row shares the four currency fields. The first mismatch sets bInValid to False
                ' and stops the loop.
                For i As Integer = 0 To dtFOInstruction.Rows.Count - 2
                    If dtFOInstruction(i).FX_CurrencyPair <> dtFOInstruction(i + 1).FX_CurrencyPair Then
                        bInValid = False
                        Exit For
                    ElseIf dtFOInstruction(i).FX_SettCurrency <> dtFOInstruction(i + 1).FX_SettCurrency Then
                        bInValid = False
                        Exit For
                    ElseIf dtFOInstruction(i).FX_BuyCur <> dtFOInstruction(i + 1).FX_BuyCur Then
                        bInValid = False
                        Exit For
                    ElseIf dtFOInstruction(i).FX_SellCur <> dtFOInstruction(i + 1).FX_SellCur Then
                        bInValid = False
                        Exit For
                    End If
                Next

                If bInValid Then
                    For i As Integer = 0 To dtFOInstruction.Rows.Count - 1
                        ' The filter covers the whole table, not row i, so it either aborts on the
                        ' first pass before any row is added or never fires.
                        If dtFOInstruction.Select("Status <> 'PENDING'").Length > 0 Then
                            MessageBox.Show("Status must be PENDING", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        Dim dr As DataRow = DTFXDeal.NewRow

                        dr.Item("qFundCode") = dtFOInstruction(i).qFundCode
                        dr.Item("qRepresentativeID") = dtFOInstruction(i).qRepresentativeID
                        dr.Item("qInstructionID") = dtFOInstruction(i).qInstructionID
                        ' qCurTrnID is left empty because no currency order exists yet for an
                        ' instruction-based row.
                        dr.Item("qCurTrnID") = ""
                        dr.Item("ExchgRateRetail") = dtFOInstruction(i).FX_ExchgRateRetail
                        dr.Item("Remarks") = dtFOInstruction(i).Remark

                        DTFXDeal.Rows.Add(dr)

                        ' Header controls are filled from the first instruction on every pass; the
                        ' consistency check above makes any row give the same values.
                        dtpTradeDate.EditValue = dtFOInstruction(0).TradeDate
                        dtpSpotDate.EditValue = dtFOInstruction(0).SettleDate

                        cmbCurrPair.Text = dtFOInstruction(0).FX_CurrencyPair
                        cmbSettCurr.Text = dtFOInstruction(0).FX_SettCurrency

                        ' Same direction rule as LoadDeal: settling in the buy currency shows the
                        ' deal as a Sell and swaps the retail amounts into the grid columns.
                        If dtFOInstruction(0).FX_SettCurrency = dtFOInstruction(0).FX_BuyCur Then
                            cmbTranType1.Text = StrCmdTranTypeSell

                            cmbCurr1.EditValue = dtFOInstruction(0).FX_SellCur
                            cmbCurr2.EditValue = dtFOInstruction(0).FX_BuyCur

                            ' The row is already in DTFXDeal, so these assignments update it in
                            ' place.
                            dr.Item("BuyAmt") = dtFOInstruction(i).FX_SellRetailAmt
                            dr.Item("SellAmt") = dtFOInstruction(i).FX_BuyRetailAmt

                        Else
                            cmbTranType1.EditValue = StrCmdTranTypeBuy

                            cmbCurr1.EditValue = dtFOInstruction(0).FX_BuyCur
                            cmbCurr2.EditValue = dtFOInstruction(0).FX_SellCur

                            dr.Item("BuyAmt") = dtFOInstruction(i).FX_BuyRetailAmt
                            dr.Item("SellAmt") = dtFOInstruction(i).FX_SellRetailAmt
                        End If

                        ' WSProfit starts equal to the row's SellAmt.
                        dr.Item("WSProfit") = dr.Item("SellAmt")

                        gcFxTrn.DataSource = DTFXDeal

                    Next
                    bNew = False
                Else
                    ' Reached when the instructions differ in pair or currencies; the grid stays
                    ' cleared and bNew is not changed.
                    MessageBox.Show("Unable To Do multiple order entry!", MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            Exit Sub

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the instruction list limited to FX. Init runs before loading so the previous deal's
    ''' header and rows are gone before the selected instructions are added.
    ''' </summary>
    Private Sub btnInstruction_Click(sender As Object, e As EventArgs)
        Dim InstructionForm As FormInstructionList = New FormInstructionList
        InstructionForm.setProductType("FX")
        InstructionForm.ShowDialog()
        If InstructionForm.GetMultipleResult <> "" Then
            Call Init()
            LoadInstructionOrder(InstructionForm.GetMultipleResult)
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, each grid row's order is fetched by qCurTrnID, marked with status C and
    ''' saved. LoadDeal then refuses that group as cancelled.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelTran, MYLanguage.Stt_StockCancellation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                PlacementDT.NewFoCurOrderTrnRow()
                Dim dTmp As Double = 0

                ' Each row is saved with its own service call, so an exception part way through
                ' leaves the earlier rows already marked C.
                For iRow As Integer = 0 To GridView1.RowCount - 1
                    With GridView1
                        PlacementDT = New FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
                        PlacementDT = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetFoCurOrdTrnByCurOrdID(.GetRowCellValue(iRow, "qCurTrnID"))
                        ' Only the first row returned for the ID is changed and saved; the remarks
                        ' and representative come from the grid row, not from the stored order.
                        Dim NewRecord As FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow = PlacementDT.Item(0)
                        NewRecord.Uploaded = "C"
                        NewRecord.ErrDesc = ""
                        NewRecord.Remarks = .GetRowCellValue(iRow, "Remarks")
                        NewRecord.qRepresentativeID = .GetRowCellValue(iRow, "qRepresentativeID")
                        NewRecord.TreasuryDealer = txtTreasuryDealer.Text
                        NewRecord.Email_Status = ""
                        ' The last done price is written as zero on cancellation.
                        NewRecord.LastDonePrice = dTmp

                        NewRecord.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        NewRecord.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                    End With
                Next
                MessageBox.Show("Transaction Successfully Cancelled", MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The screen is reset after all rows are saved so the cancelled group is no longer
                ' shown.
                Init()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In bFO mode the allocation listing returns a group ID that is loaded after Init. Otherwise
    ''' LoadDeal is called with an empty ID and opens its own listing dialog.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnList.Click
        Try
            If bFO Then
                Dim CurOrderAllocation As FormCshFOCurOrderAllocation = New FormCshFOCurOrderAllocation
                CurOrderAllocation.ShowDialog()
                If CurOrderAllocation.GetListingResult() <> "" Then
                    Call Init()
                    LoadDeal(CurOrderAllocation.GetListingResult, bFO)
                End If
            Else
                bNew = False
                LoadDeal("", bFO)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Stores the edit flag and reapplies the control appearance, which HandleAppearance reads from
    ''' it.
    ''' </summary>
    Private Sub EditMode(ByVal bEditMode As Boolean)
        bEdit = bEditMode
        HandleAppearance()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' The bound source is cleared before Init, so whichever table is bound, the service
            ' table or DTFXDeal, is emptied.
            gcFxTrn.DataSource.Clear()
            Init()
            RemoveControlError()
            MessageBox.Show(strScreenCleared, hdrDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Delete and Insert act only while bNew is True, which every load path above sets to False.
    ''' The column fit runs after every key.
    ''' </summary>
    Private Sub GridControl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcFxTrn.KeyUp
        Try
            If ((e.KeyCode = Keys.Delete) And bNew) Then
                ' DELETE RECORD'
                If MsgBox(strMsgConfirmDelete, MsgBoxStyle.YesNo, strConfirmDelete) = MsgBoxResult.Yes Then
                    GridView1.DeleteSelectedRows()
                End If
            End If
            If ((e.KeyCode = Keys.Insert) And bNew) Then
                'add new row' 
                With GridView1
                    Dim iRow As Integer = .RowCount - 1
                    Dim sFund As String = .GetRowCellValue(iRow, GcFund)
                    ' A new row is added only when the last row has a fund and a non-zero retail
                    ' amount. A blank row from AddNewGridRow has no fund, so Insert cannot stack
                    ' empty rows.
                    If .GetRowCellValue(iRow, GcFund) <> "" And Not .GetRowCellValue(iRow, GcRetailAmt) = 0 Then
                        AddNewGridRow()
                        ' Marks the key as handled once a row has been added.
                        e.Handled = True
                    End If
                End With
            End If
            gcFxTrn.ForceInitialize()
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds a row through the view and blanks its ID, fund and remark cells. This blank fund is
    ''' what the Insert check in GridControl1_KeyUp tests.
    ''' </summary>
    Private Sub AddNewGridRow()
        With Me.GridView1
            .AddNewRow()
            .SetFocusedRowCellValue(GcFund, "")
            .SetFocusedRowCellValue(GcPCM, "")
            .SetFocusedRowCellValue(GcCurOrdID, "")
            .SetFocusedRowCellValue(GcInstructionID, "")
            .SetFocusedRowCellValue(GcRemarks, "")
            .SetFocusedRowCellValue(GcCurOrdID, "")
            .SetFocusedRowCellValue(GcEventID, "")
        End With
    End Sub


    ''' <summary>
    ''' Builds "X/Y" from parts 1 and 2 of the "*"-separated stock code and looks up that pair. For
    ''' example, "A*USD*EUR" looks up "USD/EUR". It returns qCurrencyPair only when exactly one row
    ''' matches; zero or several matches give "".
    ''' </summary>
    Private Function GetCcyPairFromStockCode(ByVal v_sStockCode As String) As String
        Dim sCcyPair As String = ""
        Dim sStockCode() As String = v_sStockCode.Split("*")
        Dim DTCCY As New RS_SDFRateRef.dsSDFRateRef.aaAAACurrencyPairSdfDataTable
        DTCCY = FendarenServiceRef.FendarenServices.SDFRateRefService.GetCurrencyPairDetails(sStockCode(1) & "/" & sStockCode(2))
        If DTCCY.Rows.Count = 1 Then
            sCcyPair = DTCCY(0).qCurrencyPair
        End If
        Return sCcyPair
    End Function

    Private Sub CalcAmt1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcAmt1.EditValueChanged
        ' Any change to the deal amount cancels a previous auto distribution and zeroes BuyAmt in
        ' every grid row, so old per-fund figures are not kept against a new total.
        chkAutoDistribute.Checked = False
        If DTFXDeal.Rows.Count > 0 Then
            For i As Integer = 0 To DTFXDeal.Rows.Count - 1
                ' The loop uses DTFXDeal's row count as the view row index, so it assumes the grid
                ' is showing DTFXDeal in the same order.
                GridView1.SetRowCellValue(i, "BuyAmt", 0)
            Next
            gcFxTrn.DataSource = DTFXDeal
            GridView1.BestFitColumns()
        End If


        ' The distribution options are enabled only when the amount and both rates are positive
        ' and ValidateControl passes. If ValidateControl fails, neither branch changes the
        ' checkboxes.
        If CalcAmt1.EditValue > 0 And CalcRate1.EditValue > 0 And CalcRate2.EditValue > 0 Then
            If ValidateControl() Then
                chkAutoDistribute.Enabled = True
                chkAutoDistribute.Checked = False
                chkManualEdit.Enabled = True
                chkManualEdit.Checked = False
            End If
        Else
            ' With a zero or negative amount or rate, both options are disabled and unchecked.
            If ValidateControl() Then
                chkAutoDistribute.Enabled = False
                chkAutoDistribute.Checked = False
                chkManualEdit.Enabled = False
                chkManualEdit.Checked = False
            End If
        End If
    End Sub

End Class
