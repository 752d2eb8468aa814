' Drives the payment file screen: a lookup of bank file formats, switching between agent and
' fund-group modes, toggling the batch ID box, a wait form, exporting the agent payment grid to
' Excel, cancelling payments, and editing selections on the upload grid. In fund-group mode (index
' 1) each upload grid row stands for all detail rows in dtPaymentUpload that share its CP code,
' currency and bank account. Ticking Select on that row, or picking rows in the details dialog,
' copies the choice onto those detail rows and recomputes the Amount totals. dtPaymentUpload,
' dtPaymentUploadUTF and dtPaymentFile are form-level tables shared by these handlers.
Imports FendarenServiceRef

Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Combo"

    Private Sub LoadcmbcmbBank()
        Try
            ' Formats come from attribute rows in group PAYMENTFILEFORMAT; when the query returns
            ' no rows the combo keeps its earlier columns and data source.
            Dim dt As DataTable = FendarenServices.UtilityService.GetDynamicData("Select Attribute from aaAAARptAttributeSdf where qRptAttGrp = 'PAYMENTFILEFORMAT'")
            If dt.Rows.Count > 0 Then
                cmbBankFormat.Properties.Columns.Clear()
                cmbBankFormat.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Attribute", 200, "File Format"))

                cmbBankFormat.Properties.DisplayMember = "Attribute"
                ' Display and value are both Attribute, so the selected value is the format name
                ' text itself.
                cmbBankFormat.Properties.ValueMember = "Attribute"

                cmbBankFormat.Properties.DataSource = dt
                ' Opening the popup right after rebinding makes each reload act as
                ' refresh-and-open.
                cmbBankFormat.ShowPopup()

            End If
            Exit Sub
        Catch ex As Exception
            ' The policy decides whether the exception is rethrown; when it returns False the
            ' error is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbBankFormat_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbBankFormat.ButtonPressed
        ' Only the ellipsis button reloads from the database; the normal dropdown reuses the list
        ' already bound.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            LoadcmbcmbBank()
        End If
    End Sub

    Private Sub cmbBankFormat_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbBankFormat.ProcessNewValue
        ' Text that is not in the list is not added; the list is queried again and reopened
        ' instead.
        LoadcmbcmbBank()
    End Sub

