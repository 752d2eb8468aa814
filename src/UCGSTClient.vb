' Lists GST client records in a grid control and sends the grid's new, edit, delete and refresh
' events to the portfolio service and to an edit dialog. Every path ends in FillGrid, which
' reloads the whole table from the service and tries to keep the focused row position. Deletion
' reads the client's rows by client code, marks them deleted and passes the table to
' UpdateGSTClient inside a TransactionScope. Each handler hands its exceptions to the presentation
' exception policy, which decides whether they are rethrown.
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.Transactions

Public Class UCGSTClient
    Private Sub ApplyUIText()
        GridUC1._Title = "GST Client"
    End Sub
    ''' <summary>
    ''' ApplyUIText must run after InitializeComponent, because GridUC1 only exists once the
    ''' designer code has created it.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    Private Sub UCGSTClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Columns bind by field name, so each second argument must match a column of the table
            ' that FillGrid sets as the data source. qClientCode is also the key that the delete
            ' and edit handlers read from the focused row.
            GridUC1._AddColumn(MYLanguage.Col_ClientCode, "qClientCode", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_GSTNo, "GSTNo", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_GSTRegoDate, "GSTRegoDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_ClientType, "qClientType", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_ContactPerson, "ContactPerson", 100, True)

            FillGrid()
            ' Toolbar item index 8 is hidden only after the columns and data are in place. If the
            ' toolbar has fewer items, the error goes to the catch below.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow. Otherwise the error
            ' counts as handled and the load simply ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            ' A negative handle means no data row is focused, so nothing is prompted or deleted.
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & " -  (" & MYLanguage.Col_ClientCode & " = " & GridUC1._GridView.GetFocusedRowCellValue("qClientCode").ToString & " )?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim _DT As New RS_RadarPortFolio.DsProGenGST.aaAAAGSTClientSdfDataTable
                    ' Every row the service returns for that client code is marked deleted, not
                    ' only the focused grid row.
                    _DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTClientSdfByClientCode(GridUC1._GridView.GetFocusedRowCellValue("qClientCode").ToString)
                    For Each R As RS_RadarPortFolio.DsProGenGST.aaAAAGSTClientSdfRow In _DT
                        R.Delete()
                    Next
                    ' Complete runs only if the update succeeds; otherwise the scope ends
                    ' uncompleted and rolls back, and the grid is reloaded unless the failure is rethrown.
                    Using ts As TransactionScope = New TransactionScope()
                        Try
                            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateGSTClient(_DT)
                            ts.Complete()
                        Catch ex As Exception
                            ts.Dispose()
                            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                                Throw
                            End If
                        End Try
                    End Using
                    ' The grid reloads after a commit or after a failure the policy handled, so it
                    ' shows what the service holds either way.
                    FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' The dialog gets the focused row's client code. The grid reloads after the dialog
                ' closes, whatever its result, so saved edits show up.
                Using f As New FormGSTclientEdit(GridUC1._GridView.GetFocusedRowCellValue("qClientCode").ToString)
                    f.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Refresh requests from the grid go through the same reload and exception policy as the other
    ''' handlers.
    ''' </summary>
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' The same edit form serves new records, opened without a client code taken from the
            ' grid.
            Using f As New FormGSTclientEdit("")
                f.ShowDialog()
            End Using
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim _DT As New RS_RadarPortFolio.DsProGenGST.aaAAAGSTClientSdfDataTable
            _DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTClientSdf
            ' The focused handle is read before the data source changes. For example, with handle
            ' 3 focused, handle 3 is refocused after the reload; after a delete, that is whichever
            ' row moved into that position.
            Dim RowIndex As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = _DT
            If RowIndex >= 0 Then
                ' Any failure while setting the old handle is ignored, so the reload stands even
                ' when that position no longer exists.
                Try
                    GridUC1._GridView.FocusedRowHandle = RowIndex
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
