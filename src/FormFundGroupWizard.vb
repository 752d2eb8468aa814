' Runs a wizard that edits which portfolio fund groups a fund belongs to, or which funds a fund
' group holds, depending on the mode picked on the first page. Choosing a fund or group and
' pressing Next loads its current assignments into a "selected" table and the full lookup list
' into a second table. The list's default view is then filtered to hide codes already selected.
' The add and remove buttons move codes between the two tables and refilter after each change, and
' Finish sends the selected table to the service. Every page move is gated by the field i, which
' the Next and Prev handlers reset just before they set the page index themselves.
Imports FendarenCommonLib.ClientCommonLib
Imports FendarenServiceRef

Public Class FormFundGroupWizard

    ''' <summary>
    ''' Page-change gate. Because it starts at 1, SelectedPageChanging cancels any move until a
    ''' handler sets it to 0. The next move then raises it back to 1, so only one page change passes
    ''' for each reset.
    ''' </summary>
    Dim i As Integer = 1

    ''' <summary>
    ''' Full fund-group lookup for the fund mode. It is replaced on each load, and its
    ''' DefaultView.RowFilter hides the codes held in DTFundGrpListSelected.
    ''' </summary>
    Dim DTFundGrpList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Assignment rows for the chosen fund. Removed rows stay here marked Deleted so the update
    ''' call can see them.
    ''' </summary>
    Dim DTFundGrpListSelected As New RS_SDFTran.dsSDFTran.aaAAAFundGrpAssignSdfDataTable
    ''' <summary>
    ''' Full list of funds with Inactive = 0 for the fund-group mode, filtered against
    ''' DTFundListSelected in the same way.
    ''' </summary>
    Dim DTFundList As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim DTFundListSelected As New RS_SDFTran.dsSDFTran.aaAAAFundGrpAssignSdfDataTable

    ''' <summary>
    ''' Both lookup combos share one pair of handlers, which tell them apart by control name.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()

        AddHandler CmbFund.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbFund.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' Chooses the lookup key from the upper-cased control name and passes v_sKey, which is the
    ''' typed text when the new-value event calls this. Controls with other names are ignored. If
    ''' HandleException returns False the error is swallowed, the same as in every other handler
    ''' here.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUND"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDGROUP"
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the list and then opens it. Delete clears the value to an empty
            ' string. Plus only acts on the fund-group combo.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case "CMBFUNDGROUP"
                        AutoWizard.ShowNewRecord("IaaAAAFundGrpSdf")
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text the combo does not recognise is used as a search key to reload the list, and
            ' the list is shown again. Empty text does nothing.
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

    Private Sub LoadFullFundGrpListIntoGrid()
        Try
            DTFundGrpList = FendarenServices.UtilityService.GetLookUpData("qFundGrpCode|FundGrpName", "aaAAAFundGrpSdf", Nothing, Nothing, Nothing, Nothing)
            ' When the lookup returns rows, both the list grid and the selected grid are bound and
            ' their columns sized. When it returns none, both grids are unbound, even if
            ' assignments already exist.
            If DTFundGrpList.Rows.Count > 0 Then
                gcFundGrpList.DataSource = DTFundGrpList
                CType(gcFundGrpList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                gcFundGrpListSelected.DataSource = DTFundGrpListSelected
                CType(gcFundGrpListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcFundGrpList.DataSource = Nothing
                gcFundGrpListSelected.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadFullFundListIntoGrid()
        Try
            ' Only funds with Inactive = 0 are offered. Otherwise this mirrors
            ' LoadFullFundGrpListIntoGrid.
            DTFundList = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", Nothing, " Inactive = 0", Nothing, Nothing)
            If DTFundList.Rows.Count > 0 Then
                gcFundList.DataSource = DTFundList
                CType(gcFundList.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                gcFundListSelected.DataSource = DTFundListSelected
                CType(gcFundListSelected.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else
                gcFundList.DataSource = Nothing
                gcFundListSelected.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub FormFundGroupWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The step-2 prompt and both combos stay hidden until a mode is picked in CmbMode.
            lblStep2.Visible = False
            CmbFund.Visible = False
            CmbFundGroup.Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMode.SelectedIndexChanged
        Try
            ' Index 0 is the fund mode, which assigns groups to a fund, and index 1 is the
            ' fund-group mode, which assigns funds to a group. With any other index the combos
            ' keep their current state, but the label is still shown.
            If CmbMode.SelectedIndex = 0 Then
                lblStep2.Text = "Step 2:     Please Select Portfolio Fund to continue"
                CmbFund.Visible = True
                CmbFundGroup.Visible = False

            ElseIf CmbMode.SelectedIndex = 1 Then
                lblStep2.Text = "Step 2:     Please Select Portfolio Fund Group to Continue"
                CmbFundGroup.Visible = True
                CmbFund.Visible = False

            End If

            lblStep2.Visible = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub Wizard_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        Try

            ' A move is allowed only right after a handler set i to 0. The move then sets i to 1,
            ' so a second move in the same click, such as the wizard's own default step, is
            ' cancelled.
            If i < 1 Then
                i += 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Prev jumps directly to a page index: from the fund-group page to 0, from the complete page
    ''' back to the page of the current mode (1 or 2), and from anything else to 0.
    ''' </summary>
    Private Sub Wizard_PrevClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.PrevClick
        Try
            If e.Page.Name = "PageFundGroup" Then
                i = 0
                Wizard.SelectedPageIndex = 0

            ElseIf e.Page.Name = "PageComplete" Then
                i = 0

                If CmbMode.SelectedIndex = 0 Then
                    Wizard.SelectedPageIndex = 1
                Else
                    Wizard.SelectedPageIndex = 2
                End If

            Else
                i = 0
                Wizard.SelectedPageIndex = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Next picks the page by index instead of stepping. PageMode goes to 1 or 2 by mode, and both
    ''' list pages go to 3. If validation fails, i stays at 1, so the wizard's default move is
    ''' cancelled and the user stays on PageMode.
    ''' </summary>
    Private Sub Wizard_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        Try

            If e.Page.Name = "PageMode" Then

                If CmbMode.SelectedIndex = 0 Then
                    If dvpPageModeFund.Validate() Then
                        i = 0

                        PageFund.DescriptionText = "Please choose Portfolio Fund Groups which belongs to Portfolio Fund : " & CmbFund.EditValue.ToString
                        grpFund.Text = "Portfolio Fund Code : " & CmbFund.EditValue.ToString
                        ' The selected table must be replaced before LoadFullFundGrpListIntoGrid
                        ' binds it. RemoveExistFundGrp must run after the load, because the filter
                        ' belongs to the DefaultView of the newly returned list table.
                        DTFundGrpListSelected = FendarenServices.SDFTranService.GetFundRptGrpByFundCode(CmbFund.EditValue.ToString)
                        LoadFullFundGrpListIntoGrid()
                        RemoveExistFundGrp()

                        Wizard.SelectedPageIndex = 1

                    End If
                ElseIf CmbMode.SelectedIndex = 1 Then
                    If dvpPageModeFundGrp.Validate() Then
                        i = 0

                        PageFundGroup.DescriptionText = "Please choose Portfolio Fund which belong to Portfolio Fund Group : " & CmbFundGroup.EditValue.ToString
                        grpFundGroup.Text = "Portfolio Fund Group Code : " & CmbFundGroup.EditValue.ToString
                        ' Same order as the fund mode: fetch the assignments, load and bind the
                        ' lists, then filter out funds that are already assigned.
                        DTFundListSelected = FendarenServices.SDFTranService.GetFundByFundGroup(CmbFundGroup.EditValue.ToString)
                        LoadFullFundListIntoGrid()
                        RemoveExistFund()

                        Wizard.SelectedPageIndex = 2

                    End If
                End If

            ElseIf e.Page.Name = "PageFund" Then
                i = 0
                Wizard.SelectedPageIndex = 3

            ElseIf e.Page.Name = "PageFundGroup" Then
                i = 0
                Wizard.SelectedPageIndex = 3

            Else
                ' For any other page, i is reset without a jump, so the wizard's own navigation is
                ' allowed through once.
                i = 0
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Wizard_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard.FinishClick
        Try
            ' Only the table for the current mode is sent. Rows.Count includes rows marked
            ' Deleted, so a table whose rows were all removed is still sent. The confirmation
            ' appears even when nothing was sent.
            If CmbMode.SelectedIndex = 0 Then
                If DTFundGrpListSelected.Rows.Count > 0 Then
                    FendarenServices.SDFTranService.UpdateFundGroup(DTFundGrpListSelected)
                End If
            Else
                If DTFundListSelected.Rows.Count > 0 Then
                    FendarenServices.SDFTranService.UpdateFundGroup(DTFundListSelected)
                End If
            End If

            MessageBox.Show("Portfolio Fund Group Changes Saved.", "Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnFundAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFundAdd.Click
        Try

            ' Reads the code from the focused row of the list grid and does nothing when no code
            ' is shown. Duplicates are not checked here, because the filter already hides selected
            ' codes from this grid.
            If GridViewFundGrp.GetRowCellDisplayText(GridViewFundGrp.FocusedRowHandle, "qFundGrpCode") <> String.Empty Then
                Dim strFundGrpCode As String = GridViewFundGrp.GetRowCellDisplayText(GridViewFundGrp.FocusedRowHandle, "qFundGrpCode")

                If Not strFundGrpCode = String.Empty Then
                    Dim drNew As RS_SDFTran.dsSDFTran.aaAAAFundGrpAssignSdfRow

                    ' The new row pairs the picked group with the fund in CmbFund and is stamped
                    ' with the service's system time and the current user's ID.
                    drNew = DTFundGrpListSelected.NewRow()

                    drNew.qFundGrpCode = strFundGrpCode
                    drNew.qFundCode = CmbFund.EditValue.ToString
                    drNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    drNew.KeyInBy = SecurityManager.CurrentUser.U_ID

                    DTFundGrpListSelected.Rows.Add(drNew)
                    ' After the add the selected list is never empty, so the NOT IN filter can be
                    ' rebuilt directly. For codes A and O'B the filter reads qFundGrpCode NOT IN
                    ' ('A','O''B').
                    DTFundGrpList.DefaultView.RowFilter = ""
                    DTFundGrpList.DefaultView.RowFilter = "qFundGrpCode NOT IN (" & SelectedFundGrpList() & ")"
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnFundRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFundRemove.Click
        Try

            ' Removes only the first live row whose code matches the focused row of the selected
            ' grid.
            If GridViewFundGrpSelected.GetRowCellDisplayText(GridViewFundGrpSelected.FocusedRowHandle, "qFundGrpCode") <> String.Empty Then
                Dim strFundGrpCode As String = GridViewFundGrpSelected.GetRowCellDisplayText(GridViewFundGrpSelected.FocusedRowHandle, "qFundGrpCode")

                If Not strFundGrpCode = String.Empty Then

                    ' This loop variable is local and hides the field i, so removing rows does not
                    ' touch the page gate.
                    For i As Integer = 0 To DTFundGrpListSelected.Rows.Count - 1
                        If DTFundGrpListSelected(i).RowState <> DataRowState.Deleted Then

                            If DTFundGrpListSelected(i).Item("qFundGrpCode") = strFundGrpCode Then

                                ' Delete marks a loaded row as Deleted, and a row added in this
                                ' session drops out of the table. The loop exits right away, so
                                ' the changed row count is never read again.
                                DTFundGrpListSelected(i).Delete()
                                DTFundGrpList.DefaultView.RowFilter = ""

                                ' When nothing remains selected, the cleared filter is left in
                                ' place so every group shows again. An empty NOT IN list would not
                                ' be a valid filter.
                                If Not SelectedFundGrpList() = "" Then
                                    DTFundGrpList.DefaultView.RowFilter = "qFundGrpCode NOT IN (" & SelectedFundGrpList() & ")"
                                Else
                                    Exit For
                                End If

                                Exit For

                            End If

                        End If
                    Next

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnFundGrpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFundGrpAdd.Click
        Try


            ' Mirror of BtnFundAdd_Click for the fund-group mode. It takes a fund code from the
            ' fund list grid and pairs it with the group in CmbFundGroup.
            If GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim strFundCode As String = GridViewFund.GetRowCellDisplayText(GridViewFund.FocusedRowHandle, "qFundCode")

                If Not strFundCode = String.Empty Then
                    Dim drNew As RS_SDFTran.dsSDFTran.aaAAAFundGrpAssignSdfRow

                    drNew = DTFundListSelected.NewRow()

                    drNew.qFundGrpCode = CmbFundGroup.EditValue.ToString
                    drNew.qFundCode = strFundCode
                    drNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    drNew.KeyInBy = SecurityManager.CurrentUser.U_ID

                    DTFundListSelected.Rows.Add(drNew)
                    DTFundList.DefaultView.RowFilter = ""
                    DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedFundList() & ")"
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of BtnFundRemove_Click over DTFundListSelected and DTFundList, with the same
    ''' first-match-only removal and the same handling of an empty list.
    ''' </summary>
    Private Sub BtnFundGrpRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFundGrpRemove.Click
        Try

            If GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode") <> String.Empty Then
                Dim strFundCode As String = GridViewFundSelected.GetRowCellDisplayText(GridViewFundSelected.FocusedRowHandle, "qFundCode")

                If Not strFundCode = String.Empty Then

                    For i As Integer = 0 To DTFundListSelected.Rows.Count - 1
                        If DTFundListSelected(i).RowState <> DataRowState.Deleted Then

                            If DTFundListSelected(i).Item("qFundCode") = strFundCode Then

                                DTFundListSelected(i).Delete()
                                DTFundList.DefaultView.RowFilter = ""

                                If Not SelectedFundList() = "" Then
                                    DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" & SelectedFundList() & ")"
                                Else
                                    Exit For
                                End If

                                Exit For

                            End If

                        End If
                    Next

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies the initial filter after loading. When there are no current assignments the filter
    ''' is cleared instead of being set to an empty NOT IN.
    ''' </summary>
    Private Sub RemoveExistFundGrp()
        Try
            Dim strFundGrpList As String = SelectedFundGrpList()

            If strFundGrpList = String.Empty Then
                DTFundGrpList.DefaultView.RowFilter = ""
            Else
                DTFundGrpList.DefaultView.RowFilter = "qFundGrpCode NOT IN (" & strFundGrpList & ")"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same as RemoveExistFundGrp, but for the fund list and its selected table.
    ''' </summary>
    Private Sub RemoveExistFund()
        Try
            Dim strFundList As String = SelectedFundList()

            If strFundList = String.Empty Then
                DTFundList.DefaultView.RowFilter = ""
            Else
                DTFundList.DefaultView.RowFilter = "qFundCode NOT IN (" & strFundList & ")"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Builds a comma-separated list of quoted codes from the rows that are not Deleted, doubling
    ''' any apostrophe so the code stays one literal in a RowFilter expression. It returns an empty
    ''' string when no live rows remain. If HandleException swallows an error, the function returns
    ''' Nothing.
    ''' </summary>
    Private Function SelectedFundGrpList() As String
        Try
            Dim result As String = ""

            For i As Integer = 0 To DTFundGrpListSelected.Rows.Count - 1
                If DTFundGrpListSelected(i).RowState <> DataRowState.Deleted Then

                    If Not result = "" Then
                        result = result & ","
                    End If

                    result = result & "'" & Replace(DTFundGrpListSelected(i).qFundGrpCode.ToString, "'", "''") & "'"
                End If
            Next

            Return result

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same construction as SelectedFundGrpList, using qFundCode from DTFundListSelected. For codes
    ''' F1 and F2 it returns 'F1','F2'.
    ''' </summary>
    Private Function SelectedFundList() As String
        Try
            Dim result As String = ""

            For i As Integer = 0 To DTFundListSelected.Rows.Count - 1
                If DTFundListSelected(i).RowState <> DataRowState.Deleted Then

                    If Not result = "" Then
                        result = result & ","
                    End If

                    result = result & "'" & Replace(DTFundListSelected(i).qFundCode.ToString, "'", "''") & "'"
                End If
            Next

            Return result

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function


End Class