#End Region

    Private Sub rgMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgMode.SelectedIndexChanged
        ' Both grids are cleared so rows loaded under the previous mode never show with the new
        ' label.
        gcPaymentUpload.DataSource = Nothing
        gcAgentPaymentFile.DataSource = Nothing
        cmbGrpCode.Enabled = True
        ' Index 0 is agent mode and any other index is fund-group mode; both reset the code filter
        ' to ALL.
        If rgMode.SelectedIndex = 0 Then
            lblGrpCode.Text = "Agent Code:"
            cmbGrpCode.SetMyValue("ALL")
        Else
            lblGrpCode.Text = MYLanguage.Lbl_FundGroupCode
            cmbGrpCode.SetMyValue("ALL")
        End If
    End Sub

    Private Sub ceAutoAssign_CheckedChanged(sender As Object, e As EventArgs) Handles ceAutoAssign.CheckedChanged
        If ceAutoAssign.Checked Then
            ' Checking only disables the box and keeps its text; unchecking clears it so a fresh
            ' ID must be typed.
            teBatchID.Enabled = False
        Else
            teBatchID.Enabled = True
            teBatchID.Text = ""
        End If
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Any open wait form is closed first, so at most one is shown at a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended, so an empty description still shows that text
            ' with a leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim flSave As New SaveFileDialog With {.Filter = "Excel file|*.xls"}
            ' The dialog result is not checked; cancelling leaves FileName empty, so nothing is
            ' exported.
            flSave.ShowDialog()
            If flSave.FileName <> "" Then
                Dim sMsg As String = ""
                If CheckFileAccess(flSave.FileName, "W", sMsg) Then
                    gcAgentPaymentFile.ExportToXls(flSave.FileName)
                Else
                    MessageBox.Show(sMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' All rows of dtPaymentFile are cancelled in one service call; on success the grid reloads
        ' for the batch typed in cmbBatchID.
        If dtPaymentFile.Rows.Count > 0 Then
            If FendarenServices.SDFCPService.CancelPayment(dtPaymentFile) Then
                MessageBox.Show("Done!", "Cancellation Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadGrid(2, cmbBatchID.Text)
            Else
                MessageBox.Show("Failed!", "Cancellation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No Data!", "Cancellation Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub gcPaymentUpload_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gcPaymentUpload.DoubleClick
        Try
            ' Drill-down works only in fund-group mode.
            If rgMode.SelectedIndex = 1 Then
                Dim sCPCode As String = gvPaymentUpload.GetRowCellDisplayText(gvPaymentUpload.FocusedRowHandle, "qCPCode")
                Dim sCurrency As String = gvPaymentUpload.GetRowCellDisplayText(gvPaymentUpload.FocusedRowHandle, "qCurrencyCode")
                Dim sBankAcc As String = gvPaymentUpload.GetRowCellDisplayText(gvPaymentUpload.FocusedRowHandle, "qBankAcc")
                Dim dtFilter As New DataTable
                Dim dt As New DataTable
                ' Detail rows are matched on the same three keys as the summary row; if none
                ' match, CopyToDataTable throws and the catch block handles it.
                dtFilter = dtPaymentUpload.Select(String.Concat("qCPCode = '", sCPCode, "'", " and ", "qCurrencyCode = '", sCurrency, "'", " and ", "qBankAcc = '", sBankAcc, "'")).CopyToDataTable
                Using Dlg As New FormRAPaymentFileDetails(dtFilter, sCPCode)
                Me.Cursor = Cursors.WaitCursor
                Dlg.ShowDialog()
                dt = Dlg.ReturnDT()
                If Dlg.ReturnPassBack() Then
                    If IsNothing(dt) Then
                        MessageBox.Show("Error")
                    Else
                        Dim total As Double = 0.0
                        Dim row1, row2 As Integer
                        For row1 = 0 To dt.Rows.Count - 1
                            For row2 = 0 To dtPaymentUpload.Rows.Count - 1
                                ' Rows are matched by qTranID. Setting row2 to Rows.Count ends the
                                ' inner loop after the first match, because Next then steps past
                                ' the upper bound.
                                If dt(row1)("qTranID") = dtPaymentUpload(row2)("qTranID") Then
                                    dtPaymentUpload(row2)("Select") = dt(row1)("Select")
                                    row2 = dtPaymentUpload.Rows.Count
                                End If
                            Next
                            ' Only detail rows marked Select add to the total; for example,
                            ' selected amounts 100 and 250 give 350.
                            If dt(row1)("Select") = True Then
                                total = total + dt(row1)("Amount")
                            End If
                        Next
                        ' Only the first UTF row with the same CP code and currency is updated,
                        ' and bank account is not compared. Its Select becomes True only when the
                        ' total is above zero.
                        For row = 0 To dtPaymentUploadUTF.Rows.Count - 1
                            ' And does not short-circuit, so both comparisons are always
                            ' evaluated.
                            If CType(dtPaymentUploadUTF(row)("qCPCode"), Object) = sCPCode And CType(dtPaymentUploadUTF(row)("qCurrencyCode"), Object) = sCurrency Then
                                dtPaymentUploadUTF(row)("Amount") = total
                                If total > 0 Then
                                    dtPaymentUploadUTF(row)("Select") = True
                                Else
                                    dtPaymentUploadUTF(row)("Select") = False
                                End If
                                row = dtPaymentUploadUTF.Rows.Count
                            End If
                        Next
                    End If

                End If
                End Using
                Me.Cursor = Cursors.Default

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvPaymentUpload_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvPaymentUpload.CellValueChanged
        Try

            If rgMode.SelectedIndex = 1 Then
                If e.Column.FieldName = "Select" Then
                    ' The values come from the focused row, which is taken to be the row whose
                    ' Select cell was just edited.
                    Dim bCheck As Boolean = gvPaymentUpload.GetFocusedRowCellValue("Select")
                    Dim sCPCode As String = gvPaymentUpload.GetFocusedRowCellValue("qCPCode")
                    Dim sCurrency As String = gvPaymentUpload.GetFocusedRowCellValue("qCurrencyCode")
                    Dim sBankAcc As String = gvPaymentUpload.GetFocusedRowCellValue("qBankAcc")
                    Dim row As Integer
                    Dim total As Double = 0.0
                    For row = 0 To dtPaymentUpload.Rows.Count - 1
                        ' Every detail row sharing all three keys gets the same Select value. Its
                        ' Amount is added whether or not the row was selected before.
                        If CType(dtPaymentUpload(row)("qCPCode"), Object) = sCPCode AndAlso CType(dtPaymentUpload(row)("qCurrencyCode"), Object) = sCurrency AndAlso CType(dtPaymentUpload(row)("qBankAcc"), Object) = sBankAcc Then
                            dtPaymentUpload(row)("Select") = bCheck
                            total = total + dtPaymentUpload(row)("Amount")
                        End If
                    Next
                    ' When checked, the summary Amount becomes the group sum, for example details
                    ' of 100 and 50 give 150; when unchecked it becomes 0. Writing Amount raises
                    ' this event again, but that call is ignored because its field is not Select.
                    If bCheck Then
                        gvPaymentUpload.SetFocusedRowCellValue("Amount", total)
                    Else
                        gvPaymentUpload.SetFocusedRowCellValue("Amount", 0)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
