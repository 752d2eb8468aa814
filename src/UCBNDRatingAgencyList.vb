' Shows a grid of BND rating rows (Agency, qRank, Rating, RatingStd) read through a generic lookup
' service. New, edit and delete events from the grid either open the rating dialog or call the
' delete service, and every path ends by reloading through FillGrid. Edit and delete identify a
' record by its Agency and qRank pair. Exceptions go to the PresentationPolicy handler, which
' decides whether to rethrow.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UtilityService


Public Class UCBNDRatingAgencyList

    Private Sub UCBNDRatingAgencyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Column field names must match the field list requested in FillGrid so the bound
            ' columns line up.
            GridUC1._AddColumn("Agency", "Agency", 100, True)
            GridUC1._AddColumn("qRank", "qRank", 100, True)
            GridUC1._AddColumn("Rating", "Rating", 100, True)
            GridUC1._AddColumn("RatingStd", "RatingStd", 100, True)

            FillGrid()

            ' Depends on the grid toolbar's item order, because the item is chosen by index.
            GridUC1._ToolBar.Items(8).Visible = False


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub




    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try

            Dim frmBNDRatingAgency As New FormBNDRatingAgency()
            frmBNDRatingAgency.ShowDialog()
            frmBNDRatingAgency.Dispose()

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing is edited.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim frmBNDRatingAgency As New FormBNDRatingAgency()
                frmBNDRatingAgency.SetAgency(CStr(GridUC1._GridView.GetFocusedRowCellValue("Agency")))
                ' CDbl throws on a null cell, and the catch below routes that to the policy
                ' handler.
                frmBNDRatingAgency.SetRank(CDbl(GridUC1._GridView.GetFocusedRowCellValue("qRank")))
                frmBNDRatingAgency.ShowDialog()
                frmBNDRatingAgency.Dispose()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' AndAlso means the confirmation is only asked when a row is focused.
            If GridUC1._GridView.FocusedRowHandle >= 0 AndAlso MessageBox.Show("Confirm Delete BND Rating?", MYLanguage.Hdr_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SDFBondService.DeleteBNDRatingByAgencyRank(CStr(GridUC1._GridView.GetFocusedRowCellValue("Agency")), CDbl(GridUC1._GridView.GetFocusedRowCellValue("qRank")))
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub FillGrid()

        Try

            Dim dt As New dsSDFGeneral.GeneralLookUpDataTable
            ' The lookup result replaces the empty table created above.
            dt = UtilityService.GetLookUpData("Agency|qRank|Rating|RatingStd", "aaBndRatingPdf", Nothing, Nothing, Nothing, Nothing)

            ' Restores focus by position, not by record. After deleting the fifth of five rows,
            ' handle 4 may no longer exist, and the inner catch ignores that failure.
            Dim i As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dt
            If i >= 0 Then
                Try
                    GridUC1._GridView.FocusedRowHandle = i
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
