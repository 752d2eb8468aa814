' Shows the custodian Excel column mappings in a grid and lets the user add, edit or delete them.
' Adding and editing open the list dialog modally, and editing passes the focused row's code to it
' first. Deleting reads that row from the service, marks it deleted and sends the table back. Each
' action ends with FillGrid, which reloads the whole table. Every handler passes exceptions to the
' presentation policy and rethrows only when the policy asks for it.
Imports FendarenServiceRef
Public Class FormPHMExcelColumn

    Private Sub ApplyUIText()
        Me.Text = "Central Trade Matching: Excel Column Mapping"
        Me.GridUC1._Title = "Central Trade Matching: Excel Column Mapping"
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()
            ' The second argument is the data table field to bind. "qCPCode" is the key that the
            ' edit and delete handlers read back from the focused row.
            Me.GridUC1._AddColumn(MainMdl.MYLanguage.Col_CustodianCode, "qCPCode", 100, True)
            Me.GridUC1._AddColumn("ExtFundCodeColumn", "ExtFundCodeCol", 100, True)
            Me.GridUC1._AddColumn("ExtStockCodeColumn", "ExtStockCodeCol", 100, True)
            Me.GridUC1._AddColumn("ExtUFVColumn", "ExtUFVCol", 100, True)
            Call FillGrid()
            ' Hides the ninth toolbar item, at index 8.
            Me.GridUC1._ToolBar.Items(8).Visible = False


        Catch ex As Exception
            ' A True result rethrows the exception. Otherwise the policy has handled it and the
            ' form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Using frmObj As New FormPHMExcelColList
                frmObj.ShowDialog()
            End Using
            ' The grid reloads whatever the dialog returns, so any saved change appears.
            Call FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing is opened.
            If Me.GridUC1._GridView.FocusedRowHandle >= 0 Then
                Using frmObj As New FormPHMExcelColList
                    ' The code must be set before ShowDialog so the dialog opens on that mapping.
                    frmObj.SetExtCode(CStr(Me.GridUC1._GridView.GetFocusedRowCellValue("qCPCode")))
                    frmObj.ShowDialog()
                End Using
                Call FillGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1_DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If Me.GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim cPCode As String = Me.GridUC1._GridView.GetFocusedRowCellValue("qCPCode").ToString
                If MessageBox.Show(MainMdl.MYLanguage.Str_ConfirmDelete & cPCode & "?", MainMdl.MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim dt As New RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable
                    dt = FendarenServices.MatchingEngineService.GetDataByCPCode(cPCode)
                    ' If no row matches, perhaps because it is already gone, nothing is sent and
                    ' no success message shows, but the grid still reloads.
                    If dt.Rows.Count > 0 Then
                        ' Delete only marks the first row as deleted, so the update call treats it
                        ' as a removal.
                        dt.Rows(0).Delete()
                        FendarenServices.MatchingEngineService.UpdatePHMExcelCol(dt)
                        MessageBox.Show(MainMdl.MYLanguage.Str_SuccessfullyDeleted, MainMdl.MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Call FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim dt As RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable = FendarenServices.MatchingEngineService.GetPHMExcelCol

            ' The focused handle is saved before rebinding because a new DataSource resets focus.
            ' For example, if row 3 was focused, row 3 is refocused, which may now hold a
            ' different record.
            Dim fHandle As Integer = CInt(Me.GridUC1._GridView.FocusedRowHandle)
            Me.GridUC1._Grid.DataSource = dt
            If fHandle >= 0 Then
                ' Any failure to restore focus is ignored, so the reload still completes.
                Try
                    Me.GridUC1._GridView.FocusedRowHandle = fHandle
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
