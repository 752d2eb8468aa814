' Event handlers and setup routines for a limit wizard form: the approval-limit grid, the
' tenor-limit grid, the email alert list, and the daily threshold alert settings. The delete
' handlers share one path. Each reads key values from the focused grid row and asks the user to
' confirm. It then fetches the matching rows from the compliance service, marks the first one
' deleted, sends the table back for update and reloads the grid. The export handlers ask for a
' file path, check write access through CheckFileAccess and write the grid as .xls. Every method
' passes its exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the
' policy returns True.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports System.EventArgs
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance
Imports FendarenServiceRef.RS_Setting

Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Alert Panel"
    ''' <summary>
    ''' Deletes one approval limit, keyed by the display text of the focused row's first three
    ''' columns (user ID, asset class and company, as the prompt labels them). If the service
    ''' returns no rows, nothing is deleted and no message is shown.
    ''' </summary>
    Private Sub BtnALDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnALDelete.Click
        Try
            Dim UserID As String = GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(0).FieldName)
            Dim CAClass As String = GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(1).FieldName)
            Dim Company As String = GridViewAL.GetRowCellDisplayText(GridViewAL.FocusedRowHandle, GridViewAL.Columns(2).FieldName)

            ' All three keys must be non-empty. If any cell's display text is empty, for example
            ' when no data row is focused, the record-not-found error is shown instead.
            If UserID.Length > 0 And CAClass.Length > 0 And Company.Length > 0 Then
                Dim tnya As DialogResult = MessageBox.Show(MYLanguage.Str_DeleteRequest & "(User ID = " & UserID & ", Asset Class = " & CAClass & ", Company = " & Company & ") ?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If tnya = DialogResult.Yes Then
                    ' The empty table created here is replaced at once by the table the service
                    ' returns.
                    Dim dt As New dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
                    dt = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(UserID, CAClass, Company)
                    If dt.Rows.Count > 0 Then
                        ' Delete only marks the row as deleted inside the DataTable, and the
                        ' update call sends that change to the service. Only the first returned
                        ' row is removed, even if the query matched more than one.
                        dt.Rows(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_ApprovalLimit(dt)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The grid is reloaded only after a successful delete, so it no longer
                        ' shows the removed row.
                        LoadGridLimitApproval()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. A cancelled dialog leaves FileName at its initial empty
    ''' value, so the FileName test is what skips the export.
    ''' </summary>
    Private Sub BtnALExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnALExcel.Click
        Try
            Dim find As New SaveFileDialog
            find.Filter = "Excel file|*.xls"
            find.ShowDialog()

            If find.FileName <> "" Then
                Dim sErrMsg As String = ""
                ' The "W" mode asks CheckFileAccess whether the file can be written. When it
                ' returns False, the text it placed in sErrMsg is shown as a warning and nothing
                ' is exported.
                If CheckFileAccess(find.FileName, "W", sErrMsg) Then
                    GridAL.ExportToXls(find.FileName)
                Else
                    MessageBox.Show(sErrMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnALRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnALRefresh.Click
        Try
            LoadGridLimitApproval()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

#Region "Limit Price"

    ''' <summary>
    ''' Double-clicking the price grid opens the same editing path as EditLimitPrice, with its
    ''' errors routed through the presentation policy.
    ''' </summary>
    Private Sub GridLimitPrice_DoubleClick(sender As Object, e As EventArgs) Handles GridLimitPrice.DoubleClick
        Try
            EditLimitPrice()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Limit Tenor"

    ''' <summary>
    ''' Opens the tenor limit editor for the fund currently named in CmbStep2. ShowDialog blocks
    ''' until that form closes, and the grid is then reloaded whether or not anything was saved.
    ''' </summary>
    Private Sub BtnLTenorNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTenorNew.Click
        Try
            Dim form As New FormLimitTenor
            form.Set_Fund(CmbStep2.Text)
            form.ShowDialog()
            LoadGridTenorLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the tenor grid from the service without changing any data.
    ''' </summary>
    Private Sub BtnLTenorRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTenorRefresh.Click
        Try
            LoadGridTenorLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both this button and a double-click on the tenor grid go through EditLimitTenor, so editing
    ''' behaviour is changed in one place.
    ''' </summary>
    Private Sub BtnLTenorEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTenorEdit.Click
        Try
            EditLimitTenor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a tenor limit keyed by two values. The fund is taken from CmbStep2's text, not from
    ''' the row, and the product type comes from the focused row's first column. The combo must
    ''' therefore still name the fund whose limits the grid shows, or a different fund's row is
    ''' looked up.
    ''' </summary>
    Private Sub BtnLTenorDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTenorDelete.Click
        Try
            Dim ProductType As String = ""
            ProductType = GridViewLTenor.GetRowCellDisplayText(GridViewLTenor.FocusedRowHandle, GridViewLTenor.Columns(0).FieldName)
            If ProductType <> "" Then
                Dim tnya As DialogResult = MessageBox.Show(MYLanguage.Str_DeleteRequest & ProductType & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If tnya = DialogResult.Yes Then
                    Dim dt As New dsSDFCompliance._Limit_TenorLimitSdfDataTable
                    ' The service returns the tenor rows for that fund and product type. Only the
                    ' first one is deleted below.
                    dt = FendarenServices.SDFComplianceService.Get_Limit_TenorLimitByFund_ProductType(CmbStep2.Text, ProductType)
                    If dt.Rows.Count > 0 Then
                        dt.Rows(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_TenorLimit(dt)
                        MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The success message appears and the grid is reloaded only when a
                        ' matching row was found. With no match the dialog closes silently.
                        LoadGridTenorLimit()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same export path as the approval grid, writing the tenor limit grid instead.
    ''' </summary>
    Private Sub BtnLTenorExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTenorExcel.Click
        Try
            Dim find As New SaveFileDialog
            find.Filter = "Excel file|*.xls"
            find.ShowDialog()

            If find.FileName <> "" Then
                Dim sErrMsg As String = ""
                If CheckFileAccess(find.FileName, "W", sErrMsg) Then
                    GridLimitTenor.ExportToXls(find.FileName)
                Else
                    MessageBox.Show(sErrMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridLimitTenor_DoubleClick(sender As Object, e As EventArgs) Handles GridLimitTenor.DoubleClick
        Try
            EditLimitTenor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Email Alert List"

    ''' <summary>
    ''' Stores the checkbox state in the "DailyThresHold" setting as the text "True" or "False", and
    ''' enables the alert-level combo only while the box is checked. The indeterminate state matches
    ''' neither branch, so nothing changes. If the setting row does not exist, the combo is still
    ''' toggled but nothing is saved.
    ''' </summary>
    Private Sub ChkDailyThresholdAlert_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDailyThresholdAlert.CheckStateChanged
        Try
            If ChkDailyThresholdAlert.CheckState = CheckState.Checked Then
                CmbThresholdAlertLevel.Enabled = True
                Dim dt As New dsClSetting._SettingDataTable
                dt = FendarenServices.SettingService.GetSettingBySettingName("DailyThresHold")
                If dt.Rows.Count > 0 Then
                    dt(0).S_Value = "True"
                    FendarenServices.SettingService.UpdateSetting(dt)
                End If
            ElseIf ChkDailyThresholdAlert.CheckState = CheckState.Unchecked Then
                CmbThresholdAlertLevel.Enabled = False
                Dim dt As New dsClSetting._SettingDataTable
                dt = FendarenServices.SettingService.GetSettingBySettingName("DailyThresHold")
                If dt.Rows.Count > 0 Then
                    dt(0).S_Value = "False"
                    FendarenServices.SettingService.UpdateSetting(dt)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the email alert editor with alert type "DT" and reloads the list after the modal form
    ''' closes.
    ''' </summary>
    Private Sub BtnNewDTAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDTAlert.Click
        Try
            Dim form As New FormLimitEmailAlert
            form.Set_AlertType("DT")
            form.ShowDialog()
            LoadEmailAlertList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the email alert list from the service without changing any data.
    ''' </summary>
    Private Sub BtnRefreshDTAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDTAlert.Click
        Try
            LoadEmailAlertList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEditDTAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDTAlert.Click
        Try
            EditEmailRecipient()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an email recipient keyed by the focused row's third column (index 2) together with
    ''' the fixed alert type "DT". Unlike the other delete handlers, it shows no success message
    ''' after deleting.
    ''' </summary>
    Private Sub BtnDeleteDTAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDTAlert.Click
        Try
            Dim Email As String = ""
            Email = GridViewDT.GetRowCellDisplayText(GridViewDT.FocusedRowHandle, GridViewDT.Columns(2).FieldName)
            If Email.Length > 0 Then
                Dim tnya As DialogResult = MessageBox.Show(MYLanguage.Str_DeleteRequest & Email & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If tnya = DialogResult.Yes Then
                    Dim dt As New dsSDFCompliance._Limit_EmailAlertListSdfDataTable
                    ' The lookup filters by both the address and "DT", so an entry for the same
                    ' address under another alert type is not touched.
                    dt = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByEmail(Email, "DT")
                    If dt.Rows.Count > 0 Then
                        dt.Rows(0).Delete()
                        FendarenServices.SDFComplianceService.Update_Limit_EmailAlertListSdf(dt)
                        LoadEmailAlertList()
                    End If
                End If
            Else
                MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same export path as the other grids, writing the email alert list.
    ''' </summary>
    Private Sub BtnExcelDTAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcelDTAlert.Click
        Try
            Dim find As New SaveFileDialog
            find.Filter = "Excel file|*.xls"
            find.ShowDialog()

            If find.FileName <> "" Then
                Dim sErrMsg As String = ""
                If CheckFileAccess(find.FileName, "W", sErrMsg) Then
                    GridEmailAlertList.ExportToXls(find.FileName)
                Else
                    MessageBox.Show(sErrMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the list uses the same EditEmailRecipient path as the edit button.
    ''' </summary>
    Private Sub GridEmailAlertList_DoubleClick(sender As Object, e As EventArgs) Handles GridEmailAlertList.DoubleClick
        Try
            EditEmailRecipient()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the threshold tier setup modally. Nothing on this form is reloaded afterwards.
    ''' </summary>
    Private Sub BtnSetupTier_Click(sender As Object, e As EventArgs) Handles BtnSetupTier.Click
        Try
            Dim form As New FormLimitThresholdTier
            form.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chosen level's display text to the "DailyThresholdAlertLevel" setting. A
    ''' SelectedIndex of -1 (no selection) is skipped, so clearing the combo never writes an empty
    ''' value. A missing setting row also means nothing is saved.
    ''' </summary>
    Private Sub CmbThresholdAlertLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbThresholdAlertLevel.SelectedIndexChanged
        Try
            If CmbThresholdAlertLevel.SelectedIndex >= 0 Then
                Dim dt As New dsClSetting._SettingDataTable
                dt = FendarenServices.SettingService.GetSettingBySettingName("DailyThresholdAlertLevel")
                If dt.Rows.Count > 0 Then
                    dt(0).S_Value = CmbThresholdAlertLevel.Text
                    FendarenServices.SettingService.UpdateSetting(dt)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Procedure"
    ''' <summary>
    ''' Sets up the wizard's first step. It relabels the eight radio items in fixed positions 0 to 7
    ''' and selects the first (Fund). It then sets the step-2 label to match, hides the attribute
    ''' controls and syncs the step-2 button. The item order here must match the index cases in
    ''' CmbStep2PlusButtonVisible.
    ''' </summary>
    Private Sub Init()
        Try

            RadioGrpStep1.Properties.Items(0).Description = MYLanguage.Str_Fund
            RadioGrpStep1.Properties.Items(1).Description = MYLanguage.Str_FundGroup
            RadioGrpStep1.Properties.Items(2).Description = MYLanguage.Str_LimitType
            RadioGrpStep1.Properties.Items(3).Description = MYLanguage.Str_Security
            RadioGrpStep1.Properties.Items(4).Description = MYLanguage.Str_SecurityAttribute
            RadioGrpStep1.Properties.Items(5).Description = MYLanguage.Str_TransactionLimit
            RadioGrpStep1.Properties.Items(6).Description = MYLanguage.Str_PriceLimit
            RadioGrpStep1.Properties.Items(7).Description = MYLanguage.Str_TenorLimit
            RadioGrpStep1.SelectedIndex = 0

            ' The label matches item 0, which was just selected.
            lblStep2.Text = MYLanguage.Lbl_FundCode

            lblAttribute.Visible = False
            CmbAttribute.Visible = False

            ' Called last because it reads RadioGrpStep1.SelectedIndex, which must already be set
            ' to 0.
            CmbStep2PlusButtonVisible()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the third button (index 2) of CmbStep2 based on the selected step. For
    ''' example, Fund Group (1) shows it and Tenor Limit (7) hides it. The DirectCast assumes
    ''' CmbStep2's properties are a RepositoryItemButtonEdit with at least three buttons. Otherwise
    ''' the exception goes to the presentation policy.
    ''' </summary>
    Private Sub CmbStep2PlusButtonVisible()
        Try
            Select Case RadioGrpStep1.SelectedIndex
                ' Indices 0, 3, 5 and 7 hide the button. Every other index, including 1, 2, 4 and
                ' 6, falls to Case Else and shows it.
                Case 0, 3, 5, 7 'Fund, Security, Transaction Limit,  Tenor Limit
                    DirectCast(CmbStep2.Properties, RepositoryItemButtonEdit).Buttons(2).Visible = False
                Case Else
                    DirectCast(CmbStep2.Properties, RepositoryItemButtonEdit).Buttons(2).Visible = True
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


End Class
