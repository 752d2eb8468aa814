' Handles the buttons and grid double-clicks on the limit pages of FormLimitWizard, with one
' region per grid. Most regions follow the same pattern. Delete reads key cells from the focused
' grid row, asks for confirmation, fetches the matching typed DataTable from SDFComplianceService,
' marks its first row deleted, sends the table back through the matching Update call and reloads
' the grid. New opens a modal editor, usually seeded from CmbStep2.Text, and reloads afterwards,
' while Excel exports the grid to a chosen .xls file. Every handler passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when that call returns True.
Imports FendarenServiceRef

Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Limit Type"

    ''' <summary>
    ''' Deletes the limit type in the focused row of GridViewLimitType, using column 7 to decide
    ''' whether it belongs to the fund table or the fund group table.
    ''' </summary>
    Private Sub BtnLTDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTDelete.Click
        Try
            Dim strLimitType As String = ""

            ' The column 1 display text does two jobs: it is the emptiness check and the name
            ' shown in the prompt. An empty value skips straight to the record-not-found message.
            strLimitType = GridViewLimitType.GetRowCellDisplayText(GridViewLimitType.FocusedRowHandle, GridViewLimitType.Columns(1).FieldName)

            If strLimitType <> "" Then
                ' The prompt is Str_DeleteRequest followed by the name and a question mark, so a
                ' limit type shown as "X" ends the prompt with "X?". Any answer other than Yes
                ' leaves everything untouched.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & strLimitType & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Column 0 supplies the fund or fund group code, which is paired with
                    ' CmbStep2.Text as the lookup key in both branches.
                    Dim strCodeCategory As String = GridViewLimitType.GetRowCellDisplayText(GridViewLimitType.FocusedRowHandle, GridViewLimitType.Columns(0).FieldName)

                    ' Only an exact "Fund" in column 7 selects the fund table. Any other text,
                    ' including an empty cell, falls through to the fund group branch.
                    If GridViewLimitType.GetRowCellDisplayText(GridViewLimitType.FocusedRowHandle, GridViewLimitType.Columns(7).FieldName) = "Fund" Then
                        Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                        ' The empty table created above is replaced at once by the service result,
                        ' so only the returned rows matter.
                        dt = FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(strCodeCategory, CmbStep2.Text)

                        ' When the lookup returns no rows, nothing is deleted, no message appears
                        ' and the grid is not reloaded.
                        If dt.Rows.Count > 0 Then
                            ' Only the first returned row is marked deleted. The table is then
                            ' handed back with that row in the Deleted state, which is what the
                            ' update call receives.
                            dt(0).Delete()
                            FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(dt)

                            MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            ' The reload makes the grid match the stored data after the deletion.
                            LoadGridLimitType()
                        End If
                    Else
                        ' This branch mirrors the fund branch, using the fund group table, its
                        ' lookup and its update call.
                        Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                        dt = FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(strCodeCategory, CmbStep2.Text)

                        If dt.Rows.Count > 0 Then
                            dt(0).Delete()
                            FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(dt)

                            MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            LoadGridLimitType()
                        End If
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow. The bare Throw then
            ' rethrows the original exception with its stack intact; otherwise the exception is
            ' absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLTRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTRefresh.Click
        Try
            LoadGridLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the editor closes. The reload runs however the dialog was closed, so
    ''' a cancelled editor still refreshes the grid.
    ''' </summary>
    Private Sub BtnLTNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTNew.Click
        Try
            Dim frm As New FormLimitType
            frm.Set_LimitType(CmbStep2.Text)
            frm.ShowDialog()

            LoadGridLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The button and the grid double-click share EditLimitType, so both paths behave the same way.
    ''' </summary>
    Private Sub BtnLTEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTEdit.Click
        Try
            EditLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridLimitType_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridLimitType.DoubleClick
        Try
            EditLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Limit Security"

    ''' <summary>
    ''' Exports GridLimitSecurity to an .xls file the user picks.
    ''' </summary>
    Private Sub BtnLSExcel_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSExcel.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Filter = "Excel file|*.xls"
            ' The dialog result is not checked. FileName stays empty when the user cancels, so the
            ' test below acts as the cancel check.
            fd.ShowDialog()

            If fd.FileName <> "" Then
                Dim Err As String = ""

                ' CheckFileAccess is asked about write access ("W"). Err is passed in, and
                ' whatever text it holds afterwards is shown when the check fails.
                If CheckFileAccess(fd.FileName, "W", Err) = True Then
                    GridLimitSecurity.ExportToXls(fd.FileName)
                Else
                    MessageBox.Show(Err, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stock attribute row identified by the focused row of GridViewLS together with
    ''' CmbStep2.Text.
    ''' </summary>
    Private Sub BtnLSDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSDelete.Click
        Try
            Dim strStockCode As String = ""
            Dim strAttribute As String = ""

            strStockCode = GridViewLS.GetRowCellDisplayText(GridViewLS.FocusedRowHandle, GridViewLS.Columns(0).FieldName)
            strAttribute = GridViewLS.GetRowCellDisplayText(GridViewLS.FocusedRowHandle, GridViewLS.Columns(1).FieldName)

            ' Both the stock code (column 0) and the attribute (column 1) must be non-empty. If
            ' either is empty, the record-not-found message is shown instead.
            If strStockCode <> "" And strAttribute <> "" Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & strStockCode & " - " & strAttribute & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
                    ' The key combines CmbStep2.Text with both grid cells, so only a stored row
                    ' matching all three values is fetched and deleted.
                    dt = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(CmbStep2.Text, strStockCode, strAttribute)

                    If dt.Rows.Count > 0 Then
                        dt(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dt)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        LoadGridLimitSecurity()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLSRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSRefresh.Click
        Try
            LoadGridLimitSecurity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The new-security editor receives CmbStep2.Text through Set_StockCode before it opens, and
    ''' the grid reloads once it closes.
    ''' </summary>
    Private Sub BtnLSNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSNew.Click
        Try
            Dim frm As New FormLimitSecurity
            frm.Set_StockCode(CmbStep2.Text)
            frm.ShowDialog()

            LoadGridLimitSecurity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLSEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSEdit.Click
        Try
            EditLimitSecurity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the grid opens the same editor as the Edit button.
    ''' </summary>
    Private Sub GridLimitSecurity_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridLimitSecurity.DoubleClick
        Try
            EditLimitSecurity()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Limit Security Attribute"

    ''' <summary>
    ''' Same export pattern as the Limit Security grid, writing GridLimitSecurityAttribute instead.
    ''' </summary>
    Private Sub BtnLSAExcel_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSAExcel.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Filter = "Excel file|*.xls"
            fd.ShowDialog()

            If fd.FileName <> "" Then
                Dim Err As String = ""

                If CheckFileAccess(fd.FileName, "W", Err) = True Then
                    GridLimitSecurityAttribute.ExportToXls(fd.FileName)
                Else
                    MessageBox.Show(Err, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLSARefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSARefresh.Click
        Try
            LoadGridLimitSecurityAttribute()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a stock attribute row where only the first key comes from the grid. The other two
    ''' keys come from CmbStep2 and CmbAttribute as they stand at the moment of the click.
    ''' </summary>
    Private Sub BtnLSADelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSADelete.Click
        Try
            Dim strAttribute As String = ""

            ' Only column 0 of GridViewLSA is read. An empty cell leads to the record-not-found
            ' message.
            strAttribute = GridViewLSA.GetRowCellDisplayText(GridViewLSA.FocusedRowHandle, GridViewLSA.Columns(0).FieldName)

            If strAttribute <> "" Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & strAttribute & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
                    ' This is the same service lookup as the Limit Security delete. It takes the
                    ' grid value first, then CmbStep2.Text and CmbAttribute.Text.
                    dt = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(strAttribute, CmbStep2.Text, CmbAttribute.Text)

                    If dt.Rows.Count > 0 Then
                        dt(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dt)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        LoadGridLimitSecurityAttribute()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The editor is seeded with both combo values, so a new entry belongs to the limit type and
    ''' attribute currently selected in the wizard.
    ''' </summary>
    Private Sub BtnLSANew_Click(sender As System.Object, e As System.EventArgs) Handles BtnLSANew.Click
        Try
            Dim frm As New FormLimitSecurityAttribute
            frm.Set_LimitType(CmbStep2.Text)
            frm.Set_Attribute(CmbAttribute.Text)
            frm.ShowDialog()

            LoadGridLimitSecurityAttribute()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Limit Setting"

    ''' <summary>
    ''' Opens the fund group assignment dialog for the current CmbStep2 value.
    ''' </summary>
    Private Sub BtnFundGroupAssign_Click(sender As System.Object, e As System.EventArgs) Handles BtnFundGroupAssign.Click
        Try
            ' The dialog opens only when dvpSelection.Validate returns True. No grid is reloaded
            ' after it closes.
            If dvpSelection.Validate = True Then
                Dim frm As New FormLimitFundGroupAssign
                frm.Set_Code(CmbStep2.Text)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Limit"

    ''' <summary>
    ''' Exports GridLimitTransaction using the same save-dialog and write-check pattern.
    ''' </summary>
    Private Sub BtnLTLExcel_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTLExcel.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Filter = "Excel file|*.xls"
            fd.ShowDialog()

            If fd.FileName <> "" Then
                Dim Err As String = ""

                If CheckFileAccess(fd.FileName, "W", Err) = True Then
                    GridLimitTransaction.ExportToXls(fd.FileName)
                Else
                    MessageBox.Show(Err, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the transaction limit for the focused row of GridViewLTL, keyed by CmbStep2.Text,
    ''' the asset class and the sub asset class.
    ''' </summary>
    Private Sub BtnLTLDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTLDelete.Click
        Try
            Dim strAssetClass As String = ""
            Dim strSubAssetClass As String = ""

            strAssetClass = GridViewLTL.GetRowCellDisplayText(GridViewLTL.FocusedRowHandle, GridViewLTL.Columns(0).FieldName)
            ' The sub asset class comes from column 5, not from the column next to the asset
            ' class.
            strSubAssetClass = GridViewLTL.GetRowCellDisplayText(GridViewLTL.FocusedRowHandle, GridViewLTL.Columns(5).FieldName)

            ' Only the asset class must be non-empty. An empty sub asset class still reaches the
            ' prompt, which then reads like "X - ?", and it is passed to the lookup as an empty
            ' string.
            If strAssetClass <> "" Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & strAssetClass & " - " & strSubAssetClass & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
                    ' When the lookup finds no row for the three values, the handler ends silently
                    ' without a message or a reload.
                    dt = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(CmbStep2.Text, strAssetClass, strSubAssetClass)

                    If dt.Rows.Count > 0 Then
                        dt(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dt)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        LoadGridTransactionLimit()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The Edit button and the grid double-click share EditLimitTransaction.
    ''' </summary>
    Private Sub BtnLTLEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTLEdit.Click
        Try
            EditLimitTransaction()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLTLRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTLRefresh.Click
        Try
            LoadGridTransactionLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The new-transaction editor receives CmbStep2.Text through Set_UserID, and the grid reloads
    ''' afterwards regardless of the dialog result.
    ''' </summary>
    Private Sub BtnLTLNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnLTLNew.Click
        Try
            Dim frm As New FormLimitTransaction
            frm.Set_UserID(CmbStep2.Text)
            frm.ShowDialog()

            LoadGridTransactionLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridLimitTransaction_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridLimitTransaction.DoubleClick
        Try
            EditLimitTransaction()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Price Limit"

    ''' <summary>
    ''' Unlike the other New handlers, this one opens the price editor without passing any wizard
    ''' value.
    ''' </summary>
    Private Sub BtnLPLNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnLPLNew.Click
        Try
            Dim frm As New FormLimitPrice
            frm.ShowDialog()

            LoadGridPriceLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLPLRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnLPLRefresh.Click
        Try
            LoadGridPriceLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLPLEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnLPLEdit.Click
        Try
            EditLimitPrice()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the price limit for the stock code in column 0 of GridViewLPL.
    ''' </summary>
    Private Sub BtnLPLDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnLPLDelete.Click
        Try
            Dim strStockCode As String = ""

            strStockCode = GridViewLPL.GetRowCellDisplayText(GridViewLPL.FocusedRowHandle, GridViewLPL.Columns(0).FieldName)

            If strStockCode <> "" Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & strStockCode & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_PriceLimitSdfDataTable
                    ' The lookup uses only the stock code, so this deletion does not depend on
                    ' CmbStep2.
                    dt = FendarenServices.SDFComplianceService.Get_Limit_PriceLimitByStockCode(strStockCode)

                    If dt.Rows.Count > 0 Then
                        dt(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_PriceLimit(dt)

                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        LoadGridPriceLimit()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Exports GridLimitPrice using the same save-dialog and write-check pattern.
    ''' </summary>
    Private Sub BtnLPLExcel_Click(sender As System.Object, e As System.EventArgs) Handles BtnLPLExcel.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Filter = "Excel file|*.xls"
            fd.ShowDialog()

            If fd.FileName <> "" Then
                Dim Err As String = ""

                If CheckFileAccess(fd.FileName, "W", Err) = True Then
                    GridLimitPrice.ExportToXls(fd.FileName)
                Else
                    MessageBox.Show(Err, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Limit Approval"

    ''' <summary>
    ''' Opens the approval editor for the current CmbStep2 value and reloads GridAL once it closes.
    ''' </summary>
    Private Sub BtnALNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnALNew.Click
        Try
            Dim frm As New FormLimitApproval
            ' Only the first parameter comes from the wizard; the other two are passed as empty
            ' strings.
            frm.Set_Parameter(CmbStep2.Text, "", "")
            frm.ShowDialog()

            LoadGridLimitApproval()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The Edit button and the GridAL double-click both go through EditApprovalLimit.
    ''' </summary>
    Private Sub BtnALEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnALEdit.Click
        Try
            EditApprovalLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridAL_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridAL.DoubleClick
        Try
            EditApprovalLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
