' Shows archived AML breach actions from the compliance service in a modal grid, with printing,
' Excel export and buttons on each row. The constructor fetches rows for the given archive flag,
' binds them, sets column visibility by role and then shows itself, so New returns only after the
' window closes. Each row button reads the focused row's BreachSerialCode. It uses that code to
' open a case or transaction form, or to reopen the case by unarchiving its breach work rows and
' breach action rows. LoadGrid refills the shared DTAMLBreachAction table after such actions.
' Exceptions go to ExceptionPolicy with "PresentationPolicy" and are rethrown only when it returns
' True.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance

Public Class FormRAAMLBreachActionHistorical
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' LoadGrid fills and binds this table, while the constructor binds its own local table, so
    ''' this field holds data only after LoadGrid has run.
    ''' </summary>
    Dim DTAMLBreachAction As New dsSDFCompliance.AML_BreachActionDataTable

    Private Sub ApplyUIText()
        btnPrint.Text = MYLanguage.Btn_Print
        btnExport.Text = MYLanguage.Btn_ExportToExcel
        Me.Text = "AML Closed Breached Transactions"
        btnExport.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
    End Sub
    Sub New(ArchiveFlag As Integer)
        InitializeComponent()
        ApplyUIText()

        Dim dtBreachAction As New dsSDFCompliance.AML_BreachActionDataTable

        dtBreachAction = FendarenServices.SDFComplianceService.GetAMLBreachActionByArchiveFlag(ArchiveFlag, "%%")
        ' With no rows, New shows a message and returns before ApplyAccess and ShowDialog, so the
        ' window is never displayed and the caller gets control back at once.
        If dtBreachAction.Rows.Count = 0 Then
            MessageBox.Show(MYLanguage.Str_NoBreachData, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return

        Else
            gcAMLBreachActionHist.DataSource = dtBreachAction
            GridView1.BestFitColumns()
        End If

        ApplyAccess()

        ShowIcon = True
        CenterToScreen()
        btnPrint.Focus()
        ' ShowDialog blocks inside the constructor, so everything the user does in this form
        ' happens before the caller's New expression completes.
        ShowDialog()
    End Sub
    Private Sub ApplyAccess()
        ' Check if the user has "AMLChecker" role
        Dim hasCheckerRole As Boolean = FendarenServices.SecurityService.GetDataByUserID_RoleID(SecurityManager.CurrentUser.U_ID, "AMLChecker")

        ' Show/hide Rework column based on role
        Dim reworkColumn = GridView1.Columns.ColumnByName("gcRework")
        ' ColumnByName matches the column's Name property, and a grid without such a column skips
        ' the role check instead of failing.
        If reworkColumn IsNot Nothing Then
            reworkColumn.Visible = hasCheckerRole
        End If
    End Sub
    Private Sub LoadGrid()
        Try
            DTAMLBreachAction.Clear()
            ' This always fetches archive flag 1, whatever flag was passed to the constructor.
            DTAMLBreachAction = FendarenServices.SDFComplianceService.GetAMLBreachActionByArchiveFlag(1, "%%")
            ' Clearing DataSource first drops the old binding before the newly returned table is
            ' attached.
            gcAMLBreachActionHist.DataSource = Nothing
            gcAMLBreachActionHist.DataSource = DTAMLBreachAction
            GridView1.BestFitColumns()
            GridView1.RefreshData() ' Ensure changes reflect
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            ' Columns are matched by Name, so only the three button columns get the blue, centred
            ' style.
            If e.Column.Name = "gcCaseAction" OrElse e.Column.Name = "gcBreachTrn" OrElse e.Column.Name = "gcRework" Then
                e.Appearance.BackColor = Color.LightSkyBlue
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim cLink As DevExpress.XtraPrinting.PrintableComponentLink = New PrintableComponentLink()
        cLink.PrintingSystem = New PrintingSystem()
        cLink.Component = gcAMLBreachActionHist
        cLink.Landscape = True
        cLink.Margins.Left = 1
        cLink.Margins.Right = 1
        cLink.ShowPreview()
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' If the user cancels, nothing is exported.
        If SaveFile.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True
        gcAMLBreachActionHist.ExportToXls(SaveFile.FileName)
    End Sub
    Private Sub btnViewCase_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnViewCase.ButtonClick
        Try
            Dim strBSC As String
            ' With no focused row the value is Nothing and ToString throws, which sends control to
            ' the handler; btnRework uses Convert.ToString and gets an empty string instead.
            strBSC = GridView1.GetFocusedRowCellValue("BreachSerialCode").ToString

            Dim newForm As New FormRAAMLBreachAction(strBSC, True)
            ' The grid reloads once the case form's constructor returns, so changes made there
            ' appear here.
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnBreachTrn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnBreachTrn.ButtonClick
        Try
            Dim strBSC As String
            strBSC = GridView1.GetFocusedRowCellValue("BreachSerialCode").ToString

            ' Unlike the case button, this one does not reload the grid afterwards.
            Dim newForm As New FormRAAMLBreachTran(strBSC)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnRework_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnRework.ButtonClick
        Try
            ' An exception the inner handler rethrows reaches the outer handler, so the policy
            ' runs a second time on it.
            Try
                ' Get the selected row's BreachSerialCode
                Dim strBSC As String = Convert.ToString(GridView1.GetFocusedRowCellValue("BreachSerialCode"))

                ' Ensure a valid row is selected
                If String.IsNullOrEmpty(strBSC) Then
                    MessageBox.Show("Please select a case from the grid first.", "No Selection")
                    Exit Sub
                End If

                ' Confirm rework action
                If MessageBox.Show($"Are you sure you want to rework Case: {strBSC}?",
                       "Confirm Rework", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' Retrieve the related breach work entry
                    Dim breachWorkDT = FendarenServices.SDFComplianceService.GetAMLBreachWorkByBreachSerialCode(strBSC)
                    ' Every breach work row for the code is unarchived, and its ArchiveDate is set
                    ' to 1 January 3000.
                    For i As Integer = 0 To breachWorkDT.Rows.Count - 1
                        breachWorkDT(i).ArchiveFlag = False ' Reopen the case
                        breachWorkDT(i).ArchiveDate = New Date(3000, 1, 1)
                    Next
                    ' The work rows are saved before the breach action rows are fetched and
                    ' changed.
                    FendarenServices.SDFComplianceService.UpdateAMLBreachWork(breachWorkDT)

                    Dim breachActionDT = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(strBSC)
                    For i As Integer = 0 To breachActionDT.Rows.Count - 1
                        breachActionDT(i).ArchiveFlag = False ' Reopen the case
                        breachActionDT(i).ArchiveDate = New Date(3000, 1, 1)
                    Next

                    ' Update database to reopen the case
                    FendarenServices.SDFComplianceService.UpdateAMLBreachAction(breachActionDT)

                    MessageBox.Show($"Case {strBSC} has been reopened for rework.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' This runs only when the rework was confirmed.
                    LoadGrid()
                    ' The window closes after the reload, which ends ShowDialog and lets the
                    ' caller's New return.
                    Me.Close()
                End If
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try
        Catch eX As Exception
            If ExceptionPolicy.HandleException(eX, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
