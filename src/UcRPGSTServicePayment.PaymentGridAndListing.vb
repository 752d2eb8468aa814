' Lists GST service payment transactions for a fund and pay-date range in a DevExpress grid, lets
' the user edit pending rows and tick rows, and opens a credit/debit note entry form for a single
' uploaded payment. The status radio group drives SetControlbyStatus, which unbinds the grid and
' switches buttons and editable columns, so ListGSTTrn must run again to show rows for the new
' status. ListGSTTrn pulls the table from the portfolio service and adds the client-side
' UploadDesc and Selection columns. The Selection flag is shared state: RowStyle highlights it,
' the select-all checkbox writes it, and btnCrDRNote_Click counts it. CellValueChanged fills
' Remarks and CPGSTNo from utility lookups whenever the payment type or counterparty code is
' edited.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenGST
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports Microsoft.VisualBasic.PowerPacks.Vs
Imports FendarenServiceRef
Imports FendarenCommonLib.ShareWin
Imports DevExpress.Utils
Imports Newtonsoft.Json
Imports FendarenServiceRef.FendarenPortFolio.DSRP_CashFlow
Imports FendarenServiceRef.FendarenPortFolio.DSRP_FundMgmt_UT.FundMgr.UTSettlements
Imports FendarenServiceRef.RS_RadarPortFolio

