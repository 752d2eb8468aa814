' Exports DataTable contents to Excel through late-bound worksheet objects, and handles the
' withdrawal form's grid edits, tab switches, selection, approval, rejection, lookup combos and
' exchange rates. The handlers share the dtCapital table: ceSelectAll sets its Select column, and
' approve, reject and update pass the whole table to CapitalService. Approval checks bank balances
' for selected partial withdrawals before asking for confirmation, and rejection warns about
' selected prior-month requests. A currency change sets the three rate editors and reloads grid 3,
' and ceBankRate also feeds the grid's MYR net amount. The openForm flag stops tab changes from
' reloading grids.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.XtraGrid.Scrolling
Imports DevExpress.XtraTreeList.Columns
Imports FendarenCommonLib
Imports FendarenServiceRef

Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Excel Export"

    ''' <summary>
    ''' Writes each column name along the header row from the start column, sets a number format on
    ''' that whole worksheet column from the column's .NET type name, then bolds the header row. For
    ''' example, a System.Decimal column gives "DECIMAL" and takes the MONEY format with 2. Types
    ''' with no matching case keep Excel's default format.
    ''' </summary>
    Public Sub WriteHeader(v_Obj As Object, v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1,
                           Optional ByVal v_iStartCol As Integer = 1)

        Dim sColFormat As String

        For iCol As Integer = 0 To v_DT.Columns.Count() - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + iCol).Value = v_DT.Columns(iCol).ColumnName

            ' The column letter lets Range address the whole column, such as "C:C", so every data
            ' row written later takes the format.
            sColFormat = GetCharCol((v_iStartCol + iCol), v_Obj)
            Select Case UCase(v_DT.Columns(iCol).DataType.Name)

                Case "DATETIME"
                    v_Obj.Range(sColFormat & ":" & sColFormat).NumberFormat = GetFormatString("DATE", 2)

                Case "DOUBLE", "DECIMAL"
                    v_Obj.Range(sColFormat & ":" & sColFormat).NumberFormat = GetFormatString("MONEY", 2)

                Case "FLOAT"
                    v_Obj.Range(sColFormat & ":" & sColFormat).NumberFormat = GetFormatString("RATE", 2)

                Case "INT16", "INT32", "INTEGER"
                    v_Obj.Range(sColFormat & ":" & sColFormat).NumberFormat = GetFormatString("CUST", 0)

            End Select

        Next

        ' A range such as "1:1" covers the entire header row, so every header cell is bolded,
        ' including any beyond the table's columns.
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True

    End Sub

    ''' <summary>
    ''' Finds the column letters from the address of the row-1 cell. For column 3 the address is
    ''' "$C$1", which splits on "$" into "", "C" and "1", so index 1 is "C". Column 28 gives "$AB$1"
    ''' and so returns "AB".
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim vArr As String()

        vArr = Split(v_WorkSheet.Cells(1, v_iCol).address.ToString(), "$")
        Return vArr(1)
    End Function

    ''' <summary>
    ''' Builds a zero-based two-dimensional array of rows by columns, in the shape used to assign a
    ''' whole block of worksheet cells at once. A table with no rows gives upper bound -1, so the
    ''' array is empty in that dimension and the loops do not run.
    ''' </summary>
    Public Function ConvertDTToArray(v_DT As DataTable) As Object(,)
        Dim iRow As Integer
        Dim iCol As Integer
        Dim vData(v_DT.Rows.Count() - 1, v_DT.Columns.Count() - 1) As Object

        For iRow = 0 To v_DT.Rows.Count - 1
            For iCol = 0 To v_DT.Columns.Count - 1
                ' Values are copied as they are, so DBNull cells stay DBNull in the array.
                vData(iRow, iCol) = v_DT(iRow).Item(iCol)
            Next
        Next

        Return vData
    End Function

    ''' <summary>
    ''' Releases a COM reference held for Excel. Any failure is swallowed, and the Finally block
    ''' runs GC.Collect in every case so released wrappers are collected.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Recalculates the derived columns of the edited row. When ExpBankCharges changes, Amount
    ''' becomes Gross minus charges, and NetAmountMYR becomes that amount times the bank rate,
    ''' rounded to 2 places, minus the three MYR charges. Example: Gross 1000, charges 10, rate 4.5,
    ''' MYR charges 5, 3 and 2 give Amount 990 and Net 4455 - 10 = 4445. This handler has no branch
    ''' for Amount or NetAmountMYR, so setting them does not start another recalculation here.
    ''' </summary>
    Private Sub gvCapital_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvCapital.CellValueChanged
        If e.Column.FieldName = "ExpBankCharges" Then
            gvCapital.SetRowCellValue(e.RowHandle, "Amount", Math.Round(gvCapital.GetRowCellValue(e.RowHandle, "GrossAmount") - e.Value, 2))
            gvCapital.SetRowCellValue(e.RowHandle, "NetAmountMYR", Math.Round((gvCapital.GetRowCellValue(e.RowHandle, "GrossAmount") - e.Value) * ceBankRate.Value, 2) - gvCapital.GetRowCellValue(e.RowHandle, "ExpBankChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "HandlingChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "SSTAmountMYR"))
        End If

        ' Each of the three MYR charge branches uses the same formula with the stored Amount, so a
        ' change to any charge lowers the net by that charge at the current bank rate.
        If e.Column.FieldName = "ExpBankChargesMYR" Then
            gvCapital.SetRowCellValue(e.RowHandle, "NetAmountMYR", Math.Round(gvCapital.GetRowCellValue(e.RowHandle, "Amount") * ceBankRate.Value, 2) - gvCapital.GetRowCellValue(e.RowHandle, "ExpBankChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "HandlingChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "SSTAmountMYR"))
        End If

        If e.Column.FieldName = "HandlingChargesMYR" Then
            gvCapital.SetRowCellValue(e.RowHandle, "NetAmountMYR", Math.Round(gvCapital.GetRowCellValue(e.RowHandle, "Amount") * ceBankRate.Value, 2) - gvCapital.GetRowCellValue(e.RowHandle, "ExpBankChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "HandlingChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "SSTAmountMYR"))
        End If

        If e.Column.FieldName = "SSTAmountMYR" Then
            gvCapital.SetRowCellValue(e.RowHandle, "NetAmountMYR", Math.Round(gvCapital.GetRowCellValue(e.RowHandle, "Amount") * ceBankRate.Value, 2) - gvCapital.GetRowCellValue(e.RowHandle, "ExpBankChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "HandlingChargesMYR") - gvCapital.GetRowCellValue(e.RowHandle, "SSTAmountMYR"))
        End If
    End Sub
    ''' <summary>
    ''' Sends the whole table to the service, which decides which rows and dates to save.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        FendarenServices.CapitalService.UpdateReportDate(dtCapital)
        MessageBox.Show("Updated!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Tab 0 reloads grid 1 and tab 2 reloads grid 3, while tab 1 triggers no reload. Nothing
    ''' reloads while openForm is set.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        If Not openForm Then
            If XtraTabControl1.SelectedTabPageIndex = 0 Then
                LoadGrid(1)
            ElseIf XtraTabControl1.SelectedTabPageIndex = 2 Then
                LoadGrid(3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Select on every row to the checkbox state. An empty table leaves nothing to change.
    ''' </summary>
    Private Sub ceSelectAll_EditValueChanged(sender As Object, e As EventArgs) Handles ceSelectAll.EditValueChanged
        If dtCapital.Rows.Count > 0 Then
            If Not ceSelectAll.Checked Then
                For i = 0 To dtCapital.Rows.Count - 1
                    dtCapital(i)("Select") = False
                Next
            Else
                For i = 0 To dtCapital.Rows.Count - 1
                    dtCapital(i)("Select") = True
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checker permission is tested before any balance check or prompt, so a user without it
    ''' changes nothing.
    ''' </summary>
    Private Sub btnApprove_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        If FendarenServices.SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "BtnWithdrawalProcessChecker") = False Then
            MsgBox("Insufficient Rights To Approve", vbExclamation, "Withdrawal Process Checker Permission")
            Exit Sub
        End If

        Dim dBankBal As Double

        ' Only selected rows of type PARTIAL are checked, using the balance of account "500000"
        ' for that fund and settlement currency. The first negative balance aborts the whole
        ' approval. For example, -150.25 shows the message and approves nothing, while a balance
        ' of exactly 0 passes.
        If dtCapital.Rows.Count > 0 Then
            For i = 0 To dtCapital.Rows.Count - 1
                If dtCapital(i)("Select") = True AndAlso dtCapital(i)("Type").ToString.ToUpper = "PARTIAL" Then
                    dBankBal = FendarenServices.AccountingService.GetFundBizDateBankBal(dtCapital(i)("qFundCode"), "500000", dtCapital(i)("SettCurr"))
                    If dBankBal < 0 Then
                        MessageBox.Show("Bank Balance not enough to withdraw, approval rejected." & vbCrLf & "Please check. " & vbCrLf & dtCapital(i)("qFundCode") & " - " & dtCapital(i)("SettCurr") & " " & dBankBal.ToString, "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            Next
        End If


        ' Finally hides the wait form even if the service throws. The exception still propagates,
        ' so "Done" and closing the form only happen after a successful approval.
        If MessageBox.Show("Are you sure to APPROVE selected request?", "Are you sure to continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            ShowWaitForm(True)
            Try
                FendarenServices.CapitalService.WithdrawalApproveReject(dtCapital, "A")
                LoadGrid(2)
            Finally
                ShowWaitForm(False)
            End Try
            MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btnReject_Click(sender As Object, e As EventArgs) Handles btnReject.Click
        If FendarenServices.SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "BtnWithdrawalProcessChecker") = False Then
            MsgBox("Insufficient Rights To Reject", vbExclamation, "Withdrawal Process Checker Permission")
            Exit Sub
        End If

        Dim sMsg As String = ""
        Dim sMsgFund As String = ""
        ' First day of the current month minus one day. On 15 March this gives the last day of
        ' February, and in January it gives 31 December of the previous year.
        Dim LastDayOfLastMonthDate As DateTime = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, 1).AddDays(-1)

        For i = 0 To dtCapital.Rows.Count - 1
            ' Each selected request dated on or before that day adds its fund code with a leading
            ' comma, giving ",F1,F2" for two funds.
            If dtCapital(i)("Select") = True AndAlso dtCapital(i)("ProcessDate") <= LastDayOfLastMonthDate Then
                sMsgFund = sMsgFund & "," & dtCapital(i)("qFundCode")
            End If
        Next

        ' An empty list means no selected request is from an earlier month, so the shorter warning
        ' is used.
        If sMsgFund = "" Then
            sMsg = "Are you sure to REJECT selected request?" & vbCrLf & "All fees will be deleted and rejection cannot reverse."
        Else
            sMsg = "Are you sure to continue?" & vbCrLf & vbCrLf & "Please note that all fees will be deleted and rejection cannot reverse." & vbCrLf & vbCrLf & "System found out " & sMsgFund & " were last month request.*** Please kindly regenerate month end mgt fee for related funds after rejection."
        End If

        If MessageBox.Show(sMsg, "Are you sure to continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            ShowWaitForm(True)
            Try
                ' Unlike approval, the form stays open after rejecting so more requests can be
                ' handled.
                FendarenServices.CapitalService.WithdrawalApproveReject(dtCapital, "C")
                LoadGrid(2)
            Finally
                ShowWaitForm(False)
            End Try
            MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Identifies the combo by its Name, falling back to properties.name when Name is empty, and
    ''' loads the matching lookup list. Names that match no case load nothing. The optional key
    ''' passes typed text through to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim sCMBName As String

        Try
            sCMBName = v_ObjCmb.name
            If Len(sCMBName) = 0 Then sCMBName = v_ObjCmb.properties.name
            Select Case UCase(sCMBName)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCOUNTERPARTY"
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBPAYCURR", "CMBSETTCURR"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' Only exceptions the policy marks for rethrow reach the caller. All others stop here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The drop-down button and any other button except Clear reload the list and open the popup,
    ''' and Clear does nothing here. This handler has no Handles clause, so it runs only for
    ''' controls wired to it elsewhere.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Reloads the list using the typed text as the key, so the popup shows entries for that text.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Matching currencies use rate 1. Different currencies take the last available
    ''' settlement-to-pay rate and fall back to 1 when the service returns 0. If either currency is
    ''' empty, all rates are set to 1. Grid 3 is reloaded on every path, and the bank rate set here
    ''' is the one the capital grid uses for NetAmountMYR.
    ''' </summary>
    Private Sub cmbPayCurr_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPayCurr.EditValueChanged
        If cmbPayCurr.EditValue <> "" AndAlso cmbSettCurr.EditValue <> "" Then
            If cmbPayCurr.EditValue = cmbSettCurr.EditValue Then
                ceCounterRate.EditValue = 1
                ceBankRate.EditValue = 1
                ceClientRate.EditValue = 1
            Else
                Dim cValue As Double = FendarenServices.SDFRateRefService.GetLastAvailableExchgRateByCurrPriceSource(cmbSettCurr.EditValue, cmbPayCurr.EditValue, 1)
                If cValue = 0 Then cValue = 1
                ceCounterRate.EditValue = cValue
                ceBankRate.EditValue = cValue
                ceClientRate.EditValue = cValue
            End If
        Else
            ceCounterRate.EditValue = 1
            ceBankRate.EditValue = 1
            ceClientRate.EditValue = 1
        End If
        LoadGrid(3)
    End Sub

End Class
