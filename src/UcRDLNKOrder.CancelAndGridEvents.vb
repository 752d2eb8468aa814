' Handles the order screen's user actions. It cancels every grid row through the derivative
' service, keeps the pip spread and per-row profit in step with price and yield edits, and manages
' grid rows from the keyboard. The cancel path asks for confirmation and collects a last done
' price from a dialog. It then saves each row with transaction code "C" and marks the row uploaded
' or failed, stopping at the first failure. The linked-type radio group sets sDerType, which the
' cancel save sends, and also picks the visible tab and the pip spread scaling. Most handlers pass
' exceptions to the presentation policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls

Partial Public Class UcRDLNKOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmCancelOrder,
                               MYLanguage.Stt_StockCancellation,
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim cGrossUnit As String = ""
                Dim cTransCode As String = "C"
                Dim cEmailStatus As String = ""

                ' The dialog's result is divided by 100 before it is sent, so a returned 250 is
                ' saved as 2.5.
                Dim frm As New FormInstructionLastDonePrice
                frm.ProductType = "DCI"
                frm.ShowDialog()
                Dim iLastDonePrice = frm.Get_Result()

                ' Moves the upload status and status columns to the front so each row's outcome
                ' shows as the loop writes it.
                gccUploadStatus.VisibleIndex = 0
                gccStatus.VisibleIndex = 1
                Dim o As GridView
                o = gvLNKOrder
                For i As Integer = 0 To gvLNKOrder.RowCount - 1
                    ' Row-specific values (fund, amount, yield, profit, representative,
                    ' instruction ID) come from grid row i. Every other argument is shared header
                    ' data, with dtDefaultDate filling four date slots. CInt of the tenor text
                    ' relies on the tenor KeyPress handler limiting typing to digits.
                    If FendarenServiceRef.FendarenServices.RadarDerivativeService.SaveLNKFoTrn(o.GetRowCellValue(i, gccLnkTrnID), txtLnkOrderID.Text, o.GetRowCellValue(i, gccFundCode), cmbBaseCurr.Text, txtAltCurrency.Text, txtStockCode.Text, dtpTradeDate.DateTime, dtDefaultDate, dtDefaultDate, dtDefaultDate, dtDefaultDate, CInt(txtTenor.Text), o.GetRowCellValue(i, gccOrderAmount), o.GetRowCellValue(i, gccOrderYield), calcWSYield.Value, calcSpotPrice.Value, calcStrikePrice.Value, 0, o.GetRowCellValue(i, gccWSProfit), 0, o.GetRowCellValue(i, gccRepresentative), cmbCP.Text, mmRemakrs.Text, cTransCode, iLastDonePrice / 100, "DF", o.GetRowCellValue(i, gccInstructionID), txtTreasuryDealer.Text, cmbCurrencyPair.EditValue, cmbSettCurr.EditValue, calcPriceMultiple.Value, cmbUnderlyingAsset.EditValue, 0, "", sDerType, sTrnCode, calcLNPrice.Value, 0, 0, 0, False, 0, 0, "") = True Then
                        ' The email status is reset per row so a previous row's value is not
                        ' written into this one.
                        cEmailStatus = ""
                        ' An email is sent only for rows that have a representative. SendEmail
                        ' receives cEmailStatus, which is then written to the grid.
                        If o.GetRowCellValue(i, gccRepresentative) <> "" Then
                            SendEmail("C", o.GetRowCellValue(i, gccLnkTrnID), cGrossUnit, cEmailStatus)
                        End If
                        o.SetRowCellValue(i, gccLnkTrnID, o.GetRowCellValue(i, gccLnkTrnID))
                        o.SetRowCellValue(i, gccUploaded, cTransCode)
                        o.SetRowCellValue(i, gccEmailStatus, cEmailStatus)
                        o.SetRowCellValue(i, gccStatus, GetStatusDesc(cTransCode))
                        o.SetRowCellValue(i, gccUploadStatus, sUploaded)
                    Else
                        ' A failed save marks only this row and returns. Later rows are not
                        ' attempted, and the success message and Initialize are skipped. Rows
                        ' already saved keep their uploaded marks.
                        o.SetRowCellValue(i, gccUploadStatus, sFailed)
                        Return
                    End If
                Next

                MessageBox.Show(MYLanguage.Str_OrderCancelled,
                                MYLanguage.Str_CancelSuccessful,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                ' Reset runs only after every row saved, so a partial cancel leaves the grid on
                ' screen with its per-row results.
                Initialize()
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            ' The exception is rethrown only when the policy call returns True; otherwise it is
            ' absorbed here. The same pattern repeats in the other handlers.
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtOTenor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTenor.KeyPress
        ' Backspace (8) and the digits 0–9 (48–57) pass through. Any other key is dropped by
        ' setting Handled.
        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub calcPrice_LostFocus(sender As Object, e As EventArgs) Handles calcSpotPrice.LostFocus, calcStrikePrice.LostFocus
        Try
            ' Spread is set only when both prices are nonzero, else 0. With strike 1.1050 and spot
            ' 1.1000, index 0 gives 0.005 and index 1 gives 0.005 × 10000 = 50.
            If Not calcSpotPrice.Value = 0 And Not calcStrikePrice.Value = 0 Then
                If rdgLinkedType.SelectedIndex = 0 Then
                    calcPipSpread.Value = CDbl(calcStrikePrice.Value - calcSpotPrice.Value)
                Else
                    calcPipSpread.Value = CDbl((calcStrikePrice.Value - calcSpotPrice.Value) * 10000)
                End If
            Else
                calcPipSpread.Value = 0
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcOPipSpread_EditValueChanged(sender As Object, e As EventArgs) Handles calcPipSpread.EditValueChanged
        Try
            ' A negative spread is shown in red so a strike below spot stands out.
            If calcPipSpread.Value < 0 Then
                calcPipSpread.ForeColor = Color.Red
            Else
                calcPipSpread.ForeColor = Color.Black
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbOCurrencyPair_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrencyPair.EditValueChanged
        Try
            ' The currency fields and the shared base and quote values are cleared before the
            ' lookup, so an empty or changed pair never leaves stale currencies behind.
            txtAltCurrency.Text = ""
            cmbBaseCurr.SetMyValue("")
            sBaseCurr = ""
            sQuoteCurr = ""
            If cmbCurrencyPair.EditValue <> "" Then
                GetCurrency(cmbCurrencyPair.Text)
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Wired to both KeyUp and KeyDown. Every branch acts only while bNew is set.
    ''' </summary>
    Private Sub gvDCIOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles gvLNKOrder.KeyUp, gvLNKOrder.KeyDown
        Try
            ' Enter (13) adds a row only when the last row has a nonzero amount and a fund code,
            ' so blank rows do not pile up.
            If e.KeyCode = 13 And bNew Then
                Dim o As GridView
                Dim i As Int32
                Dim sFundCode As String
                o = gvLNKOrder
                i = o.RowCount - 1
                sFundCode = o.GetRowCellValue(i, gccFundCode)
                If Not o.GetRowCellValue(i, gccOrderAmount) = 0 And o.GetRowCellValue(i, gccFundCode) <> "" Then
                    AddNewGridRow()
                    e.Handled = True
                End If
            End If

            ' Insert (45) works the same way, but an empty grid gets its first row directly
            ' because RowCount − 1 would be −1.
            If e.KeyCode = 45 And bNew Then
                Dim o As GridView
                Dim i As Int32
                Dim sFundCode As String
                o = gvLNKOrder
                i = o.RowCount - 1
                If o.RowCount = 0 Then
                    AddNewGridRow()
                    e.Handled = True
                Else
                    sFundCode = o.GetRowCellValue(i, gccFundCode)
                    If Not o.GetRowCellValue(i, gccOrderAmount) = 0 And o.GetRowCellValue(i, gccFundCode) <> "" Then
                        AddNewGridRow()
                        e.Handled = True
                    End If
                End If
            End If

            ' Delete (46) removes the focused row after confirmation, not necessarily the last
            ' one.
            If e.KeyCode = 46 And bNew Then
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & "?",
                                   MYLanguage.Str_Confirmation,
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question) = DialogResult.Yes Then
                    gvLNKOrder.DeleteRow(gvLNKOrder.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvDCIOrder_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvLNKOrder.CellValueChanged
        ' When the fund changes, client region and type are filled through the ByRef arguments of
        ' SetClientInfo. The veto result and its error text for the fund and stock code go into
        ' the row's veto columns.
        If e.Column.FieldName = "qFundCode" Then
            Dim sClientRegion As String = ""
            Dim sClientType As String = ""
            Dim bVeto As Boolean = True
            Dim sVetoErr As String = ""
            SetClientInfo(gvLNKOrder.GetFocusedRowCellValue(gccFundCode), sClientRegion, sClientType)
            bVeto = VetoChecking(CStr(gvLNKOrder.GetFocusedRowCellValue(gccFundCode)), txtStockCode.Text, sVetoErr)
            With gvLNKOrder
                .SetFocusedRowCellValue(gccClientRegion, sClientRegion)
                .SetFocusedRowCellValue(gccClientType, sClientType)
                .SetFocusedRowCellValue(gccVeto, bVeto)
                .SetFocusedRowCellValue(gccVetoErr, sVetoErr)
                .BestFitColumns()
            End With
        End If
        ' Profit is recomputed from the header WS yield and the row's yield and amount whenever
        ' either row value changes.
        If e.Column.FieldName = "OrderYield" Or
                e.Column.FieldName = "OrderPrincipalAmt" Then
            With gvLNKOrder
                ' Rounds to two places with midpoints away from zero, so 2.125 becomes 2.13.
                .SetFocusedRowCellValue(gccWSProfit, Math.Round(CalcWSProfit(calcWSYield.Value, .GetFocusedRowCellValue(gccOrderYield), .GetFocusedRowCellValue(gccOrderAmount)), 2, MidpointRounding.AwayFromZero))
            End With
        End If
    End Sub

    Private Sub btnInstruction_Click(sender As Object, e As EventArgs) Handles btnInstruction.Click
        Dim frm As New FormInstructionList
        frm.setProductType("DCI")
        frm.ShowDialog()
        ' An empty result means nothing was chosen, so the form is kept. Initialize runs before
        ' loading so the chosen instructions are not wiped afterwards.
        If Not frm.GetMultipleResult = "" Then
            Initialize()
            LoadInstructionOrder(frm.GetMultipleResult)
        End If
    End Sub

    ''' <summary>
    ''' A change to either WS yield or the Excel basis triggers RecalcWSProfit.
    ''' </summary>
    Private Sub calcWSYield_EditValueChanged(sender As Object, e As EventArgs) Handles calcWSYield.EditValueChanged, cmbExcelBasis.SelectedIndexChanged
        Try
            RecalcWSProfit()
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            RefreshVetoCheck()
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub rdgLinkedType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgLinkedType.SelectedIndexChanged
        Try
            ' Index 0 enables only the linked note tab and sets "DLN". Index 1 enables only the
            ' DCI tab and sets "DCI". Any other index changes nothing.
            If rdgLinkedType.SelectedIndex = 0 Then
                xtcLinkedType.SelectedTabPage = xtpLinkedNote
                xtpLinkedNote.PageEnabled = True
                xtpDCI.PageEnabled = False
                sDerType = "DLN"
            ElseIf rdgLinkedType.SelectedIndex = 1 Then
                xtcLinkedType.SelectedTabPage = xtpDCI
                xtpLinkedNote.PageEnabled = False
                xtpDCI.PageEnabled = True
                sDerType = "DCI"
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvLNKOrder_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvLNKOrder.ValidateRow
        Try
            Dim View = CType(sender, GridView)
            ' A row with no fund code is rejected and the fund column gets an error, so the user
            ' cannot leave the row until a fund is chosen.
            If View.GetRowCellValue(e.RowHandle, gccFundCode) = Nothing Then
                e.Valid = False
                View.SetColumnError(gccFundCode, MYLanguage.Stc_SelectFund)
            End If
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvLNKOrder_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvLNKOrder.InvalidRowException
        Try
            ' NoAction stops the grid's default error dialog. The row stays invalid, and the
            ' column error set during validation is the only feedback.
            e.ExceptionMode = ExceptionMode.NoAction
        Catch ex As Exception
            Const sPolicy As String = "PresentationPolicy"
            If ExceptionPolicy.HandleException(ex, sPolicy) Then
                Throw
            End If
        End Try
    End Sub

End Class