Partial Public Class UcRPGSTServicePayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each element is cast to Control in RemoveMainControlError, so this array must hold only
    ''' controls known to dvpMainList.
    ''' </summary>
    Dim objValidateMainList As Object()

    ''' <summary>
    ''' Exactly one ticked row is required; for example, ticking rows 2 and 5 gives a count of 2 and
    ''' shows the "more than one" warning instead of opening the form.
    ''' </summary>
    Private Sub btnCrDRNote_Click(sender As Object, e As EventArgs) Handles btnCrDRNote.Click
        Try
            Dim intSelectedRec As Integer
            Dim intSelectedRow As Integer
            Dim dtServPayment As New DataTable
            ' The grid is unbound after every status change, so the cast yields Nothing until
            ' ListGSTTrn runs again, and the handler then does nothing.
            dtServPayment = DirectCast(GCGstPmtTrn.DataSource, DataTable)

            If dtServPayment Is Nothing Then
                Return
            End If

            ' Scans the DataTable in table order, not grid order; intSelectedRow ends on the last
            ' ticked index and is only used when the count is 1.
            For i As Integer = 0 To dtServPayment.Rows.Count - 1
                If dtServPayment(i).Item("Selection") = True Then
                    intSelectedRec += 1
                    intSelectedRow = i
                End If
            Next


            If intSelectedRec = 1 Then

                ' Only a PMT record whose UploadFlag equals Uploaded may get a note; CR or DR
                ' rows, and pending or canceled payments, fall to the warning.
                If dtServPayment(intSelectedRow).Item("qRecType") = "PMT" And dtServPayment(intSelectedRow).Item("UploadFlag") = FendarenServiceRef.RRPGSTUploadSts.Uploaded Then

                    Dim frm As New FormGSTNewEntryCrDr
                    ' The form receives the DataRow itself rather than a copy of its values.
                    frm.GetGridData(dtServPayment(intSelectedRow))
                    frm.ShowDialog()
                    ' Unticking select-all after the dialog closes runs
                    ' chkAllSelect_CheckStateChanged, which clears every Selection flag; if the
                    ' box was already unchecked no event fires and the ticks stay.
                    Me.chkAllSelect.Checked = False
                Else
                    MessageBox.Show(MYLanguage.Str_CrDbNoteNtCreate, MYLanguage.Str_NotUploadPmt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            ElseIf intSelectedRec > 1 Then
                MessageBox.Show(MYLanguage.Str_Slect1RowProceed, MYLanguage.Str_NotAllwMoreThan1, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf intSelectedRec = 0 Then
                MessageBox.Show(MYLanguage.Str_SelectRecordtoProceed, MYLanguage.Str_NoRecordSelected, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' The policy result decides whether the exception is rethrown; a bare Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Derives dependent cells from lookups whenever the user changes payment type or counterparty
    ''' on a row.
    ''' </summary>
    Private Sub GvGSTPmtTrn_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GvGSTPmtTrn.CellValueChanged
        Try
            Dim dView As GridView = sender
            Dim strCPCode As String = ""
            Dim strGSTNo As String = ""
            Dim strFundDesc As String = ""
            Dim strComment As String = ""

            ' Remarks combines the looked-up payment type description with the record type; for
            ' example, description "ABC" on a CR row gives "Fund ABC - Refund for fee
            ' overcharged". A record type other than PMT, CR or DR leaves Remarks unchanged.
            If e.Column.FieldName = "qPaymentType" AndAlso e.Value <> "" Then
                strFundDesc = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Description", "BoAAAGSTPmtTypeSdf", "qPaymentType", e.Value, "")
                strComment = dView.GetRowCellValue(e.RowHandle, "qRecType")

                If strComment = "PMT" Then
                    ' Writing Remarks raises CellValueChanged again, but for a field neither
                    ' branch handles, so it does not recurse.
                    dView.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0}", strFundDesc))
                ElseIf strComment = "CR" Then
                    dView.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0} - Refund for fee overcharged", strFundDesc))
                ElseIf strComment = "DR" Then
                    dView.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0} - Reimbursement of undercharged Fee", strFundDesc))
                End If
            End If

            ' The code is read back from the row and its GST number is written into CPGSTNo. The
            ' same event fires for that CPGSTNo write, but no branch handles it, so there is no
            ' loop.
            If e.Column.FieldName = "qCPCode" AndAlso e.Value <> "" Then
                strCPCode = dView.GetRowCellValue(e.RowHandle, "qCPCode").ToString()
                strGSTNo = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CPGSTNo", "aaAAACounterPartySdf", "qCPCode", strCPCode, "")
                dView.SetRowCellValue(e.RowHandle, "CPGSTNo", strGSTNo)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each cell and swaps in the matching dropdown repository item for five columns; any
    ''' other column keeps its default editor.
    ''' </summary>
    Private Sub GvGSTPmtTrn_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GvGSTPmtTrn.CustomRowCellEdit

        If e.Column.FieldName = "SettCurrency" Then
            e.RepositoryItem = cmbCurr
        End If

        If e.Column.FieldName = "qPaymentType" Then
            e.RepositoryItem = cmbPmtType
        End If

        If e.Column.FieldName = "qRecType" Then
            e.RepositoryItem = cmbPmtRecType
        End If

        If e.Column.FieldName = "TaxCode" Then
            e.RepositoryItem = cmbTaxCode
        End If

        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = cmbCP
        End If
    End Sub


    ''' <summary>
    ''' Ticked rows are painted yellow and all others white, so the highlight follows the Selection
    ''' column after every tick or select-all.
    ''' </summary>
    Private Sub GvGSTPmtTrn_RowStyle(sender As System.Object, e As RowStyleEventArgs) Handles GvGSTPmtTrn.RowStyle
        Try

            If sender.getrowcellvalue(e.RowHandle, "Selection") Then
                e.Appearance.BackColor = System.Drawing.Color.Yellow
            Else
                e.Appearance.BackColor = System.Drawing.Color.White
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of dvpMainList.Validate: Exit Try skips the False assignment when
    ''' validation passes. If an exception is handled without rethrow, the function returns the True
    ''' set at the start.
    ''' </summary>
    Private Function ValidateMainControl() As Boolean
        Try
            ValidateMainControl = True

            If dvpMainList.Validate Then
                If ValidateMainControl Then Exit Try
            End If
            ValidateMainControl = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentaionPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Fetches transactions for the chosen fund, date range and status radio index, decorates them
    ''' for the grid, and binds them.
    ''' </summary>
    Private Sub ListGSTTrn()
        Dim strFund As String
        Dim dtPayDateFrom As DateTime
        Dim dtPayDateTo As DateTime
        Dim strUploadSts, strDesc As String
        Dim iUploadSts As Integer

        Try

            strFund = cmbSubListFund.EditValue
            dtPayDateFrom = dtSubDate.EditValue
            dtPayDateTo = dtSubEndDate.EditValue
            strDesc = ""


            ' An empty fund selection is sent to the service as "%%" instead of a blank string.
            If strFund = "" Then strFund = "%%"
            ' Radio index 0 sends 0, 1 sends 1, and 2 sends -1; any other index leaves iUploadSts
            ' at its default of 0.
            Select Case RgrpSubStatus.SelectedIndex
                Case 0
                    iUploadSts = 0
                Case 1
                    iUploadSts = 1
                Case 2

                    iUploadSts = -1
            End Select

            DTList.Rows.Clear()
            ' DTList is replaced by the table returned from the service, so the added columns
            ' below are created on each fresh result.
            DTList = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTTrnByFundNPayDate(strFund, dtPayDateFrom, dtPayDateTo, iUploadSts)


            ' Both columns exist only on the client; every row starts with Selection False so
            ' highlighting, select-all and the note count see a definite Boolean.
            DTList.Columns.Add(New DataColumn("UploadDesc", GetType(System.String)))
            DTList.Columns.Add(New DataColumn("Selection", GetType(System.Boolean)))
            For i = 0 To DTList.Rows.Count - 1

                strUploadSts = DTList(i)("UploadFlag")
                DTList(i)("Selection") = False
                ' Translates the stored upload flag into the text shown in the UploadDesc column.
                Select Case strUploadSts

                    Case CStr(FendarenServiceRef.RRPGSTUploadSts.Canceled)
                        strDesc = "Canceled"
                    Case CStr(FendarenServiceRef.RRPGSTUploadSts.PendingUpload)
                        strDesc = "Pending"
                    Case CStr(FendarenServiceRef.RRPGSTUploadSts.Uploaded)
                        strDesc = "Uploaded"
                End Select
                DTList(i)("UploadDesc") = strDesc

            Next

            If DTList.Rows.Count > 0 Then

                ' Clearing and then reassigning makes the grid rebind; ForceInitialize builds the
                ' columns so BestFitColumns measures the loaded data.
                GCGstPmtTrn.DataSource = Nothing
                GCGstPmtTrn.DataSource = DTList
                Me.GCGstPmtTrn.ForceInitialize()

                GvGSTPmtTrn.BestFitColumns()
                GvGSTPmtTrn.ExpandAllGroups()
                ' Focus moves to the first row, which for an ungrouped view is the first data row.
                GvGSTPmtTrn.FocusedRowHandle = 0

            Else
                ' With no rows the grid keeps its current binding, and a message appears only when
                ' bSearch is True.
                If bSearch = True Then
                    MsgBox(StrMsgNoData, MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes the validation error marker from every control in objValidateMainList; an element
    ''' that is not a Control throws InvalidCastException at the cast.
    ''' </summary>
    Private Sub RemoveMainControlError()
        Dim objControl As Object
        For Each objControl In objValidateMainList
            dvpMainList.RemoveControlError(DirectCast(objControl, Control))
        Next
    End Sub

    ''' <summary>
    ''' Resets the grid for the new status and unticks select-all; because the grid is unbound by
    ''' then, the select-all handler returns early.
    ''' </summary>
    Private Sub RgrpSubStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RgrpSubStatus.SelectedIndexChanged
        Try
            SetControlbyStatus(RgrpSubStatus.SelectedIndex)
            Me.chkAllSelect.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Sets which buttons are enabled and whether eight payment columns can be edited; editable
    ''' columns are tinted light green. Status 0 allows edit, upload and cancel, status 1 allows
    ''' only the note button, and any other index disables everything.
    ''' </summary>
    Private Sub SetControlbyStatus(ByVal v_iStatus As Integer)
        Dim bRethrow As Boolean
        Try
            Select Case v_iStatus
                Case 0
                    Me.btnEdit.Enabled = True
                    Me.btnUpload.Enabled = True
                    Me.btnCancel.Enabled = True
                    Me.btnCrDRNote.Enabled = False
                    ' Unbinding forces a new ListGSTTrn call, so rows loaded under another status
                    ' cannot be edited or uploaded here.
                    GCGstPmtTrn.DataSource = Nothing

                    Me.GcPmtType.OptionsColumn.AllowEdit = True
                    Me.GcServAmt.OptionsColumn.AllowEdit = True
                    Me.GcGSTAmt.OptionsColumn.AllowEdit = True
                    Me.GcSettCurr.OptionsColumn.AllowEdit = True
                    Me.GcRemark.OptionsColumn.AllowEdit = True
                    Me.GcPayDate.OptionsColumn.AllowEdit = True
                    Me.GcTaxCode.OptionsColumn.AllowEdit = True
                    Me.GcCPCode.OptionsColumn.AllowEdit = True

                    Me.GcPmtType.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcServAmt.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcGSTAmt.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcSettCurr.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcRemark.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcPayDate.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcTaxCode.AppearanceCell.BackColor = Color.LightGreen
                    Me.GcCPCode.AppearanceCell.BackColor = Color.LightGreen


                ' Status 1 and status 2 differ only in whether the credit/debit note button is
                ' enabled.
                Case 1
                    Me.btnEdit.Enabled = False
                    Me.btnUpload.Enabled = False
                    Me.btnCancel.Enabled = False
                    Me.btnCrDRNote.Enabled = True
                    GCGstPmtTrn.DataSource = Nothing

                    Me.GcPmtType.OptionsColumn.AllowEdit = False
                    Me.GcServAmt.OptionsColumn.AllowEdit = False
                    Me.GcGSTAmt.OptionsColumn.AllowEdit = False
                    Me.GcSettCurr.OptionsColumn.AllowEdit = False
                    Me.GcRemark.OptionsColumn.AllowEdit = False
                    Me.GcPayDate.OptionsColumn.AllowEdit = False
                    Me.GcTaxCode.OptionsColumn.AllowEdit = False
                    Me.GcCPCode.OptionsColumn.AllowEdit = False

                    Me.GcPmtType.AppearanceCell.BackColor = Color.White
                    Me.GcServAmt.AppearanceCell.BackColor = Color.White
                    Me.GcGSTAmt.AppearanceCell.BackColor = Color.White
                    Me.GcSettCurr.AppearanceCell.BackColor = Color.White
                    Me.GcRemark.AppearanceCell.BackColor = Color.White
                    Me.GcPayDate.AppearanceCell.BackColor = Color.White
                    Me.GcTaxCode.AppearanceCell.BackColor = Color.White
                    Me.GcCPCode.AppearanceCell.BackColor = Color.White


                Case 2
                    Me.btnEdit.Enabled = False
                    Me.btnUpload.Enabled = False
                    Me.btnCancel.Enabled = False
                    Me.btnCrDRNote.Enabled = False
                    GCGstPmtTrn.DataSource = Nothing

                    Me.GcPmtType.OptionsColumn.AllowEdit = False
                    Me.GcServAmt.OptionsColumn.AllowEdit = False
                    Me.GcGSTAmt.OptionsColumn.AllowEdit = False
                    Me.GcSettCurr.OptionsColumn.AllowEdit = False
                    Me.GcRemark.OptionsColumn.AllowEdit = False
                    Me.GcPayDate.OptionsColumn.AllowEdit = False
                    Me.GcTaxCode.OptionsColumn.AllowEdit = False
                    Me.GcCPCode.OptionsColumn.AllowEdit = False

                    Me.GcPmtType.AppearanceCell.BackColor = Color.White
                    Me.GcServAmt.AppearanceCell.BackColor = Color.White
                    Me.GcGSTAmt.AppearanceCell.BackColor = Color.White
                    Me.GcSettCurr.AppearanceCell.BackColor = Color.White
                    Me.GcRemark.AppearanceCell.BackColor = Color.White
                    Me.GcPayDate.AppearanceCell.BackColor = Color.White
                    Me.GcTaxCode.AppearanceCell.BackColor = Color.White
                    Me.GcCPCode.AppearanceCell.BackColor = Color.White


                ' Unlike the three listed cases, this branch keeps the current grid binding.
                Case Else
                    Me.btnEdit.Enabled = False
                    Me.btnUpload.Enabled = False
                    Me.btnCancel.Enabled = False
                    Me.btnCrDRNote.Enabled = False

                    Me.GcPmtType.OptionsColumn.AllowEdit = False
                    Me.GcServAmt.OptionsColumn.AllowEdit = False
                    Me.GcGSTAmt.OptionsColumn.AllowEdit = False
                    Me.GcSettCurr.OptionsColumn.AllowEdit = False
                    Me.GcRemark.OptionsColumn.AllowEdit = False
                    Me.GcPayDate.OptionsColumn.AllowEdit = False
                    Me.GcTaxCode.OptionsColumn.AllowEdit = False
                    Me.GcCPCode.OptionsColumn.AllowEdit = False


                    Me.GcPmtType.AppearanceCell.BackColor = Color.White
                    Me.GcServAmt.AppearanceCell.BackColor = Color.White
                    Me.GcGSTAmt.AppearanceCell.BackColor = Color.White
                    Me.GcSettCurr.AppearanceCell.BackColor = Color.White
                    Me.GcRemark.AppearanceCell.BackColor = Color.White
                    Me.GcPayDate.AppearanceCell.BackColor = Color.White
                    Me.GcTaxCode.AppearanceCell.BackColor = Color.White
                    Me.GcCPCode.AppearanceCell.BackColor = Color.White


            End Select

        Catch ex As Exception
            ' Errors here bypass the exception policy used elsewhere and are rethrown only when
            ' bRethrow is True.
            If bRethrow Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes the checkbox state into the Selection flag of each row; the RowStyle handler then
    ''' repaints the rows.
    ''' </summary>
    Private Sub chkAllSelect_CheckStateChanged(sender As Object, e As EventArgs) Handles chkAllSelect.CheckStateChanged
        Try
            Dim intRow As Integer
            Dim dtServPayment As New DataTable
            dtServPayment = DirectCast(GCGstPmtTrn.DataSource, DataTable)
            If dtServPayment Is Nothing Then
                Return
            End If

            If Me.chkAllSelect.Checked = True Then

                For i As Integer = 0 To dtServPayment.Rows.Count - 1
                    ' Row handle i is mapped to its DataTable index, so the loop follows the
                    ' grid's sorted order while writing into the table.
                    intRow = Me.GvGSTPmtTrn.ViewRowHandleToDataSourceIndex(i)
                    dtServPayment(intRow).Item("Selection") = True
                Next
            Else
                For i As Integer = 0 To dtServPayment.Rows.Count - 1
                    intRow = Me.GvGSTPmtTrn.ViewRowHandleToDataSourceIndex(i)
                    dtServPayment(intRow).Item("Selection") = False
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
