' Shows issuers in a grid and lets the user add or edit entries through a modal dialog. Load
' defines the columns and fills the grid, and each grid event ends by calling FillGrid to reload
' the data. FillGrid asks the utility service for the lookup rows and then tries to restore the
' previously focused row. Exceptions go to the "PresentationPolicy" handler, and are rethrown only
' when it returns True.
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class UCIssuerList
    Private Sub UCIssuerList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' These field names must match the pipe-separated column list that FillGrid requests.
            GridUC1._AddColumn("Issuer Code", "qIssuerCode", 100, True)
            GridUC1._AddColumn("Issuer Name", "IssuerName", 100, True)
            GridUC1._AddColumn("Issuer Group Code", "qIssuerGrpCode", 100, True)
            GridUC1._AddColumn("qRank", "qRank", 100, True)
            GridUC1._AddColumn("Rating", "Rating", 100, True)
            GridUC1._AddColumn("Shareholders Fund", "ShareholdersFund", 100, True)

            GridUC1.DisableDelete()
            FillGrid()

            ' The button is picked by its position, so reordering the toolbar would hide a
            ' different button.
            GridUC1._ToolBar.Items.Item(8).Visible = False 'hide del record button
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "EventHandler"
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim V As New FormIssuerGroupCode
            ' ShowDialog blocks, so the reload runs only after the dialog closes, whether or not
            ' anything was saved.
            V.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing happens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim V As New FormIssuerGroupCode
                ' Convert.ToString turns Nothing or DBNull into an empty string.
                Dim IssuerCode As String = Convert.ToString(GridUC1._GridView.GetFocusedRowCellValue("qIssuerCode"))
                Dim IssuerGrpCode As String = Convert.ToString(GridUC1._GridView.GetFocusedRowCellValue("qIssuerGrpCode"))
                Dim rank As String = Convert.ToString(GridUC1._GridView.GetFocusedRowCellValue("qRank"))
                Dim rating As String = Convert.ToString(GridUC1._GridView.GetFocusedRowCellValue("Rating"))
                V.SetIssuerCode(IssuerCode)
                V.SetIssuerGrpCode(IssuerGrpCode)
                V.SetRank(rank)
                V.SetRating(rating)
                V.ShowDialog()
                FillGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "Procedure"
    Private Sub FillGrid()
        Try
            Dim dt As New dsSDFGeneral.GeneralLookUpDataTable
            dt = FendarenServices.UtilityService.GetLookUpData("qIssuerCode|IssuerName|qIssuerGrpCode|qRank|Rating|ShareholdersFund", "aaAAAIssuerSdf", Nothing, Nothing, Nothing, Nothing)
            ' Rebinding resets the focus, so it is saved first and restored by row index. If row 3
            ' was focused, row 3 of the new data is focused even when the order has changed.
            Dim curRowIdx = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt
            If curRowIdx >= 0 Then
                ' A failed restore is ignored, so the new data stays bound.
                Try
                    GridUC1._GridView.FocusedRowHandle = curRowIdx
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
