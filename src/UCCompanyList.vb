''' <summary>
''' A user control that lists companies in a grid and opens a company wizard dialog to add or edit
''' one. On load it binds two columns, disables deletion, fills the grid and hides the toolbar item
''' at index 8. The new, edit and refill grid events all end in FillGrid, which reloads rows from
''' the utility service and tries to refocus the previously selected row. Exceptions go to the
''' "PresentationPolicy" handler and are rethrown when it returns True.
''' </summary>
Public Class UCCompanyList

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

    End Sub

    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_CompanyList
    End Sub

    Private Sub UCCompanyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            GridUC1._AddColumn(MYLanguage.Col_CompanyID, "qCompanyID", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_CompanyName, "CompanyName", 100, True)

            GridUC1.DisableDelete()
            FillGrid()

            GridUC1._ToolBar.Items(8).Visible = False

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so nothing opens.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                Dim Frm As New FormCompanyWizard
                Frm.SetCompanyID(CStr(GridUC1._GridView.GetFocusedRowCellValue("qCompanyID")))
                Frm.ShowDialog()
                ' Reloads after the dialog closes so wizard changes show up.
                FillGrid()
            End If
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Dim Frm As New FormCompanyWizard
            Frm.ShowDialog()
            FillGrid()
        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        FillGrid()
    End Sub

    Private Sub FillGrid()
        Try
            Dim ds As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' The pipe-separated field names match the two column fields bound in Load.
            ds = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName", "aaAAACompanySdf", Nothing, Nothing, Nothing, Nothing)

            Dim SelectedRowHandle As Integer
            ' Captured before rebinding so the same position can be reapplied afterwards.
            SelectedRowHandle = GridUC1._GridView.FocusedRowHandle

            GridUC1._Grid.DataSource = ds

            If SelectedRowHandle >= 0 Then
                ' A reload with fewer rows can leave the old handle invalid, so any failure here
                ' is swallowed.
                Try
                    GridUC1._GridView.FocusedRowHandle = SelectedRowHandle
                Catch ex As Exception

                End Try
            End If

        Catch exc As Exception
            If ExceptionPolicy.HandleException(exc, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
