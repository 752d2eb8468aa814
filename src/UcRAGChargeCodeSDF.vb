' Lists charge codes in a grid, filtered by the search box, and lets the user add, edit, delete or
' export them to an .xls file. Each action that can change data ends by calling LoadGrid, which
' queries the service again. Adding and editing both open FormRAGChargeCodeSDF as a modal dialog.
' Editing first passes the focused row's qChargeCode through setCode. Each handler sends
' exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy
' returns True.
Imports FendarenServiceRef

Public Class UcRAGChargeCodeSDF

    Private Sub LoadGrid()
        Try
            Dim Dt As New DataTable

            ' Unbinding before the query means that if the service call throws, the grid stays
            ' empty instead of showing the previous result.
            Grid_Data.DataSource = Nothing
            ' The first argument is a pipe-separated list of columns. The current TxtSearch text
            ' is passed on every reload, so Refresh, New, Edit and Delete also keep the active
            ' search.
            Dt = FendarenServices.UtilityService.GetLookUpData("qChargeCode|Description|Maximum|Minimum|FixAmt1|ThresholdAmt1|ChargeRate1|FixAmt2|ThresholdAmt2|ChargeRate2|FixAmt3|ThresholdAmt3|ChargeRate3|FixAmt4|ThresholdAmt4|ChargeRate4", "_AgentChargeCodeSdf", TxtSearch.Text, Nothing, Nothing, Nothing)
            Grid_Data.DataSource = Dt
            ' Column widths are fitted after binding so they match the newly loaded rows.
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim sfDialog As New SaveFileDialog

            sfDialog.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            sfDialog.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so no export is attempted.
            If sfDialog.FileName <> "" Then
                Grid_Data.ExportToXls(sfDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            Dim str As String
            Dim dtChargeCode As RS_SDFCP.DsProAgyBo._AgentChargeCodeSdfDataTable
            ' A negative handle means no data row is focused, for example when the grid is empty.
            ' In that case Delete does nothing and shows no message.
            If GridView1.FocusedRowHandle > -1 Then
                str = GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("qChargeCode")

                If MessageBox.Show("Confirm Delete " & str & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    dtChargeCode = New RS_SDFCP.DsProAgyBo._AgentChargeCodeSdfDataTable
                    ' Every row returned for the code is marked deleted. The whole table is then
                    ' sent back through UpdateAgentChargeCodeSdf, so the deletions are applied in
                    ' a single call.
                    dtChargeCode = FendarenServices.SDFCPService.GetChargeCodeDetails(str)
                    For Each dtRow As RS_SDFCP.DsProAgyBo._AgentChargeCodeSdfRow In dtChargeCode
                        dtRow.Delete()
                    Next
                    FendarenServices.SDFCPService.UpdateAgentChargeCodeSdf(dtChargeCode)
                    MessageBox.Show(("Done!"), "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ' The grid is reloaded so the deleted code disappears from the list.
                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try

            Dim FormChargeCode As New FormRAGChargeCodeSDF

            ' ShowDialog blocks, so the reload below runs only after the form closes, whether or
            ' not anything was saved.
            FormChargeCode.ShowDialog()

            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            Dim FormChargeCode As New FormRAGChargeCodeSDF
            Dim str As String

            If GridView1.FocusedRowHandle > -1 Then
                str = GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("qChargeCode")
                ' setCode must run before ShowDialog so the form opens on the selected code
                ' instead of as a new entry.
                FormChargeCode.setCode(str)
                FormChargeCode.ShowDialog()

                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a row behaves the same as BtnEdit: it opens the focused code in the form and
    ''' reloads the grid afterwards.
    ''' </summary>
    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            Dim FormChargeCode As FormRAGChargeCodeSDF
            Dim str As String

            If GridView1.FocusedRowHandle > -1 Then
                FormChargeCode = New FormRAGChargeCodeSDF

                str = GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("qChargeCode")
                FormChargeCode.setCode(str)
                FormChargeCode.ShowDialog()

                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        Try
            ' ChrW(13) is the Enter key, so pressing Enter in the search box runs the same search
            ' as BtnSearch.
            If e.KeyChar = ChrW(13) Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UcHomeSDFChargeCode_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This handler has no Try block of its own; LoadGrid applies the exception policy
        ' internally.
        LoadGrid()
    End Sub

End Class
