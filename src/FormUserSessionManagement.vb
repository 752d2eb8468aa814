' Shows the authentication log in a grid, newest event first, loading it when the form opens and
' again on each Refresh click.
Imports FendarenServiceRef

''' <summary>
''' Lists the sign-in and sign-out events of the users, latest first.
''' </summary>
Public Class FormUserSessionManagement

    Private Sub LoadGrid()
        Try
            Grid_Data.DataSource = Nothing
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("U_ID|Event_Time|Event_Type|Event_Details|IP_Address|Machine_Name", "_UserAuthenticationLog", Nothing, Nothing, Nothing, "Event_Time DESC")
            ' Runs after binding so column widths fit the rows just loaded.
            GridView1.BestFitColumns()
        Catch ex As Exception
            ' If the policy does not ask for a rethrow, the error is swallowed and the grid stays
            ' empty, because its source was already cleared.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormUserSessionManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "User Session Management"
        LoadGrid()
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        LoadGrid()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
