' Lists fund expense payment records in a grid and cancels the ticked ones in one batch.
' ListPaymentTrn fetches rows by fund, expense type, submission date range and status. It adds the
' client-side Selection, UploadStatus and ToCancel columns and binds the table to GCExpPmtTrn. The
' cancel button reads that bound table back and copies each ticked row whose UploadFlag is T or F
' into a typed table with a new cancel flag. It saves the table through the service and then calls
' ListPaymentTrn again. The select-all box and the row-style handler both work on the Selection
' column, so the listing must have run first.
Imports FendarenMultilingual.MultiLingual
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.FendarenServices
Partial Public Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Command Button"

    ''' <summary>
    ''' Works only on the table currently bound to GCExpPmtTrn; nothing is cancelled until the
    ''' service save succeeds.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            bEdit = False

            Dim iSelect As Integer
            iSelect = 0
            Dim DtTemp As New DataTable

            Dim DTSave As New RS_RadarPortFolio.DsProGenGST.BoAAAExpPaymentTrnDataTable

            ' DTGrid is Nothing when no listing has been bound, and the handler then leaves
            ' without a message.
            DTGrid = GCExpPmtTrn.DataSource
            If DTGrid Is Nothing Then
                Exit Sub
            End If
            ' The first pass only counts qualifying rows: ticked and flagged T or F. Ticked rows
            ' in any other status are ignored. For example, ticked rows flagged T, C and F give
            ' iSelect = 2.
            For i As Integer = 0 To DTGrid.Rows.Count - 1 Step 1
                If DirectCast(DTGrid(i), DataRow).Item("Selection") = True Then
                    If DirectCast(DTGrid(i), DataRow).Item("UploadFlag") = "T" _
                        Or DirectCast(DTGrid(i), DataRow).Item("UploadFlag") = "F" Then
                        iSelect = iSelect + 1
                    End If
                End If
            Next

            If iSelect > 0 Then
                bNew = False

                DTSave.Rows.Clear()

                ' The second pass repeats the same filter, so DTSave holds exactly the rows
                ' counted above.
                For i As Integer = 0 To DTGrid.Rows.Count - 1 Step 1
                    If DirectCast(DTGrid(i), DataRow).Item("Selection") = True Then
                        If DirectCast(DTGrid(i), DataRow).Item("UploadFlag") = "T" _
                            Or DirectCast(DTGrid(i), DataRow).Item("UploadFlag") = "F" Then
                            ' Every field is copied from the grid row except UploadFlag,
                            ' CancelDate and CancelBy, which record the cancellation.
                            Dim row As DataRow = DTSave.NewRow

                            row.Item("qPaymentID") = DirectCast(DTGrid(i), DataRow).Item("qPaymentID")
                            row.Item("InvoiceDate") = DirectCast(DTGrid(i), DataRow).Item("InvoiceDate")
                            row.Item("PaymentDate") = DirectCast(DTGrid(i), DataRow).Item("PaymentDate")
                            row.Item("PaymentPeriod") = DirectCast(DTGrid(i), DataRow).Item("PaymentPeriod")
                            row.Item("qFundCode") = DirectCast(DTGrid(i), DataRow).Item("qFundCode")
                            row.Item("qExpType") = DirectCast(DTGrid(i), DataRow).Item("qExpType")
                            row.Item("qPayeeCode") = DirectCast(DTGrid(i), DataRow).Item("qPayeeCode")
                            row.Item("InvoiceNo") = DirectCast(DTGrid(i), DataRow).Item("InvoiceNo")
                            row.Item("PVExpTypeDesc") = DirectCast(DTGrid(i), DataRow).Item("PVExpTypeDesc")
                            row.Item("ExtraDesc") = DirectCast(DTGrid(i), DataRow).Item("ExtraDesc")
                            row.Item("PayeeBankAccNo") = DirectCast(DTGrid(i), DataRow).Item("PayeeBankAccNo")
                            row.Item("PayeeBankAccName") = DirectCast(DTGrid(i), DataRow).Item("PayeeBankAccName")
                            row.Item("PayeeEmail") = DirectCast(DTGrid(i), DataRow).Item("PayeeEmail")
                            row.Item("PayeeBankCPCode") = DirectCast(DTGrid(i), DataRow).Item("PayeeBankCPCode")
                            row.Item("AccrualCurrency") = DirectCast(DTGrid(i), DataRow).Item("AccrualCurrency")
                            row.Item("PayCurrency") = DirectCast(DTGrid(i), DataRow).Item("PayCurrency")
                            row.Item("PaymentMode") = DirectCast(DTGrid(i), DataRow).Item("PaymentMode")
                            row.Item("Amount") = DirectCast(DTGrid(i), DataRow).Item("Amount")
                            row.Item("MngRebate") = DirectCast(DTGrid(i), DataRow).Item("MngRebate")
                            row.Item("OPE") = DirectCast(DTGrid(i), DataRow).Item("OPE")
                            row.Item("SST_GST") = DirectCast(DTGrid(i), DataRow).Item("SST_GST")
                            row.Item("SST_GSTRate") = DirectCast(DTGrid(i), DataRow).Item("SST_GSTRate")
                            row.Item("TotalAmount") = DirectCast(DTGrid(i), DataRow).Item("TotalAmount")
                            ' Without approval the row goes straight to "C", which the listing
                            ' shows as Cancelled. With bFundExpensesApproval set it becomes "AC",
                            ' shown as Pending Cancel.
                            row.Item("UploadFlag") = IIf(bFundExpensesApproval = False, "C", "AC")
                            row.Item("GenPVFlag") = DirectCast(DTGrid(i), DataRow).Item("GenPVFlag")
                            row.Item("ExMJFlag") = DirectCast(DTGrid(i), DataRow).Item("ExMJFlag")
                            row.Item("JournalID") = DirectCast(DTGrid(i), DataRow).Item("JournalID")
                            ' The cancel stamp uses the system time from UtilityService and the
                            ' signed-in user's ID.
                            row.Item("CancelDate") = UtilityService.g_dtSysNow()
                            row.Item("CancelBy") = SecurityManager.CurrentUser.U_ID
                            row.Item("PrintDate") = DirectCast(DTGrid(i), DataRow).Item("PrintDate")
                            row.Item("PrintBy") = DirectCast(DTGrid(i), DataRow).Item("PrintBy")
                            row.Item("KeyInDate") = DirectCast(DTGrid(i), DataRow).Item("KeyInDate")
                            row.Item("KeyInBy") = DirectCast(DTGrid(i), DataRow).Item("KeyInBy")

                            DTSave.Rows.Add(row)
                        End If
                    End If
                Next

                Dim strErr As String = ""

                ' All qualifying rows are saved in a single call. On failure the service's error
                ' text is shown and the handler exits, which skips both the reload and the
                ' select-all reset, so the user's ticks stay in place.
                If RadarPortFolioService.SaveFundExpensesPayment(DTSave, strErr) = False Then
                    XtraMessageBox.Show(strErr, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If bFundExpensesApproval = False Then
                    XtraMessageBox.Show("Expenses Cancelled Successfully", MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show("Expenses Cancelled Pending Approval", MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Reloading rebuilds DTList from the service, so cancelled rows show their new
                ' status and every Selection starts False again.
                ListPaymentTrn()
            Else
                ' Shown both when nothing is ticked and when every ticked row has a flag other
                ' than T or F.
                MessageBox.Show("Record selected must be Uploaded", MYLanguage.Str_NoRecordSelected, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Unchecking select-all fires chkAllSelect_CheckStateChanged, which clears Selection
            ' on whatever table is bound at that point.
            chkAllSelect.Checked = False
        Catch ex As Exception
            ' The "PresentationPolicy" exception policy decides whether the exception is rethrown
            ' or absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills dependent cells in the edited row of the view that raised the event.
    ''' </summary>
    Private Sub GvGSTPmtTrn_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Try
            Dim View As GridView = CType(sender, GridView)
            Dim v_SPCode As String = ""
            Dim v_SPGSTNo As String = ""
            Dim v_DescPmtType As String = ""
            Dim v_StrRecType As String = ""

            ' Remarks is rebuilt only when the payment type changes. Editing qRecType alone leaves
            ' Remarks as it was.
            If e.Column.FieldName = "qPaymentType" AndAlso e.Value <> "" Then
                v_DescPmtType = UtilityService.GetDesc("Description", "BoAAAGSTPmtTypeSdf", "qPaymentType", e.Value, "")
                v_StrRecType = View.GetRowCellValue(e.RowHandle, "qRecType")

                ' The Remarks text depends on the row's record type. For example, with qRecType
                ' "CR" Remarks becomes "Fund <type description> - Refund for fee overcharged". Any
                ' type other than PMT, CR or DR leaves Remarks unchanged.
                Select Case (v_StrRecType)
                    Case "PMT"
                        View.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0}", v_DescPmtType))
                    Case "CR"
                        View.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0} - Refund for fee overcharged", v_DescPmtType))
                    Case "DR"
                        View.SetRowCellValue(e.RowHandle, "Remarks", String.Format("Fund {0} - Reimbursement of undercharged Fee", v_DescPmtType))
                End Select

            End If

            ' When the counterparty changes, its GST number is looked up in aaAAACounterPartySdf
            ' and written into the row's CPGSTNo cell.
            If e.Column.FieldName = "qCPCode" AndAlso e.Value <> "" Then
                v_SPCode = View.GetRowCellValue(e.RowHandle, "qCPCode").ToString
                v_SPGSTNo = UtilityService.GetDesc("CPGSTNo", "aaAAACounterPartySdf", "qCPCode", v_SPCode, "")

                View.SetRowCellValue(e.RowHandle, "CPGSTNo", v_SPGSTNo)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Gives each of these columns its own combo editor for every row. Other columns keep their
    ''' default editor.
    ''' </summary>
    Private Sub GvGSTPmtTrn_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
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
    ''' Ticked rows are painted yellow and all others white. The call on sender is late-bound, so
    ''' sender must be a grid view.
    ''' </summary>
    Private Sub GvGSTPmtTrn_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            ' Selection is set to False for every row in ListPaymentTrn, so this reads a Boolean
            ' for listed rows.
            If sender.getrowcellvalue(e.RowHandle, "Selection") Then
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
    ''' Returns False only when dvpMainList.Validate fails. If an exception is absorbed by the
    ''' policy, the function keeps the True assigned at the start.
    ''' </summary>
    Private Function ValidateMainControl() As Boolean
        Try
            ValidateMainControl = True

            If dvpMainList.Validate Then
                If ValidateMainControl = True Then

                End If
            Else
                ValidateMainControl = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentaionPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the service using the current filter controls.
    ''' </summary>
    Private Sub ListPaymentTrn()
        Try
            Dim strFundObjID As String
            Dim strExpType As String
            Dim dtSubmissionDate As Date
            Dim dtSubmissionEndDate As Date
            Dim strStatus As String
            Dim v_strStatus As String

            strFundObjID = cmbFundCode.EditValue
            strExpType = cmbExpType.EditValue
            dtSubmissionDate = CType(dtSubDate.EditValue, Date)
            dtSubmissionEndDate = CType(dtSubEndDate.EditValue, Date)
            v_strStatus = ""

            ' An empty fund or expense type becomes "%%", the same match-all value used for the
            ' "all" status below.
            If strFundObjID = "" Then
                strFundObjID = "%%"
            End If

            If strExpType = "" Then
                strExpType = "%%"
            End If

            ' Each radio index maps to one status code. Flags F and A have no option of their own,
            ' so those rows appear only under index 0.
            Select Case RgrpSubStatus.SelectedIndex
                Case 0
                    '********************************
                    '* Display ALL
                    '********************************
                    strStatus = "%%"
                Case 1
                    '********************************
                    '* Display Uploaded
                    '********************************
                    strStatus = "T"
                Case 2
                    '********************************
                    '* Display Pending Approval 
                    '********************************
                    strStatus = "AT"
                Case 3
                    '********************************
                    '* Display Cancelled 
                    '********************************
                    strStatus = "C"
                Case 4
                    '********************************
                    '* Display Pending Cancel 
                    '********************************
                    strStatus = "AC"
                Case 5
                    '********************************
                    '* Display Rejected 
                    '********************************
                    strStatus = "R"
            End Select

            ' The old rows are cleared before the reference is replaced by the table the service
            ' returns.
            DTList.Rows.Clear()
            DTList = RadarPortFolioService.GetExpPaymentByFundNExpNDateNUploaded(strFundObjID, strExpType, dtSubmissionDate, dtSubmissionEndDate, strStatus)

            ' These columns are not part of the service result and are added to each fresh table.
            ' The cancel and select-all code depend on Selection.
            DTList.Columns.Add(New System.Data.DataColumn("Selection", GetType(Boolean)))
            DTList.Columns.Add(New System.Data.DataColumn("UploadStatus", GetType(String)))
            DTList.Columns.Add(New System.Data.DataColumn("ToCancel", GetType(Boolean)))

            For idx As Integer = 0 To DTList.Rows.Count - 1

                DTList(idx).Item("Selection") = False
                DTList(idx).Item("ToCancel") = False

                ' Turns the stored UploadFlag into the text shown in the UploadStatus column. "A"
                ' and "AT" both read Pending Approval.
                Select Case DTList(idx).Item("UploadFlag")
                    Case "C"
                        v_strStatus = "Cancelled"
                    Case "F"
                        v_strStatus = "Uploaded (No MJ)"
                    Case "T"
                        v_strStatus = "Uploaded"
                    Case "A"
                        v_strStatus = "Pending Approval"
                    Case "R"
                        v_strStatus = "Rejected"
                    Case "AT"
                        v_strStatus = "Pending Approval"
                    Case "AC"
                        v_strStatus = "Pending Cancel"
                End Select

                DTList(idx).Item("UploadStatus") = v_strStatus
            Next

            ' The new table is bound only when it has rows. The "no data" message appears only
            ' when bSearch is set.
            If DTList.Rows.Count > 0 Then
                ' Setting the source to Nothing first makes the grid drop its previous binding
                ' before the new table is attached.
                GCExpPmtTrn.DataSource = Nothing
                GCExpPmtTrn.DataSource = DTList
                GCExpPmtTrn.ForceInitialize()
                GvEXPPmtTrn.BestFitColumns()
                GvEXPPmtTrn.ExpandAllGroups()
                ' After best-fitting columns and expanding groups, focus moves to the first row.
                GvEXPPmtTrn.FocusedRowHandle = 0
            Else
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
    ''' Clears the validation error shown on each control listed in objValidateMainList.
    ''' </summary>
    Private Sub RemoveMainControlError()
        For Each objName In objValidateMainList
            dvpMainList.RemoveControlError(objName)
        Next
    End Sub

    ''' <summary>
    ''' Changing the status option does not reload the grid; it only calls SetControlbyStatus and
    ''' clears select-all.
    ''' </summary>
    Private Sub RgrpSubStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RgrpSubStatus.SelectedIndexChanged
        Try
            SetControlbyStatus(RgrpSubStatus.SelectedIndex)
            chkAllSelect.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub SetControlbyStatus(ByVal v_iStatus As Integer)
        Try

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Ticking selects only the rows the view currently shows. Each view row index is converted to
    ''' its data-source index before setting Selection. Unticking clears every row in the table,
    ''' including rows hidden by a filter. For example, with 10 rows and a filter showing 3, ticking
    ''' sets 3 rows and unticking clears all 10.
    ''' </summary>
    Private Sub chkAllSelect_CheckStateChanged(sender As Object, e As EventArgs) Handles chkAllSelect.CheckStateChanged
        Try
            Dim iRow As Integer
            Dim DtTemp As New DataTable

            ' With no table bound there is nothing to change, so the handler returns.
            DtTemp = GCExpPmtTrn.DataSource
            If DtTemp Is Nothing Then
                Exit Sub
            End If

            If chkAllSelect.Checked = True Then

                For iCount As Integer = 0 To GvEXPPmtTrn.DataRowCount - 1 Step 1
                    ' The view's row order can differ from the table's after sorting or filtering,
                    ' so the index has to be mapped before writing.
                    iRow = GvEXPPmtTrn.ViewRowHandleToDataSourceIndex(iCount)
                    DtTemp(iRow).Item("Selection") = True
                Next
            Else
                For iCount As Integer = 0 To DtTemp.Rows.Count - 1 Step 1
                    DtTemp(iCount).Item("Selection") = False
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

End Class
