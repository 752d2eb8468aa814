' Handles the limit wizard's Back button, the step-one radio group and the toolbars of the
' fund-limit, fund-group-limit and limit-type grids. The radio index decides which step-two
' controls are visible and which caption CmbStep2 gets. The grid buttons read CmbStep2.Text as the
' owning fund or fund-group code when they create or delete records, so it has to hold a valid
' code before those buttons are used. Each handler passes exceptions to the "PresentationPolicy"
' policy, which decides whether they are rethrown. New, delete and refresh all end by reloading
' the affected grid.
Imports DevExpress.XtraEditors
Imports FendarenControls.FendarenLookUpEdit
Imports DevExpress.XtraGrid

Partial Public Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps the page being left to the page to show. Every listed limit page jumps straight back to
    ''' the first page (index 0), not to its neighbour. The completion page goes back to
    ''' iSourcePageForCompletePage, so that field must already hold the index of the page that led
    ''' to completion. For any other page name, this handler sets no index.
    ''' </summary>
    Private Sub WizardControl_PrevClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.PrevClick
        Try
            ' i is reset to 0 on every Back click, before any page check, whichever page is being
            ' left.
            i = 0
            If e.Page.Name = "PageLimitFund" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitFundGroup" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitType" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitSecurity" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitSecurityAttribute" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitTransaction" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitPrice" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitTenor" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageLimitApproval" Then
                WizardControl.SelectedPageIndex = 0
            ElseIf e.Page.Name = "PageCompletionWizard" Then
                WizardControl.SelectedPageIndex = iSourcePageForCompletePage
            End If
        Catch ex As Exception
            ' HandleException returns whether the policy wants a rethrow. The bare Throw rethrows
            ' with the original stack trace, while a False result swallows the error here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds step two for the chosen limit kind by setting the visibility of every optional
    ''' control in each case, so no control keeps the state of an earlier selection. Only case 8
    ''' shows the threshold-alert controls and the email grid. Only case 1 shows the fund-group
    ''' assign button, and only case 4 shows the attribute combo.
    ''' </summary>
    Private Sub RadioGrpStep1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpStep1.SelectedIndexChanged
        Try
            ' An index outside 0 to 9, such as -1 when nothing is selected, matches no case and
            ' leaves every visibility unchanged. The combo is still cleared below.
            Select Case RadioGrpStep1.SelectedIndex
                Case 0 ' Fund Limit
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_FundCode
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 1 ' Fund Group Limit
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_FundGroupCode
                    BtnFundGroupAssign.Visible = True
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 2 ' Limit Type
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_LimitType
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 3 ' Limit Security
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_Security
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 4 ' Limit Security Attribute
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    ' Case 4 reuses the limit-type caption for CmbStep2 and adds the attribute
                    ' label and combo beside it.
                    lblStep2.Text = MYLanguage.Lbl_LimitType
                    lblAttribute.Text = MYLanguage.Lbl_Attribute
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = True
                    CmbAttribute.Visible = True
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 5 ' Limit Transaction
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_UserID
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                ' Case 6 hides both the step-two label and its combo, so no code is picked on this
                ' path and lblStep2 keeps whatever text it had.
                Case 6 ' Limit Price
                    lblStep2.Visible = False
                    CmbStep2.Visible = False
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                Case 7 ' Limit Tenor
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    ' Case 7 reuses the fund-code caption, the same as case 0.
                    lblStep2.Text = MYLanguage.Lbl_FundCode
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
                ' Case 8 keeps lblStep2 visible with the threshold-alert caption but hides
                ' CmbStep2. Its input is then the daily threshold checkbox, the alert-level combo,
                ' the tier setup button and the email alert grid.
                Case 8
                    lblStep2.Visible = True
                    lblStep2.Text = MYLanguage.Lbl_EnableThresholdAlert
                    lblThresholdAlertLevel.Visible = True
                    lblThresholdAlertLevel.Text = MYLanguage.Lbl_ThresholdAlertLevel
                    lblThresholdTier.Visible = True
                    lblThresholdTier.Text = MYLanguage.Lbl_ThresholdTier
                    CmbThresholdAlertLevel.Visible = True
                    BtnSetupTier.Visible = True
                    BtnSetupTier.Text = MYLanguage.Btn_Setup
                    CmbStep2.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    BtnFundGroupAssign.Visible = False
                    ChkDailyThresholdAlert.Visible = True
                    ToolStrip2.Visible = True
                    GridEmailAlertList.Visible = True
                    ' The email alert list is reloaded each time case 8 is selected, so the grid
                    ' shows fresh data rather than a copy from an earlier visit.
                    LoadEmailAlertList()

                Case 9
                    lblStep2.Text = MYLanguage.Lbl_UserID
                    lblStep2.Visible = True
                    CmbStep2.Visible = True
                    BtnFundGroupAssign.Visible = False
                    lblAttribute.Visible = False
                    CmbAttribute.Visible = False
                    ChkDailyThresholdAlert.Visible = False
                    lblThresholdAlertLevel.Visible = False
                    CmbThresholdAlertLevel.Visible = False
                    lblThresholdTier.Visible = False
                    BtnSetupTier.Visible = False
                    ToolStrip2.Visible = False
                    GridEmailAlertList.Visible = False
            End Select
            ' Clears any earlier code on every change of selection, so a fund code cannot carry
            ' over into, for example, the user-ID caption of case 5.
            CmbStep2.SetMyValue("")
            ' Runs after the clear and after the visibility changes, so the plus button follows
            ' the new state of the combo.
            CmbStep2PlusButtonVisible()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Exports the fund-limit grid to an .xls file. The dialog's result is not checked, but
    ''' cancelling leaves FileName empty, which ends the method with no export.
    ''' </summary>
    Private Sub BtnLFExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLFExcel.Click
        Try
            Dim dlgExcelF As New System.Windows.Forms.SaveFileDialog
            dlgExcelF.Filter = "Excel file|*.xls"
            dlgExcelF.ShowDialog()
            If dlgExcelF.FileName = "" Then
                Exit Sub
            End If
            Dim thefoldername As String = ""
            ' The "W" argument asks CheckFileAccess about writing. If access fails, whatever
            ' thefoldername holds after the call becomes the warning text, and nothing is written.
            If CheckFileAccess(dlgExcelF.FileName, "W", thefoldername) Then
                GridLimitFund.ExportToXls(dlgExcelF.FileName)
            Else
                System.Windows.Forms.MessageBox.Show(thefoldername, MYLanguage.Str_Warning, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the fund-limit-type form seeded with the fund code from CmbStep2, then reloads the
    ''' grid. The reload happens however the dialog was closed.
    ''' </summary>
    Private Sub BtnLFNew_Click(sender As Object, e As EventArgs) Handles BtnLFNew.Click
        Try
            ' Using disposes the modal form once ShowDialog returns, before the grid reload.
            Using frm As New FormFundLimitType
                frm.Set_FundCode(CmbStep2.Text)
                frm.ShowDialog()
            End Using
            LoadGridLimitFund()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the fund-limit grid on demand, with the same call the new and delete paths use after
    ''' changing data.
    ''' </summary>
    Private Sub BtnLFRefresh_Click(sender As Object, e As EventArgs) Handles BtnLFRefresh.Click
        Try
            LoadGridLimitFund()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The edit button and a double-click on the grid both go through EditFundLimitType, so editing
    ''' has a single path.
    ''' </summary>
    Private Sub BtnLFEdit_Click(sender As Object, e As EventArgs) Handles BtnLFEdit.Click
        Try
            EditFundLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same edit path as the edit button, reached by double-clicking the grid.
    ''' </summary>
    Private Sub GridLimitFund_DoubleClick(sender As Object, e As EventArgs) Handles GridLimitFund.DoubleClick
        Try
            EditFundLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the fund-limit record identified by the current fund code (CmbStep2.Text) and the
    ''' first-column value of the focused grid row.
    ''' </summary>
    Private Sub BtnLFDelete_Click(sender As Object, e As EventArgs) Handles BtnLFDelete.Click
        Try
            Dim sFieldCodeAtPV As String = ""
            ' Columns(0) is taken as the limit-type key. If no row is focused, or that cell is
            ' blank, the display text is empty and the else branch reports that no record was
            ' found.
            sFieldCodeAtPV = GridViewLF.GetRowCellDisplayText(GridViewLF.FocusedRowHandle, GridViewLF.Columns(0).FieldName)
            If sFieldCodeAtPV <> "" Then
                If System.Windows.Forms.MessageBox.Show(MYLanguage.Str_DeleteRequest & sFieldCodeAtPV & "?", MYLanguage.Str_Delete, Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim dtCode As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundLimitTypeDataTable
                    ' The fetch uses both codes. For example, fund "F1" with key "X" returns only
                    ' the rows for that fund and limit type. If the result is empty, nothing is
                    ' deleted and no message appears.
                    dtCode = FendarenServiceRef.FendarenServices.SDFComplianceService.GetFundLimitTypeByFundCode_LimitType(CmbStep2.Text, sFieldCodeAtPV)
                    If dtCode.Rows.Count > 0 Then
                        ' Only row 0 is marked Deleted. Update then sends the change to the
                        ' service, so without that call the deletion would stay in this local
                        ' table.
                        dtCode(0).Delete()
                        FendarenServiceRef.FendarenServices.SDFComplianceService.Update_Limit_FundLimitType(dtCode)
                        System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                        LoadGridLimitFund()
                    End If
                End If
            Else
                System.Windows.Forms.MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same export flow as the fund-limit grid, but it writes the fund-group-limit grid.
    ''' </summary>
    Private Sub BtnLFGExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLFGExcel.Click
        Try
            Dim dlgExcelF As New System.Windows.Forms.SaveFileDialog
            dlgExcelF.Filter = "Excel file|*.xls"
            dlgExcelF.ShowDialog()
            If dlgExcelF.FileName = "" Then
                Exit Sub
            End If
            Dim thefoldername As String = ""
            ' On failed write access, the text in thefoldername is shown as the warning and
            ' nothing is exported.
            If CheckFileAccess(dlgExcelF.FileName, "W", thefoldername) Then
                GridLimitFundGrp.ExportToXls(dlgExcelF.FileName)
            Else
                System.Windows.Forms.MessageBox.Show(thefoldername, MYLanguage.Str_Warning, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the fund-limit delete, but keys on the fund-group code in CmbStep2 and the focused
    ''' row of GridViewLFG.
    ''' </summary>
    Private Sub BtnLFGDelete_Click(sender As Object, e As EventArgs) Handles BtnLFGDelete.Click
        Try
            Dim sFieldCodeAtPV As String = ""
            ' An empty first-column display text, from no focused row or a blank cell, leads to
            ' the record-not-found message instead of a delete.
            sFieldCodeAtPV = GridViewLFG.GetRowCellDisplayText(GridViewLFG.FocusedRowHandle, GridViewLFG.Columns(0).FieldName)
            If sFieldCodeAtPV <> "" Then
                If System.Windows.Forms.MessageBox.Show(MYLanguage.Str_DeleteRequest & sFieldCodeAtPV & "?", MYLanguage.Str_Delete, Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim dtCode As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpLimitTypeDataTable
                    ' Both codes narrow the lookup. An empty result skips the delete, the success
                    ' message and the reload.
                    dtCode = FendarenServiceRef.FendarenServices.SDFComplianceService.GetFundGrpLimitTypeByFundGrpCode_LimitType(CmbStep2.Text, sFieldCodeAtPV)
                    If dtCode.Rows.Count > 0 Then
                        ' Marks only the first returned row Deleted. Update_Limit_FundGrpLimitType
                        ' sends that row state to the service.
                        dtCode(0).Delete()
                        FendarenServiceRef.FendarenServices.SDFComplianceService.Update_Limit_FundGrpLimitType(dtCode)
                        System.Windows.Forms.MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Done, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                        LoadGridLimitFundGrp()
                    End If
                End If
            Else
                System.Windows.Forms.MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the fund-group-limit grid, the same call that follows the new and delete actions.
    ''' </summary>
    Private Sub BtnLFGRefresh_Click(sender As Object, e As EventArgs) Handles BtnLFGRefresh.Click
        Try
            LoadGridLimitFundGrp()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the fund-group limit-type form seeded with the group code from CmbStep2, then reloads
    ''' the grid however the form closed.
    ''' </summary>
    Private Sub BtnLFGNew_Click(sender As Object, e As EventArgs) Handles BtnLFGNew.Click
        Try
            ' Using disposes the form after the modal dialog returns.
            Using frm As New FormFundGrpLimitType
                frm.Set_FundGrpCode(CmbStep2.Text)
                frm.ShowDialog()
            End Using
            LoadGridLimitFundGrp()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The button and a double-click on the grid share EditFundGrpLimitType.
    ''' </summary>
    Private Sub BtnLFGEdit_Click(sender As Object, e As EventArgs) Handles BtnLFGEdit.Click
        Try
            EditFundGrpLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking the fund-group grid takes the same edit path as its edit button.
    ''' </summary>
    Private Sub GridLimitFundGrp_DoubleClick(sender As Object, e As EventArgs) Handles GridLimitFundGrp.DoubleClick
        Try
            EditFundGrpLimitType()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Exports the limit-type grid through the same save-dialog and write-access check as the other
    ''' two exports.
    ''' </summary>
    Private Sub BtnLTExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLTExcel.Click
        Try
            Dim dlgExcelF As New System.Windows.Forms.SaveFileDialog
            dlgExcelF.Filter = "Excel file|*.xls"
            dlgExcelF.ShowDialog()
            ' An empty FileName, such as after a cancel, ends the export before any access check.
            If dlgExcelF.FileName = "" Then
                Exit Sub
            End If
            Dim thefoldername As String = ""
            ' Writes the file only when CheckFileAccess allows writing. Otherwise the text in
            ' thefoldername is shown as a warning.
            If CheckFileAccess(dlgExcelF.FileName, "W", thefoldername) Then
                GridLimitType.ExportToXls(dlgExcelF.FileName)
            Else
                System.Windows.Forms.MessageBox.Show(thefoldername, MYLanguage.Str_Warning, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
