' Loads the roll pending list from the SDF system service into the grid on form load, sending any
' exception to the presentation policy.
Imports FendarenServiceRef

Public Class FormRollPendingList
    Private Sub FormRollPendingList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call LoadGrid()

        Catch ex As Exception
            ' LoadGrid handles its own exceptions, so this runs only when that policy asks for a
            ' rethrow.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub LoadGrid()
        Try
            Dim dt As FendarenServiceRef.RS_SDFSystem.dsSDFSystem.BoAAARollPendingListViewDataTable
            dt = FendarenServices.SDFSystemService.GetBoAAARollPendingListView()
            GridData.DataSource = Nothing
            GridData.DataSource = dt
            ' Column widths are fitted after binding, once the rows are present.
            GridViewData.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
      
    End Sub


End Class
