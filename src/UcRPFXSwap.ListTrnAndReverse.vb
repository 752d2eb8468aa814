' Loads a saved FX swap transaction, chosen from a listing dialog, into this control, and opens
' the same dialog in reverse mode. The listing handler fills the header controls from the first
' returned row and derives the open or close mode from the transaction code. It sets the buy/sell
' choice from the swap type and the face value's sign, then enriches every row and binds a copy to
' the grid. The flags bNew and bCalc are shared with the rest of the class: the grid key handler
' only adds or deletes rows while bNew is set.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPFXSwap
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnListTrn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListTrn.Click

        Try
            Dim dr As DataRow
            Dim DTTrn As New DataTable
            Dim sFundID, sPurpose, sDesc As String

            ' The dialog is modal, so GetIRSTrn reads the selection only after the user closes it.
            Dim fIRSTrnLst As New FormIRSTrnListing("E")
            fIRSTrnLst.SetIRSType("FXS")
            fIRSTrnLst.ShowDialog()

            sFundID = ""
            sPurpose = ""
            sDesc = ""
            DTTrn = fIRSTrnLst.GetIRSTrn(sFundID, sPurpose)

            ' With no selection, the form resets to a fresh entry with calculation enabled.
            If DTTrn Is Nothing Then
                Initialise()
                bNew = True
                bCalc = True
                Exit Sub
            Else
                ' bCalc stays False while the controls are filled and is set True only at the end.
                bCalc = False
                bNew = False
            End If

            ' The header fields come from the first row only; all rows go to the grid below.
            dr = DTTrn(0)

            If Not dr Is Nothing Then
                sTrnID = dr.Item("qEventTrxID")
                sTrnCode = dr.Item("qTrnCode")

                ' XO opens the swap (mode B) and XC closes it (mode S). Any other code leaves the
                ' mode empty, so neither per-row branch below runs and the buy/sell choice falls
                ' to index 1.
                Select Case sTrnCode

                    Case "XO"
                        sTrnMode = "B"
                        sDesc = "FX Swap Open"
                    Case "XC"
                        sTrnMode = "S"
                        sDesc = "FX Swap Close"
                    Case Else
                        sTrnMode = ""
                End Select

                HandleCtrlEnable()

                Me.txtStockCode.Text = dr.Item("qStockCode")
                Me.cmbCounterParty.SetMyValue(dr.Item("qCPCode"))
                Me.txtRate.Text = dr.Item("TranPrice")
                Me.txtMaturityRate.Text = dr.Item("fTranRefPrice")
                Me.dtpDealDate.DateTime = dr.Item("TradeDate")
                Me.dtpAccDate.DateTime = dr.Item("AccDate")
                Me.dtpSettleDate.DateTime = dr.Item("PayDate")
                Me.dtpMaturityDate.DateTime = dr.Item("MaturityDate")
                Me.mmRemarks.Text = dr.Item("Remarks")
                Me.txtValCode.Text = dr.Item("ValCode")
                ' Currency pair, currency and float currency are looked up in aaDerSecurityPdf by
                ' stock code.
                Me.cmbCurrencyPair.SetMyValue(UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", dr.Item("qStockCode"), ""))
                Me.cmbCurr.SetMyValue(UtilityService.GetDesc("qCurrencyCode", "aaDerSecurityPdf", "qStockCode", dr.Item("qStockCode"), ""))
                Me.txtSwapCurr.Text = UtilityService.GetDesc("qFloatCurrency", "aaDerSecurityPdf", "qStockCode", dr.Item("qStockCode"), "")
                ' FS and LFS use opposite sign rules. For FS in mode B, a face value of -5 selects
                ' index 0. For LFS in mode B, a value of 0 or more selects index 0. Other
                ' derivative types leave the swap type and buy/sell unchanged.
                Select Case CStr(dr.Item("DerType"))
                    Case "FS"
                        rdgSwapType.SelectedIndex = 0
                        If sTrnMode = "S" Then
                            ' A close shows the price stored on the transaction whose ID is in
                            ' qMasterID, instead of this row's price.
                            Me.txtRate.Text = UtilityService.GetDesc("TranPrice", "BoAAAPositionTrn", "qEventTrxID", dr.Item("qMasterID"), "")
                        End If
                        If (dr.Item("UnitFaceValue") < 0 And sTrnMode = "B") Or (dr.Item("UnitFaceValue") >= 0 And sTrnMode = "S") Then
                            cmbBuySell.SelectedIndex = 0
                        Else
                            cmbBuySell.SelectedIndex = 1
                        End If
                    Case "LFS"
                        rdgSwapType.SelectedIndex = 1
                        If (dr.Item("UnitFaceValue") >= 0 And sTrnMode = "B") Or (dr.Item("UnitFaceValue") < 0 And sTrnMode = "S") Then
                            cmbBuySell.SelectedIndex = 0
                        Else
                            cmbBuySell.SelectedIndex = 1
                        End If
                End Select
                ' Runs on the whole table before the per-row columns below are set.
                RadarPortFolioService.IRSDTwithLimit(DTTrn, txtStockCode.Text.ToString, cmbCurr.EditValue, "B", 0, dtpAccDate.DateTime, False)


                Dim sVetoErr As String = ""
                ' Every row's net proceed copies its buy capital. Opening rows also get a per-fund
                ' veto result and message.
                For i = 0 To DTTrn.Rows.Count - 1
                    DTTrn(i).Item("SwapNetProceed") = DTTrn(i).Item("TranBuyCapital")
                    If sTrnMode = "S" Then
                        DTTrn(i).Item("SecondPrincipal") = DTTrn(i).Item("SecondPrincipal")
                    ElseIf sTrnMode = "B" Then
                        ' sVetoErr is passed in, and its value after the call is stored as the
                        ' row's error text.
                        DTTrn(i).Item("Veto") = VetoChecking(DTTrn(i).Item("qFundCode"), txtStockCode.Text, sVetoErr)
                        DTTrn(i).Item("VetoErr") = sVetoErr
                    End If
                Next

                ' The grid binds to a copy taken through the default view, kept in DTFXS for the
                ' key handler.
                DTFXS = DTTrn.DefaultView.ToTable

                Me.gcFXSwap.DataSource = DTFXS
                Me.lblID.Text = MYLanguage.Col_TranID & ": " & sTrnID & " (" & sDesc & ")"

            Else
                ' This exit leaves bCalc False and the transaction type still enabled.
                Exit Sub
            End If

            bCalc = True

            cmbTranType.Enabled = False
            gvFXSwap.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Reverse mode only shows the dialog; nothing is read back here.
    ''' </summary>
    Private Sub btnReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverse.Click
        Try
            Dim fIRSTrnLst As New FormIRSTrnListing("R")
            fIRSTrnLst.SetIRSType("FXS")
            fIRSTrnLst.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handles KeyDown only, so each key press passes through once.
    ''' </summary>
    Private Sub gv_Key(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gvFXSwap.KeyDown
        Try
            ' This is -1 when the grid is empty.
            Dim rowno As Integer = gvFXSwap.RowCount - 1
            ' Insert and Return both append a row, but only in new-entry mode and only when the
            ' grid is empty or the last row's SCNetProceed is nonzero.
            If e.KeyCode = Keys.Insert And bNew Then
                If Not gvFXSwap.GetRowCellValue(rowno, "SCNetProceed") = 0 Or rowno < 0 Then
                    AddNewGridRow(DTFXS)
                    e.Handled = True
                End If
            End If
            If e.KeyCode = Keys.Return And bNew Then
                If Not gvFXSwap.GetRowCellValue(rowno, "SCNetProceed") = 0 Or rowno < 0 Then
                    AddNewGridRow(DTFXS)
                    e.Handled = True
                End If
            End If
            If e.KeyCode = Keys.Delete And bNew Then
                ' Delete removes the focused row, not the last one.
                rowno = sender.FocusedRowHandle
                gvFXSwap.DeleteRow(rowno)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
