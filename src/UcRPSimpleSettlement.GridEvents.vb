' Handles the grid events of the settlement control: it checks and recomputes adjustments, filters
' rows by the selection combos, totals the selected rows, supplies bank-account dropdowns for each
' row, colours selected rows and pushes the select-all state into the tables. GridView1 shows rows
' of DT and GridViewReversal shows rows of DTSett. The custom-summary handler serves both views
' and keeps its running totals in the shared fields dCustomSum and iTtlChecked.
' CmbAction.SelectedIndex decides which view select-all works on. Changing the product type clears
' the grid and disables select-all, so rows must be listed again before they can be selected.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Only the Adjustment column is acted on. An accepted adjustment gives SCNetProceed2 =
    ''' Adjustment + SCNetProceed; for example, 5 and 1000 give 1005. A rejected one is reset to 0,
    ''' which raises this event again; when the tolerance is not negative that second pass reaches
    ''' the recomputation.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

        Try
            ' DT is indexed by the focused row's data-source index, not by e.RowHandle, so the sum
            ' is read from the row that has focus.
            Dim iFocusedRowHandle As Integer = GridView1.GetFocusedDataSourceRowIndex
            Dim ColumnName As String = e.Column.FieldName
            Select Case ColumnName
                Case "Adjustment"
                    ' The tolerance is read from the company settings on every change, and
                    ' Math.Abs makes the limit apply both ways: with a tolerance of 10, both 12
                    ' and -12 are rejected.
                    If Math.Abs(GridView1.GetRowCellValue(e.RowHandle, "Adjustment")) > (FendarenServices.UtilityService.GetCompanySetting("SettlementTolerance")) Then
                        MsgBox(MYLanguage.Str_MaxAdjExceedContent + CStr(FendarenServices.UtilityService.GetCompanySetting("SettlementTolerance")), vbCritical, MYLanguage.Str_MaxAdjExceed)
                        GridView1.SetRowCellValue(e.RowHandle, "Adjustment", 0)
                        Exit Sub
                    Else
                        ' Skips the recomputation when DT has no rows, so the indexing below never
                        ' runs against an empty table.
                        If DT.Rows.Count > 0 Then
                            Dim dTotal As Double = CDbl(DT(iFocusedRowHandle)("Adjustment")) + CDbl(DT(iFocusedRowHandle)("SCNetProceed"))
                            GridView1.SetRowCellValue(e.RowHandle, "SCNetProceed2", dTotal)
                        End If
                    End If
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Columns are matched by their control Name rather than FieldName. Only a Nothing value is
    ''' rejected; setting e.Valid to False keeps the editor open and shows ErrorText.
    ''' </summary>
    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Try

            If GridView1.FocusedColumn.Name = "gccAdjustment" Or GridView1.FocusedColumn.Name = "gvColExchgRate" Then
                If e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "This column does Not allow nulls."
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Numbers the indicator cells from 1 by visible row handle, so handle 0 shows "1". ImageIndex
    ''' -1 removes the indicator glyph so the number is the only content.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        If DT.Rows.Count > 0 Then
            If e.Info.IsRowIndicator Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                e.Info.ImageIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each non-empty filter combo adds one condition, and a row is hidden as soon as any condition
    ''' fails, so the filters combine as AND. A row whose column value is Nothing passes that
    ''' condition. handled becomes True only when a row is hidden; otherwise the grid's own
    ''' filtering decides.
    ''' </summary>
    Private Sub GridView1_CustomRowFilter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles GridView1.CustomRowFilter
        Dim handled As Boolean
        If cmbFundGrp.Text <> "" Then
            If Not GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qFundGrpCode") Is Nothing Then
                If (GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qFundGrpCode").ToString() <> cmbFundGrp.Text) Then
                    e.Visible = False
                    handled = True
                End If
            End If
        End If

        If cmbBroker.Text <> "" Then
            If Not GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qCPCode") Is Nothing Then
                If (GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qCPCode").ToString() <> cmbBroker.Text) Then
                    e.Visible = False
                    handled = True
                End If
            End If
        End If

        If cmbStockCode.Text <> "" Then
            If Not GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qStockCode") Is Nothing Then
                If (GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qStockCode").ToString() <> cmbStockCode.Text) Then
                    e.Visible = False
                    handled = True
                End If
            End If
        End If

        ' The unit-trust combo's index is compared with the numeric UTFlag value: index 0 keeps
        ' rows flagged 0, index 1 keeps rows flagged 1.
        If cboUnitTrust.Text <> "" Then
            If Not GridView1.GetListSourceRowCellValue(e.ListSourceRow, "UTFlag") Is Nothing Then
                If (CInt(GridView1.GetListSourceRowCellValue(e.ListSourceRow, "UTFlag")) <> cboUnitTrust.SelectedIndex) Then
                    e.Visible = False
                    handled = True
                End If
            End If
        End If

        ' Transaction filtering depends on the product type: index 1 keeps only the listed codes,
        ' index 2 hides them, and product types other than EQT, BND and CSH are not filtered here.
        ' For example, with BND and index 1, a "TS" row stays and an "SP" row is hidden.
        Dim ProdPrefix As String = CmbProductType.Text
        If cboTran.Text <> "" Then
            Dim Tran As String
            ' qTrnCode is converted with ToString without a Nothing check, unlike the columns
            ' above.
            Tran = GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qTrnCode").ToString()

            If cboTran.SelectedIndex = 1 Then
                Select Case ProdPrefix
                    Case "EQT"
                        If Tran <> "SP" And Tran <> "SS" Then
                            e.Visible = False
                            handled = True
                        End If
                    Case "BND"
                        If Tran <> "BP" And Tran <> "BS" And Tran <> "TP" And Tran <> "TS" Then
                            e.Visible = False
                            handled = True
                        End If
                    Case "CSH"
                        If Tran <> "RP" And Tran <> "RW" And Tran <> "FP" And Tran <> "FW" Then
                            e.Visible = False
                            handled = True
                        End If
                End Select
            ElseIf cboTran.SelectedIndex = 2 Then
                Select Case ProdPrefix
                    Case "EQT"
                        If Tran = "SP" Or Tran = "SS" Then
                            e.Visible = False
                            handled = True
                        End If
                    Case "BND"
                        If Tran = "BP" Or Tran = "BS" Or Tran = "TP" Or Tran = "TS" Then
                            e.Visible = False
                            handled = True
                        End If
                    Case "CSH"
                        If Tran = "RP" Or Tran = "RW" Or Tran = "FP" Or Tran = "FW" Then
                            e.Visible = False
                            handled = True
                        End If
                End Select
            End If
        End If


        e.Handled = handled
    End Sub
    ''' <summary>
    ''' The same handler serves both views. sender is used late-bound, so GetRowCellValue and
    ''' BestFitColumns are resolved at run time. The totals live in form fields that are reset at
    ''' Start; only rows with Selection set are counted and summed. For example, selected values
    ''' 100, 50.5 and 0 give a total of 150.5 and iTtlChecked 3.
    ''' </summary>
    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate, GridViewReversal.CustomSummaryCalculate
        Try
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                dCustomSum = 0
                iTtlChecked = 0
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
                ' Selection is evaluated as a Boolean, so unselected rows add nothing to the count
                ' or the sum.
                If sender.GetRowCellValue(e.RowHandle, "Selection") Then
                    iTtlChecked += 1
                    dCustomSum += Convert.ToDecimal(e.FieldValue)
                End If
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                e.TotalValue = dCustomSum
                sender.BestFitColumns()
            End If

            ' The label is refreshed on every summary step, not only at Finalize, so it follows
            ' the forex checkbox each time totals are recalculated.
            If ChkForex.Checked Then
                LblFundSelectionMessage.Text = "Selected Settlement Currency: " & SelectedSettCurrency()
            Else
                LblFundSelectionMessage.Text = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the bank-account lookup only for rows with a non-empty PaymentEntity. The query joins
    ''' the accounts of the fund's local and foreign payment entities in the given currency, adds a
    ''' 'DF' row, and adds accounts whose qFundCode equals the payment entity. The final UNION
    ''' removes duplicates from the whole result. Each quote is doubled so values stay inside the
    ''' SQL literals.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "qBankAccNo" AndAlso GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString <> "" Then
                If cmbProductType.Text = "FRX" Then
                    ' For FRX the currency is the second '*'-separated segment of qStockCode:
                    ' "P*C1*C2" gives f(1) = "C1". A value with fewer segments makes f(1) throw,
                    ' and the exception goes to the handler below.
                    Dim f = GridView1.GetRowCellValue(e.RowHandle, "qStockCode").ToString.Split("*"c)
                    Dim CP = GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString
                    Dim Fund = GridView1.GetRowCellValue(e.RowHandle, "qFundCode").ToString
                    Dim sql = "select B.qBankAccNo,B.qCPCode from aaAAAFundSdf F inner join aaAAABankAccountSdf B on F.PaymentEntityLoc=B.PaymentEntity or F.PaymentEntityFor=B.PaymentEntity " & _
                              "where F.qFundCode = '" & Fund.Replace("'", "''") & "' and B.qCurrencyCode='" & f(1).Replace("'", "''") & "' UNION ALL Select 'DF','DF' UNION " & _
                              "select qBankAccNo,qCPCode from aaAAABankAccountSdf where qFundCode = '" & CP.Replace("'", "''") & "' and qCurrencyCode='" & f(1).Replace("'", "''") & "'"
                    cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData(sql)
                    cmbBankAcc.DisplayMember = "qBankAccNo"
                    cmbBankAcc.ValueMember = "qBankAccNo"
                    e.RepositoryItem = cmbBankAcc
                Else
                    ' Other product types take the currency from the row's SettCurrency column
                    ' instead of parsing qStockCode.
                    Dim Entity As String = GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString
                    Dim Currency As String = GridView1.GetRowCellValue(e.RowHandle, "SettCurrency").ToString()
                    Dim Fund = GridView1.GetRowCellValue(e.RowHandle, "qFundCode").ToString
                    Dim sql = "select B.qBankAccNo,B.qCPCode from aaAAAFundSdf F inner join aaAAABankAccountSdf B on F.PaymentEntityLoc=B.PaymentEntity or F.PaymentEntityFor=B.PaymentEntity " & _
                              "where F.qFundCode = '" & Fund.Replace("'", "''") & "' and B.qCurrencyCode='" & Currency.Replace("'", "''") & "' UNION ALL Select 'DF','DF' UNION " & _
                              "select qBankAccNo,qCPCode from aaAAABankAccountSdf where qFundCode = '" & Entity.Replace("'", "''") & "' and qCurrencyCode='" & Currency.Replace("'", "''") & "'"
                    cmbBankAcc.DataSource = FendarenServices.UtilityService.GetDynamicData(sql)
                    cmbBankAcc.DisplayMember = "qBankAccNo"
                    cmbBankAcc.ValueMember = "qBankAccNo"
                    e.RepositoryItem = cmbBankAcc
                End If

            End If
            ' The second account column uses the third segment f(2) for every product type and
            ' fills cmbBankAcc2. Each repository item is shared by all rows, so its DataSource is
            ' replaced every time editing starts.
            If e.Column.FieldName = "qBankAccNo2" AndAlso GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString <> "" Then
                Dim f = GridView1.GetRowCellValue(e.RowHandle, "qStockCode").ToString.Split("*"c)
                Dim CP = GridView1.GetRowCellValue(e.RowHandle, "PaymentEntity").ToString
                Dim Fund = GridView1.GetRowCellValue(e.RowHandle, "qFundCode").ToString
                Dim sql = "select B.qBankAccNo,B.qCPCode from aaAAAFundSdf F inner join aaAAABankAccountSdf B on F.PaymentEntityLoc=B.PaymentEntity or F.PaymentEntityFor=B.PaymentEntity " & _
                          "where F.qFundCode = '" & Fund.Replace("'", "''") & "' and B.qCurrencyCode='" & f(2).Replace("'", "''") & "' UNION ALL Select 'DF','DF' UNION " & _
                          "select qBankAccNo,qCPCode from aaAAABankAccountSdf where qFundCode = '" & CP.Replace("'", "''") & "' and qCurrencyCode='" & f(2).Replace("'", "''") & "'"
                cmbBankAcc2.DataSource = FendarenServices.UtilityService.GetDynamicData(sql)
                cmbBankAcc2.DisplayMember = "qBankAccNo"
                cmbBankAcc2.ValueMember = "qBankAccNo"
                e.RepositoryItem = cmbBankAcc2
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Highlights selected rows in yellow and resets the others to white in both views, so that the
    ''' colour follows the Selection checkbox after each redraw.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle, GridViewReversal.RowStyle
        Try
            If sender.GetRowCellValue(e.RowHandle, "Selection") Then
                e.Appearance.BackColor = Color.Yellow
            Else
                e.Appearance.BackColor = Color.White
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' RowCount counts only visible rows, so SelectionHidden is written just for rows that pass the
    ''' current filter, mapped to table indexes. The second loop then copies SelectionHidden into
    ''' Selection across the whole table and writes only where the two differ, so unchanged rows get
    ''' no write. CheckState is stored as its enum value: Unchecked is 0 and Checked is 1.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            Dim i, iDatasourceRowIndex As Integer
            If CmbAction.SelectedIndex = 0 Then
                For i = 0 To GridView1.RowCount - 1
                    iDatasourceRowIndex = GridView1.ViewRowHandleToDataSourceIndex(i)
                    DT(iDatasourceRowIndex).SelectionHidden = chkSelectAll.CheckState
                Next
                For Each rowDT As DataRow In DT.Rows
                    If rowDT.Item("Selection") <> rowDT.Item("SelectionHidden") Then rowDT.Item("Selection") = rowDT.Item("SelectionHidden")
                Next
                GridView1.BestFitColumns()
            Else
                ' View row handles are mapped to DTSett indexes, because the reversal view may be
                ' sorted or filtered.
                For i = 0 To GridViewReversal.RowCount - 1
                    iDatasourceRowIndex = GridViewReversal.ViewRowHandleToDataSourceIndex(i)
                    DTSett(iDatasourceRowIndex).SelectionHidden = chkSelectAll.CheckState
                    If Not chkSelectAll.Checked Then
                        ' Unchecking sets each visible reversal row's RevDate to 1-Jan-3000, and
                        ' checking sets it to the business date dtBizDate.
                        DTSett(iDatasourceRowIndex).RevDate = CDate("1-Jan-3000")
                    Else
                        DTSett(iDatasourceRowIndex).RevDate = dtBizDate
                    End If
                Next
                For Each rowDT As DataRow In DTSett.Rows
                    If rowDT.Item("Selection") <> rowDT.Item("SelectionHidden") Then rowDT.Item("Selection") = rowDT.Item("SelectionHidden")
                Next
                GridViewReversal.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the dropdown arrow reloads the list, using "%%" and an empty mode, so that every
    ''' product type is listed again.
    ''' </summary>
    Private Sub CmbProductType_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbProductType.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbProductType("%%", "")
        End If
    End Sub
    ''' <summary>
    ''' Any new product type drops the listed transactions and requires listing them again before
    ''' rows can be selected. Unchecking select-all here runs chkSelectAll_CheckedChanged when the
    ''' box was checked.
    ''' </summary>
    Private Sub CmbProductType_EditValueChanged(sender As Object, e As EventArgs) Handles CmbProductType.EditValueChanged
        gcUnsettleTran.DataSource = Nothing
        btnListTran.Enabled = True
        btnRefresh.Enabled = True
        chkSelectAll.Enabled = False
        chkSelectAll.Checked = False
    End Sub
    ''' <summary>
    ''' Text typed into the box reloads the list with "Top".
    ''' </summary>
    Private Sub CmbProductType_ProcessNewValue(sender As Object, e As EventArgs) Handles CmbProductType.ProcessNewValue
        ' Empty text is ignored, so clearing the box neither reloads the list nor enables the
        ' buttons.
        If cmbProductType.Text <> "" Then
            btnListTran.Enabled = True
            btnRefresh.Enabled = True
            LoadcmbProductType(cmbProductType.Text.ToString(), "Top")
        End If
    End Sub

End Class
