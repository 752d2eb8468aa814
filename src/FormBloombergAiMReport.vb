''' <summary>
''' Shows a grid of records that a common service returns for one business date, and exports that
''' grid to an Excel file. On load the date editor is set to the current moment and the grid is
''' filled, and the grid is reloaded each time the date editor passes validation. Each handler sends
''' exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy
''' returns True.
''' </summary>
Public Class FormBloombergAIMReport
    Private Sub LoadGrid()

        Try

            Dim dt As New FendarenServiceRef.RS_Common.DsProGenFo.FoIntBloombergAIMTrnDataTable
            ' Only the date part is sent, so a time such as 14:30 on the editor is ignored.
            dt = FendarenServiceRef.FendarenServices.CommonService.GetFoIntBloombergAIMTrnByDate(DtBizDate.DateTime.Date)

            Me.GridData.DataSource = Nothing

            Me.GridData.DataSource = dt

            ' Columns are re-fitted after each binding so their widths follow the newly loaded
            ' data.
            Me.GridViewData.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub DtBizDate_Validated(sender As Object, e As EventArgs) Handles DtBizDate.Validated
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormBloombergAIMReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            DtBizDate.DateTime = Now
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            Dim fileDialog As New SaveFileDialog With {.Filter = "Excel file|*.xls"}
            fileDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so no export happens.
            If (fileDialog.FileName <> "") Then
                Me.GridViewData.ExportToXls(fileDialog.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
