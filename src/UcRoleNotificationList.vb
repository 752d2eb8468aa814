' Lists the function-and-role notification records held by the system service and lets the user
' add or delete them. On load, two columns are added by field name, the grid is filled, and two
' toolbar items are hidden. Adding and deleting both end by calling FillGrid, which reloads the
' whole table. A FaultException goes to the presentation exception policy, which decides whether
' to rethrow it.
Imports DevExpress.XtraEditors.DXMenu
Imports DevExpress.XtraEditors
Imports System.ServiceModel

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFSystem.dsSDFSystem

Public Class UcRoleNotificationList

#Region "Events"
#Region "New"
    ''' <summary>
    ''' The dialog returns no result here, so the grid is refilled after it closes, whether or not
    ''' anything was saved.
    ''' </summary>
    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            Using f As New FormNotificationRole
                f.ShowDialog()
            End Using

            FillGrid()
        Catch ex As FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Load - Close"

#End Region

#Region "Delete Request"
    ''' <summary>
    ''' This handler catches every exception, while the other handlers catch only FaultException.
    ''' </summary>
    Private Sub UcRoleNotificationList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            GridUC1._AddColumn("Function ID", "qFunction", 100, True)
            GridUC1._AddColumn("Role ID", "qRoleID", 100, True)

            FillGrid()

            GridUC1._ToolBar.Items(4).Visible = False
            GridUC1._ToolBar.Items(8).Visible = False


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' Without a focused data row, the handler does nothing, and the grid is not refreshed.
            If GridUC1._GridView.FocusedRowHandle > -1 Then
                Dim strqFunction As String = GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle)("qFunction").ToString()
                Dim strqRoleID As String = GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle)("qRoleID").ToString()
                Dim ds As aaAAANotification_FunctionRolePdfDataTable

                If System.Windows.Forms.MessageBox.Show(MYLanguage.Str_DeleteRequest + strqFunction + " - " + strqRoleID + "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ds = New aaAAANotification_FunctionRolePdfDataTable
                    ' All rows returned for this function and role are marked deleted, then the
                    ' whole table is sent back in one update call.
                    ds = FendarenServices.SDFSystemService.GetaaAAANotification_FunctionRolePdfByFunctionRole(strqFunction, strqRoleID)
                    For Each dr As aaAAANotification_FunctionRolePdfRow In ds
                        dr.Delete()
                    Next

                    FendarenServices.SDFSystemService.UpdateaaAAANotification_FunctionRolePdf(ds)
                End If
                ' The grid is refilled even when the user answers No.
                FillGrid()
            End If
        Catch ex As FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#End Region

#Region "Methods"
#Region "Fill Grid"
    Private Sub FillGrid()
        Try
            Dim ds As New aaAAANotification_FunctionRolePdfDataTable

            ' Each call rebinds the grid to a fresh, unfiltered table from the service.
            ds = FendarenServices.SDFSystemService.GetaaAAANotification_FunctionRolePdf()
            GridUC1._Grid.DataSource = ds


        Catch ex As FaultException
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#End Region
End Class
