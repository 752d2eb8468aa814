' Shows a grid of model portfolio overview rows fetched from the radar portfolio service and keeps
' it current. The grid is filled on load and refilled after each modal dialog closes: the strategy
' list from the manage button, or the fund list opened by double-clicking a row. Each handler
' passes exceptions to the "PresentationPolicy" exception policy.
Imports DevExpress.XtraEditors
Imports ObreRo.COMMON_RESULTS
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio


Public Class UcUTFModelPortfolioMain

#Region "Private Sub"

    Private Sub BtnManageModelPortfolio_Click(sender As Object, e As EventArgs) Handles BtnManageModelPortfolio.Click
        Try
            Using Frm As New FormStrategyList
                Frm.ShowDialog()
            End Using
            ' Reloads once the dialog closes so edits made in it show in the grid.
            FillGrid()
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Private Function"

    Private Sub FillGrid()
        Try
            Dim dtSummary As RS_RadarPortFolio.DsProGenFo.ModelPortfolioOverviewDataTable = FendarenServices.RadarPortFolioService.GetModelPortfolioOverview()

            ' Clearing the source first detaches the old table before the new one is bound.
            GridOrderSummary.DataSource = Nothing
            GridOrderSummary.DataSource = dtSummary

            ' Column widths are refit on every reload to suit the new rows.
            GvOrderSummary.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub UcUTFModelPortfolioMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GvOrderSummary_DoubleClick(sender As Object, e As EventArgs) Handles GvOrderSummary.DoubleClick
        Try
            Dim ModelCode As String = ""
            Dim ModelName As String = ""

            ' Code and name are read by column position, so reordering the first two columns
            ' changes what the fund list receives.
            ModelCode = GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(0).FieldName)
            ModelName = GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(1).FieldName)

            Using f As New FormUTFMPFundList
                f.preSet(ModelCode, ModelName)
                f.ShowDialog()
            End Using

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
