' A user control for searching uploaded lodgement transactions by upload date range, policy
' number, agent, fund group, stock code and status, and showing them in a grid. The lookup combos
' are filled only on demand: the ellipsis button or typed text calls LoadCmb, which rebinds that
' combo. From the grid, the user can delete pending rows, run the matching service, re-match
' ticked matched or completed rows, export to Excel, or open payment details. LoadGrid is the
' shared refresh that each of these actions calls afterwards. Every handler except the export
' hands its exceptions to the "PresentationPolicy" handler, whose result decides whether to
' rethrow.
Imports System.Drawing.Drawing2D
Imports FendarenServiceRef
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows
Imports DevExpress.XtraEditors

Public Class UcRAGLodgement
  Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Initialise
    Initialise()

    ' Add any initialization after the InitializeComponent() call.
    AddHandler CmbAgentCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
    ' Both events of each combo go to the same two handlers, which use the sender's Name to pick
    ' the data source.
    AddHandler CmbAgentCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)

    AddHandler CmbFundGrp.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
    AddHandler CmbFundGrp.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)

    AddHandler CmbStockCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
    AddHandler CmbStockCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)

    AddHandler cmbStatus.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
    AddHandler cmbStatus.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
  End Sub
  ''' <summary>
  ''' The sender arrives as Object, so Name, Text and ShowPopup are resolved late, at run time. An
  ''' empty v_sKey reloads the full list, and a non-empty key narrows it.
  ''' </summary>
  Private Sub LoadCmb(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = "")
    Try
      Select Case UCase(v_ObjCmb.Name)

        Case "CMBAGENTCODE"
          'Reload All Or New One
          Dim vsd_Data As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
          vsd_Data = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing)

          'Cater for All Record
          If v_sKey = Nothing Then
            Dim vsd_AddAllRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
            vsd_AddAllRow = vsd_Data.NewGeneralLookUpRow
            vsd_AddAllRow("qAgentCode") = "%%"
            vsd_AddAllRow("AgentName") = "ALL Agents"
            ' The all-agents row goes in at index 0 so it is the first entry in the list.
            vsd_Data.Rows.InsertAt(vsd_AddAllRow, 0)
          End If

          'Do Bind 
          SetCMB(v_ObjCmb, vsd_Data, "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)
        Case "CMBBANKACC"
          ' Single quotes are doubled so the key can sit inside the quoted Like expression without
          ' ending the literal.
          QuickCMBLoad("AGENT_BANKACCNO", v_ObjCmb, "", "qAgentCode Like '" & Replace(v_sKey, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)

        Case "CMBFUNDGRP"
          QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

        Case "CMBSTOCKCODE"
          ' Only stock rows whose Deleted field is 0 are offered.
          QuickCMBLoad("LODSECURITYSDF", v_ObjCmb, v_sKey, " Deleted = 0 ", Nothing, Nothing, Nothing, 0, 0)

        Case "CMBSTATUS"
          'Build the status list
          Dim vsd_Data As New DataTable
          vsd_Data.Columns.Add("StatusCode", GetType(String))
          vsd_Data.Columns.Add("StatusDesc", GetType(String))
          Dim AllRow = vsd_Data.NewRow()
          AllRow("StatusCode") = ""
          AllRow("StatusDesc") = "All"
          vsd_Data.Rows.Add(AllRow)
          Dim PendingRow = vsd_Data.NewRow()
          PendingRow("StatusCode") = "P"
          PendingRow("StatusDesc") = "Pending"
          vsd_Data.Rows.Add(PendingRow)
          Dim MatchedRow = vsd_Data.NewRow()
          MatchedRow("StatusCode") = "M"
          MatchedRow("StatusDesc") = "Matched"
          vsd_Data.Rows.Add(MatchedRow)

          'Do Bind 
          SetCMB(v_ObjCmb, vsd_Data, "StatusCode|StatusDesc", "Status|Desc", "100|250", 0, 0)
      End Select

    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      ' The policy result decides whether the exception is rethrown to the caller or handled here.
      If blnReturn = True Then Throw

    End Try
  End Sub
  Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
    Try
      'Lookup button
      If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
        'Populate the lookup
        LoadCmb(sender)

        ' The popup is opened after the rebind, so it shows the freshly loaded rows.
        sender.ShowPopup()
      End If
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub
  Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
    Try
      'Lookup text
      If sender.Text IsNot Nothing Then
        'Rebind LkUpEdit Data based on New Text Search
        LoadCmb(sender, sender.text)

        'Force DropDown again
        sender.ShowPopup()
      End If
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub
  Private Sub Initialise()

    ' The default search window runs from one month before today up to today.
    dtpUploadDateFr.EditValue = Date.Today.AddMonths(-1)
    dtpUploadDateTo.EditValue = Date.Today

    'Initialize Controls
    CmbAgentCode.SetMyValue("")
    CmbStockCode.SetMyValue("")

    'Empty
    gridControl1.DataSource = Nothing
  End Sub

  Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
    LoadGrid()
  End Sub

  Private Sub LoadGrid()
    Try
      Cursor = Cursors.WaitCursor

      ' This table is replaced straight away by the one the service returns. Each combo's
      ' EditValue is passed as the filter, so a combo the user never set passes whatever value it
      ' currently holds.
      Dim vdt_data As RS_Lodgement.DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable
      vdt_data = New RS_Lodgement.DsProAgyBo.pvGetLodTranUploadPaidStatusDataTable
      vdt_data = FendarenServices.LodgementService.Lod_TranUpload_Get(dtpUploadDateFr.EditValue, dtpUploadDateTo.EditValue, txtAccPolicyNo.Text, CmbAgentCode.EditValue, CmbFundGrp.EditValue, CmbStockCode.EditValue, cmbStatus.EditValue)
      ' The Rematch column is made writable so the user can tick it in the grid. btnReMatch_Click
      ' later filters on those ticks.
      vdt_data.Columns("Rematch").ReadOnly = False
      ' The focused row handle is read before rebinding and put back afterwards, so a refresh
      ' keeps the user near the same position.
      Dim CurrentRowIndex As Integer = GridView1.FocusedRowHandle
      gridControl1.DataSource = vdt_data
      If CurrentRowIndex >= 0 Then GridView1.FocusedRowHandle = CurrentRowIndex
      GridView1.BestFitColumns()
      gcClientName.Width = 150
      Cursor = Cursors.Default
    Catch ex As Exception
      ' The cursor is also reset on failure so it does not stay on the wait cursor.
      Cursor = Cursors.Default
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub

  Private Sub btnUploadCommision_Click(sender As Object, e As EventArgs) Handles btnUploadCommision.Click
    Try
      Dim Frm As New FormRAGLodgement_Upload
      Frm.ShowDialog()
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub

  Private Sub btnListAgentLodge_Click(sender As Object, e As EventArgs) Handles btnListAgentLodge.Click
    Try
      Dim Frm As New FormRAGLodgement_AgentLodge
      Frm.ShowDialog()
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub

  Private Sub BtnPerformMatch_Click(sender As Object, e As EventArgs) Handles BtnPerformMatch.Click
    Try
      ' The service runs matching with no arguments from this screen, and the grid is then
      ' reloaded to show the new statuses.
      FendarenServices.LodgementService.Lod_PerformMatching()

      XtraMessageBox.Show("Matching Process Completed Successfully.")

      Call LoadGrid()
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub

  ''' <summary>
  ''' to get how many pending rows are selected
  ''' </summary>
  Private Function GetRowSelected() As Integer
    ' Only selected rows with Status "P" are counted, the same rule the delete loop uses. The
    ' figure in the confirmation therefore matches how many rows delete will attempt.
    Dim RowSelected As Integer = 0
    For Each rowhandle As Integer In GridView1.GetSelectedRows
      Dim row As DataRow = GridView1.GetDataRow(rowhandle)
      If row("Status") = "P" Then RowSelected += 1
    Next
    Return RowSelected
  End Function

  Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
    Dim SuccessCnt As Integer = 0

    Try

      If XtraMessageBox.Show(MainMdl.MYLanguage.Str_AreYouSureToDeleteThisData & " (" & GetRowSelected.ToString & " rows selected)", MainMdl.MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

        For Each rowhandle As Integer In GridView1.GetSelectedRows
          Dim row As DataRow = GridView1.GetDataRow(rowhandle)
          If row("Status") = "P" Then
            ' LodID is parsed as a Long and then narrowed with CInt. A value above the Integer
            ' range throws OverflowException, which the Catch below receives. Each row is deleted
            ' by its own service call.
            FendarenServices.LodgementService.Lod_TranUpload_Delete(CInt(Long.Parse(row("LodID").ToString)))
            SuccessCnt += 1
          End If
        Next

        XtraMessageBox.Show(MainMdl.MYLanguage.Str_SuccessfullyDeleted & " (" & SuccessCnt.ToString & " record(s) deleted)")

        Call LoadGrid()
      End If

    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      ' Earlier deletions are not undone when a later one fails, so the user is told how many went
      ' through before the error.
      If SuccessCnt > 0 Then
        XtraMessageBox.Show(SuccessCnt.ToString & " record(s) deleted)")
      End If

      If blnReturn = True Then Throw


    End Try
  End Sub

  Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
    ' Setting e.Handled skips default painting. The selector check box is therefore not drawn for
    ' matched ("M") or completed ("C") rows.
    If e.Column.FieldName = "DX$CheckboxSelectorColumn" Then
      Dim rView As DataRowView = CType(GridView1.GetRow(e.RowHandle), DataRowView)
      If rView IsNot Nothing Then
        Select Case CStr(rView("Status"))
          Case "M", "C"
            e.Handled = True
        End Select
      End If
    ElseIf e.Column.FieldName = "Rematch" Then
      Dim rView As DataRowView = CType(GridView1.GetRow(e.RowHandle), DataRowView)
      If rView IsNot Nothing Then
        Select Case CStr(rView("Status"))
          Case "P"
            e.Handled = True
        End Select
      End If
    End If
  End Sub

  Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
    If e.Column.FieldName = "Status" Then
      ' Codes other than P, M and C keep their raw text.
      If e.Value = "P" Then
        e.DisplayText = "P-Pending"
      ElseIf e.Value = "M" Then
        e.DisplayText = "M-Matched"
      ElseIf e.Value = "C" Then
        e.DisplayText = "C-Completed"
      End If
    End If
  End Sub

  Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
    Try
      Dim saveFileDialog As New SaveFileDialog()
      saveFileDialog.Filter = "Excel Files|*.xlsx"
      saveFileDialog.Title = "Export to Excel"
      saveFileDialog.FileName = "LodgementExport.xlsx"

      ' The export writes the grid as displayed, so it follows the grid's current filtering and
      ' sorting.
      If saveFileDialog.ShowDialog() = DialogResult.OK Then
        gridControl1.ExportToXlsx(saveFileDialog.FileName)
        XtraMessageBox.Show("Export successful!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
    Catch ex As Exception
      ' Export errors are shown directly to the user and do not go through the exception policy.
      XtraMessageBox.Show("Export failed: " & ex.Message, "Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
    Try
      Dim EventID As String = GridView1.GetFocusedRowCellValue(gcEventID)
      Dim vs_AgentCode As String = GridView1.GetFocusedRowCellValue(gcqAgentCode)

      ' The detail form is opened for the focused row's event and agent. All other constructor
      ' arguments are fixed values.
      Dim vfrm As New FormRAGAgentPaymentDetails(vs_AgentCode, -1, "%%", "MYR", -1, "%%", "%%", True, EventID, Nothing)
      vfrm.ShowDialog()
    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      If blnReturn = True Then Throw

    End Try
  End Sub

  Private Sub btnReMatch_Click(sender As Object, e As EventArgs) Handles btnReMatch.Click
    Dim SuccessCount As Integer = 0

    Try
      Dim vdt_DataView As New DataTable()
      Dim vdt_DataSource As New DataTable()

      ' Get the current data source and filter rows with Rematch = true
      vdt_DataView = gridControl1.DataSource
      vdt_DataView.DefaultView.RowFilter = "Rematch = true"
      ' ToTable copies only the rows with Rematch ticked into a separate table, and the loop below
      ' works on that copy.
      vdt_DataSource = vdt_DataView.DefaultView.ToTable()

      If vdt_DataSource.Rows.Count = 0 Then
        DevExpress.XtraEditors.XtraMessageBox.Show("No rows selected for re-matching.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reloading replaces the filtered table with a fresh one, which clears the filter that was
        ' just applied.
        Call LoadGrid()
        Exit Sub
      End If

      ' Confirm re-matching action
      If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure to perform re-matching on the selected data? (" & vdt_DataSource.Rows.Count & " rows selected)" & vbCrLf &
                                                    "This action will reverse the existing match and re-match using the latest covenant code linked to the policy number." & vbCrLf &
                                                    "Please ensure the policy is correctly tagged to the correct covenant code before proceeding.",
                                                    "Lodgement Re-Matching", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

        ' Perform re-matching operation
        For i As Integer = 0 To vdt_DataSource.Rows.Count - 1
          ' The confirmation counts every ticked row, but only rows with Status "M" or "C" are
          ' sent for re-matching. For example, 3 ticked rows where one is pending gives 2
          ' re-matched.
          If vdt_DataSource(i)("Status") = "M" OrElse vdt_DataSource(i)("Status") = "C" Then
            FendarenServices.LodgementService.Lod_PerformReMatchingByID(vdt_DataSource(i)("LodId"))
            SuccessCount += 1
          End If
        Next

        XtraMessageBox.Show("Your data has been successfully re-matched (" & SuccessCount.ToString & " record(s) re-matched).")

        Call LoadGrid()
      Else
        ' Cancelling removes the filter so the grid shows all rows again. The Rematch ticks
        ' themselves are kept.
        vdt_DataView.DefaultView.RowFilter = ""
      End If

    Catch ex As Exception
      Dim blnReturn As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
      ' Rows already re-matched before a failure stay re-matched, so the partial count is
      ' reported.
      If SuccessCount > 0 Then
        DevExpress.XtraEditors.XtraMessageBox.Show(SuccessCount.ToString & " record(s) re-matched)")
      End If

      If blnReturn = True Then Throw
    End Try
  End Sub

End Class
