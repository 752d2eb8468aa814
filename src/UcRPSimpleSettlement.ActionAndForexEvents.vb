' Event handlers that switch the settlement panel between settling and reversing, mark reversal
' rows, and gather optional forex details for the selected rows. They share form-level state: DT
' holds the rows whose Selection flag picks the forex input, iTtlChecked gates forex mode,
' sFXSettCurr holds the chosen settlement currency, and DTForex caches the forex dialog's result.
' ChkForex must be checked with at least one row counted in iTtlChecked before btnForex is
' enabled, so forex details can only be captured for a selection.
Imports FendarenMultilingual
Imports FendarenServiceRef

Imports System.Windows.Forms
Imports DevExpress.XtraDialogs
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports System.ServiceModel

Partial Public Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Every change of action first clears the grid and resets the select-all and future-settlement
    ''' boxes. Index 0 shows GridView1 with a Save button; any other index shows GridViewReversal
    ''' with a Reverse button.
    ''' </summary>
    Private Sub CmbAction_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbAction.SelectedValueChanged
        gcUnsettleTran.DataSource = Nothing
        chkSelectAll.Enabled = False
        chkSelectAll.Checked = False
        chkFutureSettlement.Checked = False
        chkFutureSettlement.Visible = False

        If CmbAction.SelectedIndex = 0 Then
            gcUnsettleTran.MainView = GridView1
            btnSaveSett.Text = MainMdl.MYLanguage.Btn_Save
            btnSaveSett.Image = My.Resources.Fendaren_Save
            chkBackdated.Checked = False
            SettlementReversalCtrl(True)
        Else
            gcUnsettleTran.MainView = GridViewReversal
            btnSaveSett.Text = MainMdl.MYLanguage.Btn_ReverseS
            btnSaveSett.Image = My.Resources.Fendaren_Reverse
            chkBackdated.Checked = False
            SettlementReversalCtrl(False)
        End If
    End Sub

    Private Sub ChkSelectReverse_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelectReverse.CheckedChanged
        Try
            Dim iRowHandle As Integer = GridViewReversal.FocusedRowHandle
            ' Row cells are written only when the reversal grid's table has rows. Both Selection
            ' and SelectionHidden get the box's state, read late-bound from sender.
            If CType(GridViewReversal.DataSource.ToTable, DataTable).Rows.Count > 0 Then
                GridViewReversal.SetRowCellValue(iRowHandle, "Selection", sender.checked)
                GridViewReversal.SetRowCellValue(iRowHandle, "SelectionHidden", sender.checked)
            End If

            ' A checked row's reversal date becomes the business date; unchecking resets it to the
            ' fixed date 1-Jan-3000.
            If sender.Checked = True Then
                GridViewReversal.SetFocusedRowCellValue("RevDate", dtBizDate)
            Else
                GridViewReversal.SetFocusedRowCellValue("RevDate", CDate("1-Jan-3000"))
            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkForex_CheckedChanged(sender As Object, e As EventArgs) Handles ChkForex.CheckedChanged
        Try
            If ChkForex.Checked Then
                'Check if currency of selected is more than 1 currency
                If iTtlChecked < 1 Then
                    MessageBox.Show(MainMdl.MYLanguage.Str_NoSelectionContent, MainMdl.MYLanguage.Str_NoRecord, MessageBoxButtons.OK)
                    ChkForex.Checked = False
                    Exit Sub
                Else
                    sFXSettCurr = SelectedSettCurrency()
                    LblFundSelectionMessage.Text = "Selected Settlement Currency: " + sFXSettCurr
                End If
            Else
                sFXSettCurr = ""
                LblFundSelectionMessage.Text = ""
            End If

            ' The forex input controls are enabled only while forex mode is on.
            cmbCurrPair.Enabled = ChkForex.Checked
            dtpForexAccDate.Enabled = ChkForex.Checked
            CalcExchangeRate.Enabled = ChkForex.Checked
            btnForex.Enabled = ChkForex.Checked
            cmbCPCode.Enabled = ChkForex.Checked
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnForex_Click(sender As Object, e As EventArgs) Handles btnForex.Click
        Try
            ' The checks run in order, and the first missing value shows its message and stops.
            ' CalcExchangeRate.Value is a Decimal, so a rate of 0 equals Nothing and is rejected.
            If cmbCurrPair.EditValue = "" Then
                MessageBox.Show("Please insert Currency Pair", MainMdl.MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf cmbCPCode.EditValue = "" Then
                MessageBox.Show("Please insert CP Code", MainMdl.MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf CalcExchangeRate.Value = Nothing Then
                MessageBox.Show("Please insert Exchange Rate", MainMdl.MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' DTForex is cleared so a result from an earlier dialog does not remain when this one
            ' returns none.
            DTForex = Nothing
            Dim dtSelected As DataTable = New DataTable

            ' CopyToDataTable throws when no row has Selection = True, and the Catch block then
            ' handles it.
            dtSelected = DT.Select("Selection = True").CopyToDataTable
            Dim FormActionForex As FormRPSettForexTran = New FormRPSettForexTran(dtSelected, cmbCurrPair.EditValue, dtpForexAccDate.DateTime, CalcExchangeRate.Value, cmbCPCode.EditValue)

            Me.Cursor = Cursors.WaitCursor
            FormActionForex.ShowDialog()
            DTForex = FormActionForex.ReturnForexDT
            FormActionForex.Dispose()

            ' With no result, unchecking ChkForex clears the label through its handler, so the
            ' message set next is the one left showing.
            If IsNothing(DTForex) Then
                ChkForex.Checked = False
                LblFundSelectionMessage.Text = "0 Forex Transactions saved to cache. Will upload after Save Settlement."
            Else
                ' The cached table is given the name DTFRX.
                DTForex.TableName = "DTFRX"
                LblFundSelectionMessage.Text = "Forex Transactions saved to cache. Will upload after Save Settlement."
            End If

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbCurrPair_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrPair.EditValueChanged

    End Sub


End Class
