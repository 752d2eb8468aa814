' Drives a DevExpress wizard that assigns one report attribute to a set of stocks or funds and
' saves those assignments. The attribute step loads the attribute's existing assignments into
' DTListSelected, loads the full stock or fund lookup table, and jumps to the stock page or the
' shared fund page. Add and Remove buttons move codes between the available and selected grids,
' and each change rebuilds a NOT IN row filter so that selected codes are hidden from the
' available list. Page moves pass through a one-shot gate held in the field i. Finish sends
' DTListSelected, including rows marked Deleted, to the service.
Imports System.ComponentModel
Imports FendarenServiceRef

Public Class FormReportAttributeWizard
    ''' <summary>
    ''' Page-change gate. SelectedPageChanging allows a move only while this is below 1, and then
    ''' raises it, so each reset to 0 lets exactly one page change through. Starting at 1 means no
    ''' change is allowed until a Next or Prev handler opens the gate.
    ''' </summary>
    Dim i As Integer = 1
    ''' <summary>
    ''' Full lookup tables behind the available-stock and available-fund grids. Each load replaces
    ''' the table and its default view, so a row filter must be set after loading, not before.
    ''' </summary>
    Dim DTStockList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim DTFundList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Working list of assignments for the chosen attribute, shared by both selected grids. It is
    ''' replaced from the service when the attribute step is passed, edited by the Add and Remove
    ''' buttons, and saved on Finish.
    ''' </summary>
    Dim DTListSelected As New RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable
    ''' <summary>
    ''' Wires the attribute combo's button and new-value events by hand, because the two handlers
    ''' below carry no Handles clause.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbReportAttribute.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbReportAttribute.ProcessNewValue, AddressOf CmbControl_ProcessNewValue 'Enable ProcessNewValue
    End Sub
#Region "Combo"

    ''' <summary>
    ''' Fills a lookup combo chosen by its control name, compared case-insensitively. Only
    ''' CmbReportAttribute is handled, and any other control is left unchanged; v_sKey, when given,
    ''' is passed on to QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case UCase("CmbReportAttribute")
                    QuickCMBLoad("REPORTATTRIBUTETYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException applies the named exception policy and returns True when the policy
            ' asks for a rethrow; otherwise the error ends here. Every handler in the form follows
            ' this pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' sender is typed Object, so Name and ShowPopup are late-bound and resolved at run time. The
    ''' ellipsis button reloads the full list before opening it, and the plus button opens a
    ''' new-record form for the attribute type.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case UCase("CmbReportAttribute")
                        AutoWizard.ShowNewRecord("IaaAAARptAttributeTypeSdf")
                End Select
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Runs when the typed text is not an item in the list. The text is passed as the key,
            ' so the list is reloaded for it and opened; empty text does nothing.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Binds the full stock table to the available grid and the current DTListSelected to the
    ''' selected grid. DTListSelected must already hold the attribute's assignments, because the
    ''' grid binds to whatever table the field refers to at this moment. When no stocks come back,
    ''' both grids are unbound, even if assignments exist.
    ''' </summary>
    Private Sub LoadFullStockListIntoGridStock()
        Try

            DTStockList = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySDf", Nothing, Nothing, Nothing, Nothing)
            If DTStockList.Rows.Count > 0 Then

                gcStockList.DataSource = DTStockList
                ' Sizes the columns to the newly bound data.
                DirectCast(gcStockList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()


                gcStockListSelected.DataSource = DTListSelected
                DirectCast(gcStockListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcStockList.DataSource = Nothing
                gcStockListSelected.DataSource = Nothing
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    Private Sub LoadFullFundListIntoGridFundList()

        Try

            ' Works like the stock load, except that the lookup also passes an "Inactive = 0"
            ' condition.
            DTFundList = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", Nothing, "Inactive = 0", Nothing, Nothing)
            If DTFundList.Rows.Count > 0 Then
                gcFundList.DataSource = DTFundList
                DirectCast(gcFundList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                gcFundListSelected.DataSource = DTListSelected
                DirectCast(gcFundListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcFundList.DataSource = Nothing
                gcFundListSelected.DataSource = Nothing
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rows.Count also counts rows marked Deleted. A list whose rows were all removed is therefore
    ''' still sent, and the removals reach the service; only a table with no rows at all skips the
    ''' call. The confirmation is shown in both cases.
    ''' </summary>
    Private Sub WizardControl_FinishClick(sender As Object, e As CancelEventArgs) Handles WizardControl.FinishClick
        Try
            If DTListSelected.Rows.Count > 0 Then
                Dim StrResult = FendarenServices.SDFGeneralService.UpdateRptAttributeSdf(DTListSelected)
            End If

            MessageBox.Show("Report Attribute Changes Saved.", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles Next for each page. Where the handler moves the wizard itself, it opens the gate
    ''' with i = 0 and sets SelectedPageIndex, which uses up the single allowed change, so the gate
    ''' cancels any further change in the same click. Where i is left at 1, for example when
    ''' validation fails, the page stays put.
    ''' </summary>
    Private Sub WizardControl_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
        Try

            Select Case e.Page.Name
                Case "WelcomeWizardPage"
                    ' Opens the gate once, so the wizard's own Next move off the welcome page goes
                    ' through.
                    If i = 1 Then
                        i = 0
                    End If

                Case "RptAtt"
                    If dvpRptAttribute.Validate Then
                        i = 0
                        ' Category index 1 means stocks and goes to page 1. Index 0 means funds
                        ' and index 2 uses group ACC; both share the fund page at index 2. Any
                        ' other index sets no page and leaves the gate open for one change.
                        If CmbRptAttributeCategory.SelectedIndex = 1 Then

                            RptAttStock.DescriptionText = "Please choose stock which applies Report Attribute - " & CmbReportAttribute.Text
                            grpStockAtt.Text = "Report Attribute - " & CmbReportAttribute.Text

                            ' The assignments are fetched before the grids load so that the
                            ' selected grid binds to this new table. The filter is applied after
                            ' the load, because loading replaces DTStockList. With no assignments,
                            ' the new view is left unfiltered.
                            DTListSelected = FendarenServices.SDFGeneralService.GetStockRptAttributeByAttribute(CmbReportAttribute.EditValue.ToString)

                            LoadFullStockListIntoGridStock()
                            If DTListSelected.Rows.Count > 0 Then
                                ' With selected codes A and B, this gives qStockCode NOT IN
                                ' ('A','B'), which hides both from the available grid.
                                DTStockList.DefaultView.RowFilter = "qStockCode NOT IN (" + SelectedStockList() + ")"
                            End If
                            WizardControl.SelectedPageIndex = 1

                        ElseIf CmbRptAttributeCategory.SelectedIndex = 0 Then

                            RptAttFund.DescriptionText = "Please choose fund which applies Report Attribute - " & CmbReportAttribute.Text
                            grpFundAtt.Text = "Report Attribute - " & CmbReportAttribute.Text

                            DTListSelected = FendarenServices.SDFGeneralService.GetFundRptAttributeByAttribute(CmbReportAttribute.EditValue.ToString)

                            LoadFullFundListIntoGridFundList()
                            If DTListSelected.Rows.Count > 0 Then
                                DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" + SelectedFundList() + ")"
                            End If
                            WizardControl.SelectedPageIndex = 2
                        ElseIf CmbRptAttributeCategory.SelectedIndex = 2 Then

                            RptAttFund.DescriptionText = "Please choose fund which applies Report Attribute - " & CmbReportAttribute.Text
                            grpFundAtt.Text = "Report Attribute - " & CmbReportAttribute.Text

                            ' ACC assignments are fetched by group and attribute, then edited on
                            ' the fund page in the same way as fund assignments.
                            DTListSelected = FendarenServices.SDFGeneralService.GetReportAttributeByRptAttGrpNAttribute("ACC", CmbReportAttribute.EditValue.ToString)

                            LoadFullFundListIntoGridFundList()
                            If DTListSelected.Rows.Count > 0 Then
                                DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" + SelectedFundList() + ")"
                            End If
                            WizardControl.SelectedPageIndex = 2
                        End If
                    End If

                Case "RptAttStock"
                    ' Blocks the move when nothing is assigned, because i stays 1 and the gate
                    ' cancels the change. Rows marked Deleted still count, so a list whose rows
                    ' were all removed passes here and also passes the loop below, which skips
                    ' them.
                    If DTListSelected.Rows.Count = 0 Then
                        MessageBox.Show("Please assign Stock(s) in order to Proceed.", "No Stock Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Else
                        Dim sFound As Boolean = 0

                        Dim Count As Integer = 0
                        ' Looks for the first live row with an empty Value. Deleted rows are
                        ' skipped because reading their current fields throws.
                        For Count = 0 To DTListSelected.Rows.Count - 1

                            If (CType(DTListSelected.Rows(Count), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                                ' In VB, a Nothing string also compares equal to "" here.
                                If DTListSelected(Count).Value = "" Then
                                    sFound = 1
                                    Exit For
                                End If
                            End If
                        Next

                        If (sFound) Then
                            ' Count still holds the index of the empty row, because Exit For
                            ' leaves the loop before the index advances.
                            MessageBox.Show("Please insert Attribute Value for  : " & DTListSelected(Count).qStockCode.ToString & " ", "Attribute Values Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Else
                            i = 0
                            WizardControl.SelectedPageIndex = 3
                        End If
                    End If

                Case "RptAttFund"
                    If DTListSelected.Rows.Count = 0 Then
                        MessageBox.Show("Please assign Fund(s) in order to Proceed.", "No Fund Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Else
                        Dim sFound As Boolean = 0
                        Dim Count As Integer = 0
                        ' Same check as on the stock page, but the message names the fund code.
                        For Count = 0 To DTListSelected.Rows.Count - 1

                            If (CType(DTListSelected.Rows(Count), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                                If DTListSelected(Count).Value = "" Then
                                    sFound = 1
                                    Exit For
                                End If
                            End If
                        Next

                        If (sFound) Then
                            MessageBox.Show("Please insert Attribute Value for  : " & DTListSelected(Count).qFundCode.ToString & " ", "Attribute Values Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            i = 0
                            WizardControl.SelectedPageIndex = 3
                        End If
                    End If
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Always opens the gate first. From the fund page it jumps to index 0 rather than to the stock
    ''' page at index 1; from the completion page it returns to the page the category used. On any
    ''' other page, or with an unmatched category, the open gate lets the wizard's own Previous move
    ''' through.
    ''' </summary>
    Private Sub WizardControl_PrevClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.PrevClick
        Try
            i = 0
            Select Case e.Page.Name
                Case "RptAttFund"
                    WizardControl.SelectedPageIndex = 0
                Case "CompletionWizardPage"
                    If CmbRptAttributeCategory.SelectedIndex = 1 Then
                        WizardControl.SelectedPageIndex = 1
                    ElseIf CmbRptAttributeCategory.SelectedIndex = 0 Or CmbRptAttributeCategory.SelectedIndex = 2 Then
                        WizardControl.SelectedPageIndex = 2
                    End If
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' A change is allowed only while i is below 1, and allowing it raises i. For example, with i =
    ''' 0 and SelectedPageIndex set to 3, the change passes and i becomes 1; a second change in the
    ''' same click then sees 1 and is cancelled.
    ''' </summary>
    Private Sub WizardControl_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl.SelectedPageChanging
        Try
            If i < 1 Then
                i += 1
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds the focused available stock to DTListSelected as a new SEC row for the chosen
    ''' attribute. Its Value is empty, and the Next check later requires it to be filled. The code
    ''' is matched against the full DTStockList rather than its filtered view, and only the first
    ''' match is added.
    ''' </summary>
    Private Sub BtnStockAdd_Click(sender As Object, e As EventArgs) Handles btnStockAdd.Click

        Try

            If GridViewStock.GetRowCellDisplayText(GridViewStock.FocusedRowHandle, "qStockCode") <> String.Empty Then

                Dim SortFilter As String = GridViewStock.GetRowCellDisplayText(GridViewStock.FocusedRowHandle, "qStockCode")
                If SortFilter <> String.Empty Then
                    ' The loop's own i hides the page-gate field, so the gate is left untouched.
                    For i As Integer = 0 To DTStockList.Rows.Count - 1
                        If DTStockList.Rows(i).Item("qStockCode") = SortFilter Then
                            Dim row As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow = DTListSelected.NewRow
                            row.qRptAttGrp = "SEC"
                            row.qStockCode = SortFilter
                            row.qFundCode = "N/A"
                            row.Attribute = CmbReportAttribute.EditValue.ToString
                            row.Value = ""
                            row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            row.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DTListSelected.Rows.Add(row)

                            ' An empty list must clear the filter, because NOT IN () is not a
                            ' valid filter expression.
                            If (SelectedStockList() = "") Then
                                DTStockList.DefaultView.RowFilter = ""
                            Else
                                DTStockList.DefaultView.RowFilter = "qStockCode NOT IN (" + SelectedStockList() + ")"
                            End If

                            ' Moves focus to the selected grid and then to its last row.
                            gcStockListSelected.Focus()
                            GridViewStockSelected.FocusedRowHandle = 0
                            GridViewStockSelected.FocusedRowHandle = GridViewStockSelected.RowCount - 1

                            Exit Sub
                        End If
                    Next
                End If

            End If

            Exit Sub

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Removes the first live assignment that matches the focused selected code. Delete drops a row
    ''' added in this session outright, but only marks a loaded row as Deleted, so that row stays in
    ''' the table and its removal is sent on Finish. Either way, rebuilding the filter returns the
    ''' code to the available grid.
    ''' </summary>
    Private Sub BtnStockRemove_Click(sender As Object, e As EventArgs) Handles btnStockRemove.Click

        Try

            If GridViewStockSelected.GetRowCellDisplayText(GridViewStockSelected.FocusedRowHandle, "qStockCode") <> String.Empty Then

                Dim SortFilter As String = GridViewStockSelected.GetRowCellDisplayText(GridViewStockSelected.FocusedRowHandle, "qStockCode")
                If SortFilter <> String.Empty Then
                    For i As Integer = 0 To DTListSelected.Rows.Count - 1
                        If (CType(DTListSelected.Rows(i), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                            If DTListSelected.Rows(i).Item("qStockCode") = SortFilter Then
                                DTListSelected.Rows(i).Delete()
                                If (SelectedStockList() = "") Then
                                    DTStockList.DefaultView.RowFilter = ""
                                Else
                                    DTStockList.DefaultView.RowFilter = "qStockCode NOT IN (" + SelectedStockList() + ")"
                                End If

                                ' Leaving right after Delete matters, because an added row drops
                                ' out of the collection and would shift the loop's indexes.
                                Exit Sub
                            End If

                        End If

                    Next
                End If

            End If

            Exit Sub

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Same as the stock add, except that the group is FUND for category 0 and ACC otherwise, and
    ''' the stock code is N/A.
    ''' </summary>
    Private Sub BtnFundAdd_Click(sender As Object, e As EventArgs) Handles btnFundAdd.Click

        Try

            If GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode") <> String.Empty Then

                Dim SortFilter As String = GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode")
                If SortFilter <> String.Empty Then
                    For i As Integer = 0 To DTFundList.Rows.Count - 1
                        If DTFundList.Rows(i).Item("qFundCode") = SortFilter Then
                            Dim row As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow = DTListSelected.NewRow
                            ' IIf evaluates both branches, which does no harm here because both
                            ' are constants.
                            row.qRptAttGrp = IIf(CmbRptAttributeCategory.SelectedIndex = 0, "FUND", "ACC")
                            row.qStockCode = "N/A"
                            row.qFundCode = SortFilter
                            row.Attribute = CmbReportAttribute.EditValue.ToString
                            row.Value = ""
                            row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            row.KeyInBy = SecurityManager.CurrentUser.U_ID
                            DTListSelected.Rows.Add(row)

                            If (SelectedFundList() = "") Then
                                DTFundList.DefaultView.RowFilter = ""
                            Else
                                DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" + SelectedFundList() + ")"
                            End If

                            gcFundListSelected.Focus()
                            GridViewFundSelected.FocusedRowHandle = 0
                            GridViewFundSelected.FocusedRowHandle = GridViewFundSelected.RowCount - 1

                            Exit Sub
                        End If
                    Next
                End If

            End If

            Exit Sub

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fund version of the stock remove, matching on qFundCode.
    ''' </summary>
    Private Sub BtnFundRemove_Click(sender As Object, e As EventArgs) Handles btnFundRemove.Click

        Try

            If GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode") <> String.Empty Then

                Dim SortFilter As String = GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode")
                If SortFilter <> String.Empty Then
                    For i As Integer = 0 To DTListSelected.Rows.Count - 1
                        If (CType(DTListSelected.Rows(i), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                            If DTListSelected.Rows(i).Item("qFundCode") = SortFilter Then
                                DTListSelected.Rows(i).Delete()
                                If (SelectedFundList() = "") Then
                                    DTFundList.DefaultView.RowFilter = ""
                                Else
                                    DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" + SelectedFundList() + ")"
                                End If

                                Exit Sub
                            End If

                        End If

                    Next
                End If

            End If

            Exit Sub

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds the quoted, comma-separated code list used in the NOT IN filters. Deleted rows are
    ''' skipped, so removed codes reappear in the available grid. Single quotes are doubled for the
    ''' filter syntax: codes X1 and Y'2 give 'X1','Y''2'. Returns an empty string when no live rows
    ''' remain, and callers check for that before building a filter.
    ''' </summary>
    Private Function SelectedStockList() As String
        Dim GetStoredListing As String = ""

        For i As Integer = 0 To DTListSelected.Rows.Count - 1
            If (CType(DTListSelected.Rows(i), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                If GetStoredListing <> "" Then
                    GetStoredListing = GetStoredListing & ","
                End If
                GetStoredListing = GetStoredListing & "'" & CStr(DTListSelected(i).qStockCode.ToString).Replace("'", "''") & "'"
            End If

        Next


        Return GetStoredListing
    End Function

    ''' <summary>
    ''' Same as SelectedStockList, but over qFundCode. Stock rows carry N/A here, so it is only used
    ''' on the fund page.
    ''' </summary>
    Private Function SelectedFundList() As String
        Dim GetStoredListing As String = ""
        For i As Integer = 0 To DTListSelected.Rows.Count - 1
            If (CType(DTListSelected.Rows(i), RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfRow).RowState <> DataRowState.Deleted) Then
                If GetStoredListing <> "" Then
                    GetStoredListing = GetStoredListing & ","
                End If
                GetStoredListing = GetStoredListing & "'" & CStr(DTListSelected(i).qFundCode.ToString).Replace("'", "''") & "'"
            End If

        Next


        Return GetStoredListing
    End Function


End Class
