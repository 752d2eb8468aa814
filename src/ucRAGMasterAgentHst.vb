' A user control that lists agent master history rows for an effective date, filtered by agent
' commission category and agent code, and lets the user add, edit, delete, export and regenerate
' them. The constructor wires both lookup combos to shared handlers, and Init then seeds the date
' with the business date and both filters with "ALL" before loading the grid. LoadGrid is the one
' refresh path: it validates, turns "ALL" into the "%%" wildcard, fetches the view from the
' service and rebinds the grid while keeping the focused row position. New, edit, double-click,
' confirmed delete and confirmed generate all end by calling LoadGrid, and most handlers pass
' exceptions to the "PresentationPolicy" exception policy, rethrowing when it asks.
Imports FendarenServiceRef

Public Class UcRAGMasterAgentHst
    ''' <summary>
    ''' Fetched once when the control is created, so the default effective date set by Init stays
    ''' the same while the control stays open.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0) 'Date of Business
#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both combos share one ButtonPressed handler and one ProcessNewValue handler; LoadCmb
        ' tells them apart by the control's name.
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCommCat.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCommCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        'Add any initialization after the InitializeComponent() call
        ApplyUIText()

        ' Init must follow InitializeComponent because it sets values on designer controls and
        ' loads the grid.
        Init()
    End Sub

    Private Sub ApplyUIText()
    End Sub
#End Region
    Private Sub Init()
        'User initiated events here
        dtpEffectiveDate.EditValue = dtBoBizDate
        ' "ALL" is the sentinel that LoadGrid and btnGenerate_Click turn into the "%%" wildcard.
        CmbAgentCommCat.SetMyValue("ALL")
        CmbAgentCode.SetMyValue("ALL")
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Try
            ' When validation fails nothing is fetched, and the grid keeps whatever it showed
            ' before.
            If dvpAgentPair.Validate Then

                Me.Cursor = Cursors.WaitCursor

                Dim dtgridhstAGY As New RS_SDFCP.DsProAgyBo.pGetAgentMasterHstViewDataTable
                ' Only the exact value "ALL" is mapped to "%%"; any other value, a cleared ""
                ' included, goes to the service unchanged. For example, code "ALL" and category
                ' "C1" send ("%%", "C1") after the date.
                dtgridhstAGY = FendarenServices.SDFCPService.GetMasterAgentHstView(dtpEffectiveDate.EditValue, IIf(CmbAgentCode.EditValue = "ALL", "%%", CmbAgentCode.EditValue), IIf(CmbAgentCommCat.EditValue = "ALL", "%%", CmbAgentCommCat.EditValue))

                ' The handle is captured before rebinding and restored afterwards, so focus
                ' returns to the same row position, not to the same record. A negative handle,
                ' meaning no focus or a group row, is not restored.
                Dim intCurrentRow As Integer = Grid_View.FocusedRowHandle
                Grid_Data.DataSource = dtgridhstAGY
                If intCurrentRow >= 0 Then
                    Grid_View.FocusedRowHandle = intCurrentRow
                End If

                Me.Cursor = Cursors.Default
                ' A successful load clears any validation error still shown on the date editor.
                dvpAgentPair.RemoveControlError(dtpEffectiveDate)

                Grid_View.ExpandAllGroups()
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' v_sKey is the text typed into the combo and narrows the list; an empty key loads the full
    ''' list. The name is compared in upper case, so the match does not depend on how the designer
    ''' cased it.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE"
                    ' The agent list is limited to the chosen category. Quotes are doubled so a
                    ' category containing an apostrophe cannot break the filter string. A blank
                    ' or "ALL" category becomes "%%" and lists agents of every category.
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "qAgentComCategory LIKE '" & IIf(CmbAgentCommCat.EditValue = "" OrElse CmbAgentCommCat.EditValue = "ALL", "%%", Replace(CStr(CmbAgentCommCat.EditValue), "'", "''")) & "'", Nothing, Nothing, Nothing, 0, 0)
                ' The full closing-date list comes back sorted descending, and a typed key filters
                ' it as a substring. For example, key "Jan" gives the filter "ClosingDate Like
                ' '%Jan%'". ToTable copies only the rows that pass the filter.
                Case "CMBCLOSEDATE"

                    Dim dtCloseDateHst As New RS_SDFCP.DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable
                    Dim dtCloseDateHstFiltered As New DataTable

                    dtCloseDateHst = FendarenServices.SDFCPService.GetAgencyClosingDateHstSortDesc

                    If v_sKey <> "" Then
                        dtCloseDateHst.DefaultView.RowFilter = "ClosingDate Like '%" & Replace(v_sKey, "'", "''") & "%'"
                    End If

                    dtCloseDateHstFiltered = dtCloseDateHst.DefaultView.ToTable

                    SetCMB(v_ObjCmb, dtCloseDateHstFiltered, "ClosingDate", "Closing Date", "200", 0, 0)

                Case "CMBAGENTCOMMCAT"

                    ' Categories marked 'N/A' are excluded at the service call.
                    Dim dtgenDesc As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qAgentComCategory|Description|qAgencyCode", "_AgentComCategorySdf", v_sKey, "qAgentComCategory <> 'N/A'", Nothing, Nothing)
                    ' In Visual Basic an empty string equals Nothing, so the "ALL" row is put at
                    ' the top when the ellipsis loads the list, but not when typed text is used as
                    ' a key.
                    If v_sKey = Nothing Then
                        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtgenDesc.NewGeneralLookUpRow
                        dr("qAgentComCategory") = "ALL"
                        dr("Description") = "ALL"
                        dr("qAgencyCode") = "ALL"
                        dtgenDesc.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCmb, dtgenDesc, "qAgentComCategory|Description|qAgencyCode", "Agent Comm Category|Description|Agency Code", "100|250|100", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Ellipsis reloads the full list before opening the popup; the Delete button clears the value
    ''' to "".
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.setmyvalue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that is not in the list becomes the search key, and the popup is reopened on the
    ''' narrowed list.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            'Open dropdown of manual keyin alphabet
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try

            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim saveFileDialog1 As New SaveFileDialog

            saveFileDialog1.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            ' The dialog result is not checked; a cancelled dialog leaves FileName as "", so
            ' nothing is written.
            saveFileDialog1.ShowDialog()

            If saveFileDialog1.FileName <> "" Then

                Grid_Data.ExportToXls(saveFileDialog1.FileName)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' A history row is identified by five columns: history date, agent code, sub-agent code,
    ''' commission asset class and fund commission category. The same five are passed to setCode by
    ''' Edit and double-click.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            Dim dtHistoryDate As Date
            Dim qAgentCode As String
            Dim qSubAgentCode As String
            Dim qCommAssetCls As String
            Dim qFundCommCat As String

            ' Data rows have handles of zero or more; no focus and group rows give negative
            ' handles and do nothing.
            If Grid_View.FocusedRowHandle > -1 Then
                dtHistoryDate = CDate(CStr(Grid_View.GetFocusedRowCellValue("HistoryDate")))
                qAgentCode = Grid_View.GetFocusedRowCellValue("qAgentCode")
                qSubAgentCode = Grid_View.GetFocusedRowCellValue("qSubAgentCode")
                qCommAssetCls = Grid_View.GetFocusedRowCellValue("qCommAssetClass")
                qFundCommCat = Grid_View.GetFocusedRowCellValue("FundCommCat")

                If MessageBox.Show("Confirm Delete " + dtHistoryDate.ToString("dd-MMM-yyyy") + "- Entitled Agent Code: " + qAgentCode + " - Base Agent Code: " + qSubAgentCode + " - Comm. Asset Class: " + qCommAssetCls + " - Fund Comm CAT: " + qFundCommCat + "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim dt As New RS_SDFCP.DsProAgyBo._AgentMasterHstDataTable
                    dt = FendarenServices.SDFCPService.GetMasterAgentHst(dtHistoryDate, qAgentCode, qSubAgentCode, qCommAssetCls, qFundCommCat)

                    'Delete Agent Info
                    For Each dr As RS_SDFCP.DsProAgyBo._AgentMasterHstRow In dt
                        ' The fetched rows are unchanged rows, so Delete only marks them as
                        ' Deleted and the table can still be enumerated. UpdateMasterAgentHst then
                        ' receives the deletions in that marked table.
                        dr.Delete()
                    Next

                    'Update Agent Info
                    FendarenServices.SDFCPService.UpdateMasterAgentHst(dt)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' The form opens modally with no key set, and the grid reloads after it closes
            ' whatever the user did.
            Dim FMaster As New FormRAGMasterAgentHst
            FMaster.ShowDialog()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            ' Without a focused data row there is no key to pass, so the edit form is not opened.
            If Grid_View.FocusedRowHandle < 0 Then Exit Sub
            Dim FMaster As New FormRAGMasterAgentHst

            FMaster.setCode(CDate(CStr(Grid_View.GetFocusedRowCellValue("HistoryDate"))), Grid_View.GetFocusedRowCellValue("qAgentCode"), Grid_View.GetFocusedRowCellValue("qSubAgentCode"), Grid_View.GetFocusedRowCellValue("qCommAssetClass"), Grid_View.GetFocusedRowCellValue("FundCommCat"))
            FMaster.ShowDialog()

            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as BtnEdit_Click, opening the edit form for the double-clicked focused row.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Data.DoubleClick
        Try
            If Grid_View.FocusedRowHandle > -1 Then
                Dim FMaster As New FormRAGMasterAgentHst

                FMaster.setCode(CDate(CStr(Grid_View.GetFocusedRowCellValue("HistoryDate"))), Grid_View.GetFocusedRowCellValue("qAgentCode"), Grid_View.GetFocusedRowCellValue("qSubAgentCode"), Grid_View.GetFocusedRowCellValue("qCommAssetClass"), Grid_View.GetFocusedRowCellValue("FundCommCat"))
                FMaster.ShowDialog()

                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Enter does the same reload as the Search button, but this handler has no exception-policy
    ''' wrapper.
    ''' </summary>
    Private Sub TxtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSearch.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            LoadGrid()
        End If
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both combos, and any change clears the search box. A new category resets
    ''' the agent code to "ALL" because the agent list is limited to the chosen category.
    ''' </summary>
    Private Sub CmbAgentCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAgentCode.EditValueChanged, CmbAgentCommCat.EditValueChanged
        Try
            TxtSearch.Text = "" 'reset search textbox text

            Select Case UCase(sender.name)
                Case "CMBAGENTCOMMCAT"
                    CmbAgentCode.SetMyValue("ALL")

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            ' Regeneration is scoped only by date and category, so the agent filter is reset
            ' first, and the grid shown after the reload covers every agent.
            CmbAgentCode.SetMyValue("ALL") 'set to all for generating agent pair purposes

            If MessageBox.Show("Confirm to REGENERATE Agent Commission Pairs for " & IIf(CmbAgentCommCat.EditValue = "ALL", "ALL Agent Commission Categories", "Agent Commission Category: " & CmbAgentCommCat.EditValue) & " for Date " & dtpEffectiveDate.EditValue & "?", "Generate", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' For example, category "C1" sends "C1" with the effective date, while "ALL" sends
                ' "%%" to regenerate pairs for every category.
                FendarenServices.SDFCPService.CreateAgentPair(dtpEffectiveDate.EditValue, IIf(CmbAgentCommCat.EditValue = "ALL", "%%", CmbAgentCommCat.EditValue))

                MessageBox.Show("Done!", "Generate Agent Commission Pairs", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
