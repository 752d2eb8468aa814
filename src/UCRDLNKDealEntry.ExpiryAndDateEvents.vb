' Handles events for a deal-entry user control that switches between linked-note and DCI modes,
' keeps the FX conversion flag in step with the expiry rate, and starts recalculations when inputs
' change. The shared field sDerType is set by the linked-type radio group. It decides whether the
' expiry-rate rule applies and which product type goes to the holding dialog. The flag bFO decides
' which date change drives the exchange-rate recalculation, and bNew gates all keyboard edits of
' the allocation grid. Value changes call Recalc with a keyword, and the order of calls within a
' handler is the order in which figures are recomputed. Most handlers pass errors to the
' "PresentationPolicy" exception policy, which decides whether to rethrow.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Windows.Forms

Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The flag is set only when both currency fields are filled, the expiry rate is non-zero and
    ''' the mode is DCI; otherwise it is cleared.
    ''' </summary>
    Private Sub calcExpiryRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcExpiryRate.EditValueChanged
        Try
            If Me.cmbBaseCurr.EditValue <> "" And Me.cmbCurrencyPair.EditValue <> "" And calcExpiryRate.Value <> 0 And sDerType = "DCI" Then

                ' The first three characters of the pair are compared with the base currency. With
                ' base "USD" and pair "USDJPY", an expiry rate at or above the strike sets
                ' conversion; when the base is the other currency, a rate below the strike sets
                ' it.
                If Me.cmbBaseCurr.EditValue = Strings.Left(cmbCurrencyPair.EditValue, 3) Then
                    ' A rate equal to the strike falls into the Else branch.
                    If Me.calcExpiryRate.EditValue < calcStrikePrice.EditValue Then
                        chkFXConv.Checked = False
                    Else
                        chkFXConv.Checked = True
                    End If
                Else
                    If Me.calcExpiryRate.EditValue < calcStrikePrice.EditValue Then
                        chkFXConv.Checked = True
                    Else
                        chkFXConv.Checked = False
                    End If
                End If

            Else
                chkFXConv.Checked = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The dialog gets the current product type and bFO, runs modally and is disposed when the
    ''' Using block ends.
    ''' </summary>
    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Try
            Using frmHolding As New FormLNKMaturity
                frmHolding.setProductType(sDerType, bFO)
                frmHolding.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Also runs when the basis selection changes; profit, interest and handling fee are recomputed
    ''' in that order.
    ''' </summary>
    Private Sub calcYTBank_EditValueChanged(sender As Object, e As EventArgs) Handles calcYTBank.EditValueChanged, cmbExcelBasis.SelectedIndexChanged
        Try
            Recalc("WSPROFIT")
            Recalc("INTEREST")
            Recalc("HANDLINGFEE")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The product type is always "DCI" here, whatever sDerType holds. A non-empty result first
    ''' resets the control through Initialize, so the loaded instructions replace the current entry.
    ''' </summary>
    Private Sub btnInstruction_Click(sender As Object, e As EventArgs) Handles btnInstruction.Click
        Using frm As New FormInstructionList
            frm.setProductType("DCI")
            frm.ShowDialog()
            If frm.GetMultipleResult() <> "" Then
                Initialize()
                LoadInstruction(frm.GetMultipleResult())
            End If
        End Using
    End Sub

    Private Sub dtpMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpMaturityDate.EditValueChanged
        ' The maturity accounting date follows the maturity date on every change.
        dtpMatAccDate.EditValue = sender.editvalue
    End Sub

    ''' <summary>
    ''' Bound to both KeyDown and KeyUp, so each key branch is checked on both events.
    ''' </summary>
    Private Sub gvDCIDeal_KeyUp(sender As Object, e As KeyEventArgs) Handles gvLNKDeal.KeyUp, gvLNKDeal.KeyDown
        Try
            If e.KeyCode = Keys.Return And bNew Then
                With gvLNKDeal
                    ' A row is added only when the last row has a non-zero amount and a fund code,
                    ' which stops blank rows from piling up.
                    Dim i As Integer = .RowCount - 1
                    Dim sFund As String = .GetRowCellValue(i, gccFundCode)
                    If Not .GetRowCellValue(i, gccAmount) = 0 And .GetRowCellValue(i, gccFundCode) <> "" Then
                        AddNewGridRow()
                        e.Handled = True
                    End If
                End With
            End If
            If e.KeyCode = Keys.Insert And bNew Then
                With gvLNKDeal
                    Dim i As Integer = .RowCount - 1
                    ' On an empty grid the index would be -1, so the first row is added without
                    ' reading any cells.
                    If .RowCount = 0 Then
                        AddNewGridRow()
                        e.Handled = True
                    Else
                        Dim sFund As String = .GetRowCellValue(i, gccFundCode)
                        If Not .GetRowCellValue(i, gccAmount) = 0 And .GetRowCellValue(i, gccFundCode) <> "" Then
                            AddNewGridRow()
                            e.Handled = True
                        End If
                    End If
                End With
            End If
            ' Removes the focused row, not the last one, and only after the user confirms.
            If e.KeyCode = Keys.Delete And bNew Then
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & "?", MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    gvLNKDeal.DeleteRow(gvLNKDeal.FocusedRowHandle)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 selects linked note ("DLN") and index 1 selects DCI. Disabling the other tab keeps
    ''' the visible page tied to the radio choice, and any other index leaves sDerType unchanged.
    ''' </summary>
    Private Sub rdgLinkedType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgLinkedType.SelectedIndexChanged
        Try
            If rdgLinkedType.SelectedIndex = 0 Then

                xtcLinkedType.SelectedTabPage = xtpLinkedNote
                xtpDCI.PageEnabled = False
                xtpLinkedNote.PageEnabled = True
                sDerType = "DLN"

            ElseIf rdgLinkedType.SelectedIndex = 1 Then
                xtcLinkedType.SelectedTabPage = xtpDCI
                xtpDCI.PageEnabled = True
                xtpLinkedNote.PageEnabled = False
                sDerType = "DCI"

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvLNKDeal_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvLNKDeal.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' A row without a fund code is rejected and the error is shown on the fund column.
            If view.GetRowCellValue(e.RowHandle, gccFundCode) = Nothing Then
                e.Valid = False
                view.SetColumnError(gccFundCode, MYLanguage.Stc_SelectFund)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvLNKDeal_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvLNKDeal.InvalidRowException
        Try
            ' NoAction stops the grid's default response to an invalid row, so the column error
            ' from ValidateRow is the feedback.
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub calcLNPrice_EditValueChanged(sender As Object, e As EventArgs) Handles calcLNPrice.EditValueChanged
        Try
            ' The investment amount is recomputed before the interest.
            Recalc("INVAMOUNT")
            Recalc("INTEREST")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            ' Only one date drives the exchange rate: the trade date when bFO is set, and the
            ' placement accounting date otherwise.
            If bFO Then
                Recalc("EXCHGRATE")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpPlaceAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpPlaceAccDate.EditValueChanged
        Try
            If Not bFO Then
                Recalc("EXCHGRATE")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
