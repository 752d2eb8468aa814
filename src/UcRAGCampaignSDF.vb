' Every action ends in LoadGrid, which fetches the campaign lookup again, filtered by the search
' text, and rebinds the grid. New and Edit open the campaign form as a modal dialog and reload the
' grid when it closes. Delete fetches the rows for the focused campaign code and submits them as
' deletions. Each handler sends errors to the presentation policy, which decides whether to
' rethrow them.
Imports FendarenServiceRef

''' <summary>
''' Lists, searches, edits, deletes and exports agent campaigns; New and Edit open
''' FormRAGCampaignSDF.
''' </summary>
Public Class UcRAGCampaignSDF

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            ' The search box text is passed as the filter of the lookup.
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("qCampaignCode|Description|StartDate|EndDate|qAgentComCategory|UpfrontAdjRate|CommAdjRate|CommCalcBasis", "_AgentCampaignSdf", TxtSearch.Text, Nothing, Nothing, Nothing)
            ' Columns are fitted after each rebind so their widths match the new rows.
            GridView1.BestFitColumns()
        Catch ex As Exception
            ' If the lookup fails and the policy does not rethrow, the grid stays empty because
            ' its source was cleared first.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub OpenCampaign(ByVal v_sCode As String)
        Dim FormCampaign As New FormRAGCampaignSDF
        ' An empty code opens the form for a new campaign.
        FormCampaign.setCode(v_sCode)
        FormCampaign.ShowDialog()
        ' ShowDialog blocks, so the grid is reloaded only after the form closes, whether it was
        ' saved or cancelled.
        LoadGrid()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            OpenCampaign("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the grid also edits the focused row.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click, Grid_Data.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing opens.
            If GridView1.FocusedRowHandle > -1 Then
                OpenCampaign(CStr(GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("qCampaignCode")))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            If GridView1.FocusedRowHandle > -1 Then
                Dim str As String = CStr(GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("qCampaignCode"))
                If MessageBox.Show("Confirm Delete " & str & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dtCampaign As RS_SDFCP.DsProAgyBo._AgentCampaignSdfDataTable = FendarenServices.SDFCPService.GetDataByCampaignCode(str)
                    ' Delete only marks the rows, so the update call receives them as deletions.
                    For Each dtRow As RS_SDFCP.DsProAgyBo._AgentCampaignSdfRow In dtCampaign
                        dtRow.Delete()
                    Next
                    ' A single call submits every marked row. If it throws, the Done message and
                    ' the reload are skipped.
                    FendarenServices.SDFCPService.UpdateAgentCampaign(dtCampaign)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim sfDialog As New SaveFileDialog With {.Filter = "Excel SpreadSheet (*.xls)|*.xls"}
            sfDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If sfDialog.FileName <> "" Then Grid_Data.ExportToXls(sfDialog.FileName)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Search and Refresh both reload the grid using the current search text.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click, BtnRefresh.Click
        LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Character 13 is the Enter key.
        If e.KeyChar = ChrW(13) Then LoadGrid()
    End Sub

    Private Sub UcRAGCampaignSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadGrid()
    End Sub

End Class
