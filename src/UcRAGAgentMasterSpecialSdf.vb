' A user control that lists special agent-master records in a grid and lets the user search, add,
' edit, delete and export them. Three lookup combos (base agent, agent comm category, account comm
' category) and a free-text box feed the filter that LoadGrid builds and sends to the lookup
' service. The combos are filled on demand: pressing the dropdown button or typing a value not in
' the list calls LoadCmb, which picks the query by control name. Add, edit and delete each end
' with LoadGrid, so the grid shows the saved state once the dialog closes or the update returns.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class UcRAGAgentMasterSpecialSdf
    ''' <summary>
    ''' Runs when the control is constructed, before the constructor body and InitializeComponent,
    ''' with the arguments 0, 0.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Sub New()
        InitializeComponent()
        ' The three combos share one pair of handlers. LoadCmb tells them apart by control Name,
        ' so renaming a combo stops its list from loading.
        AddHandler CmbBaseAgent.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCommCat.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAccountComCat.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbBaseAgent.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCommCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAccountComCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ApplyUIText()

        ' Sets every filter to ALL and then loads the grid. Without this, the first query would
        ' use empty combo values instead of ALL.
        Init()
    End Sub

    Private Sub ApplyUIText()

    End Sub

    Private Sub Init()
        CmbAgentCommCat.SetMyValue("ALL")
        CmbBaseAgent.SetMyValue("ALL")
        CmbAccountComCat.SetMyValue("ALL")

        LoadGrid()

    End Sub

    Private Sub LoadGrid()
        Try
            ' The grid reloads only when the dvpAgentPair validation provider passes. Otherwise
            ' this method does nothing and leaves the current rows in place.
            If dvpAgentPair.Validate = True Then
                Me.Cursor = Cursors.WaitCursor
                Dim dtData As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' ALL becomes the wildcard '%%', and any other value is quoted through SqlLiteral.
                ' With all three combos at ALL, the condition reads A.qSubAgentCode LIKE '%%' AND
                ' B.qAgentComCategory LIKE '%%' AND A.FundCommCat LIKE '%%'. An empty combo value
                ' gives LIKE '', which matches only empty values. The inner join means a row is
                ' listed only if its qSubAgentCode has a matching _AgentSdf record.
                dtData = FendarenServices.UtilityService.GetLookUpData("A.qCommAssetClass|A.qAgentCode|A.qSubAgentCode|A.AgencySharingRate|A.FundCommCat|OverrideRate|A.OvrCalcBasis", "_AgentMasterSpecialSdf A INNER JOIN _AgentSdf B ON A.qSubAgentCode = B.qAgentCode", TxtSearch.Text, " A.qSubAgentCode LIKE '" & IIf(CmbBaseAgent.EditValue = "ALL", "%%", SqlLiteral(CmbBaseAgent.EditValue)) & "' AND B.qAgentComCategory LIKE '" & IIf(CmbAgentCommCat.EditValue = "ALL", "%%", SqlLiteral(CmbAgentCommCat.EditValue)) & "' AND " & " A.FundCommCat LIKE '" & IIf(CmbAccountComCat.EditValue = "ALL", "%%", SqlLiteral(CmbAccountComCat.EditValue)) & "'", Nothing, Nothing)

                ' Stores the focused row handle before rebinding and restores it by position, not
                ' by key. It is restored only if a row had focus (handle of 0 or more).
                Dim i As Integer = Grid_View.FocusedRowHandle
                Grid_Data.DataSource = dtData
                If i >= 0 Then Grid_View.FocusedRowHandle = i
                Me.Cursor = Cursors.Default

                ' Expands any groups defined on the view so that every returned row is visible.
                Grid_View.ExpandAllGroups()
            End If
        Catch ex As System.Exception
            ' The PresentationPolicy decides whether the exception is rethrown. When
            ' HandleException returns False, the error is absorbed and the control stays usable.
            ' The same pattern ends every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string, and each single quote is doubled for an SQL
    ''' literal, so A'B becomes A''B.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As Object) As String
        Return Replace(CStr(value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' v_sKey is the text the user typed. An empty key loads the full list, and for the two
    ''' category combos it adds an ALL row at the top.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBBASEAGENT"
                    ' Base agents are limited to the selected agent comm category. An empty
                    ' or "ALL" category matches all.
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "qAgentComCategory LIKE '" & IIf(CmbAgentCommCat.EditValue = "" OrElse CmbAgentCommCat.EditValue = "ALL", "%%", SqlLiteral(CmbAgentCommCat.EditValue)) & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBAGENTCOMMCAT"
                    Dim dtData As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qAgentComCategory|Description", "_AgentComCategorySdf", v_sKey, "", Nothing, Nothing)

                    ' In VB, comparing a String to Nothing with = treats Nothing as "". So the ""
                    ' passed by the dropdown button adds the ALL row, while a typed key returns
                    ' only the matching rows.
                    If v_sKey = Nothing Then
                        ' insert ALL
                        Dim drow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtData.NewGeneralLookUpRow()
                        drow("qAgentComCategory") = "ALL"
                        drow("Description") = "ALL"
                        dtData.Rows.InsertAt(drow, 0)
                    End If
                    ' The pipe-separated column names, captions and widths line up by position:
                    ' qAgentComCategory is 100 wide and Description is 250.
                    ModClientUtility.SetCMB(v_ObjCmb, dtData, "qAgentComCategory|Description", "Agent Comm Category|Description", "100|250", 0, 0)

                Case "CMBACCOUNTCOMCAT"
                    Dim dtData As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("CommissionCat|Description", "_AgencyFundCommCatSdf", v_sKey, "", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        ' insert ALL
                        Dim drow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtData.NewGeneralLookUpRow()
                        drow("CommissionCat") = "ALL"
                        drow("Description") = "ALL"
                        dtData.Rows.InsertAt(drow, 0)
                    End If
                    ModClientUtility.SetCMB(v_ObjCmb, dtData, "CommissionCat|Description", "Account Comm Category|Description", "100|250", 0, 0)
            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Combo button reloads the whole list each time before opening the popup, so it
            ' reflects the current agent comm category. The Delete button sets the value to "".
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.setmyvalue("")
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when typed text is not in the current list. The list is reloaded filtered by that
    ''' text, and the popup is opened so the user can choose from it.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' sender is late-bound, so Text, ShowPopup and setmyvalue are resolved at run time on
            ' the LookUpEdit.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Try
            Dim saveFile As New SaveFileDialog
            saveFile.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            saveFile.ShowDialog()
            ' The dialog result is not checked. A cancelled dialog leaves FileName empty, so no
            ' export takes place.
            If saveFile.FileName <> "" Then
                Grid_Data.ExportToXls(saveFile.FileName)
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Try
            ' A value of -1 means no row has focus. Group rows also have negative handles, so only
            ' a data row can be deleted.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim sBaseAgent As String = Grid_View.GetFocusedRowCellValue("qSubAgentCode")
                Dim sCommAssetClass As String = Grid_View.GetFocusedRowCellValue("qCommAssetClass")
                Dim sComCat As String = Grid_View.GetFocusedRowCellValue("FundCommCat")
                If MessageBox.Show("Confirm Delete Base Agent Code: " & sBaseAgent & " - Comm. Asset Class: " & sCommAssetClass & " - Fund Comm CAT: " & sComCat & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim dtData As New RS_SDFCP.DsProAgyBo._AgentMasterSpecialSdfDataTable
                    ' Fetches every row that matches the three-part key of the focused row, which
                    ' may be more than one. Each row is marked Deleted, and the whole table is
                    ' sent to UpdateMasterAgentSpecialSdf to apply the deletions.
                    dtData = FendarenServices.SDFCPService.GetMasterAgentSpecialByBaseAgent(sBaseAgent, sCommAssetClass, sComCat)

                    For Each dRow As RS_SDFCP.DsProAgyBo._AgentMasterSpecialSdfRow In dtData
                        dRow.Delete()
                    Next

                    FendarenServices.SDFCPService.UpdateMasterAgentSpecialSdf(dtData)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LoadGrid()

                End If
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Try
            ' Without a setCode call, the form opens with no record selected. The grid reloads
            ' after the dialog closes, whether or not anything was saved.
            Dim frmBO As New FormRAGAgentMasterSpecialSdf
            frmBO.ShowDialog()
            frmBO.Dispose()
            LoadGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try
            Dim frmBO As New FormRAGAgentMasterSpecialSdf
            Dim sBaseAgent As String = Grid_View.GetFocusedRowCellValue("qSubAgentCode")
            Dim sCommAssetClass As String = Grid_View.GetFocusedRowCellValue("qCommAssetClass")
            Dim sComCat As String = Grid_View.GetFocusedRowCellValue("FundCommCat")
            ' The three key values of the focused row must be passed through setCode before
            ' ShowDialog so that the form opens on that record.
            frmBO.setCode(sBaseAgent, sCommAssetClass, sComCat)
            frmBO.ShowDialog()
            frmBO.Dispose()
            LoadGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub Grid_Data_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid_Data.DoubleClick
        Try
            ' Same as BtnEdit_Click, but it runs only when a data row has focus, so
            ' double-clicking a group row or empty space does nothing.
            If Grid_View.FocusedRowHandle > -1 Then
                Dim frmBO As New FormRAGAgentMasterSpecialSdf
                Dim sBaseAgent As String = Grid_View.GetFocusedRowCellValue("qSubAgentCode")
                Dim sCommAssetClass As String = Grid_View.GetFocusedRowCellValue("qCommAssetClass")
                Dim sComCat As String = Grid_View.GetFocusedRowCellValue("FundCommCat")
                frmBO.setCode(sBaseAgent, sCommAssetClass, sComCat)
                frmBO.ShowDialog()
                frmBO.Dispose()
                LoadGrid()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            LoadGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Pressing Enter in the search box reloads the grid, just like the Search button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            LoadGrid()
        End If
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            LoadGrid()
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Changing either handled combo clears the search text. Changing the agent comm category also
    ''' resets the base agent to ALL, because LoadCmb filters the base agent list by category and
    ''' the old base agent may not be in it.
    ''' </summary>
    Private Sub CmbAgentCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBaseAgent.EditValueChanged, CmbAgentCommCat.EditValueChanged
        Try
            TxtSearch.Text = ""
            Select Case UCase(sender.name)
                Case "CMBAGENTCOMMCAT"
                    CmbBaseAgent.SetMyValue("ALL")

            End Select
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
