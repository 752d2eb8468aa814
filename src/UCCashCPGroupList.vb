' A user control that lists cash counterparty groups in a grid, loads them from the SDFCash
' service, and reloads them after each add, edit or confirmed delete. The load handler sets the
' texts, adds two columns bound to qCshCPGroup and CshCPGroupDesc, and then fills the grid. The
' grid control raises events for new, edit, delete, refresh and search. Add and edit open
' FormCounterPartyGroup modally and then reload. Delete removes the group's rows from two service
' tables inside one transaction scope. Search filters the group column by prefix.
Imports System
Imports System.Windows.Forms
Imports FendarenServiceRef
Imports System.ServiceModel
Imports System.Transactions

Public Class UCCashCPGroupList

    Private Sub ApplyUIText()

        GridUC1._Title = MYLanguage.Hdr_CshCounterPartyGroup
        ' Toolbar item 0 is the New button.
        GridUC1._ToolBar.Items.Item(0).Text = MYLanguage.Btn_New  'btn_New

    End Sub
    Public Sub FillGrid()

        Try
            Dim aTb As New FendarenServiceRef.RS_SDFCash.dsSDFCash.FoCshValidCPGroupPdfDataTable
            ' The empty table created above is replaced at once by the service result.
            aTb = FendarenServices.SDFCashService.GetCashValidCounterGroup()

            ' The focused row handle is saved before rebinding, so that the same position, for
            ' example row 3, can be focused again after the refresh.
            Dim EvenID As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = aTb
            If EvenID >= 0 Then
                ' Any error from restoring the focus is ignored, so it cannot abort the refresh.
                Try
                    GridUC1._GridView.FocusedRowHandle = EvenID
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown to the caller or
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormCashCPGroupList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()

            GridUC1._AddColumn(MYLanguage.Col_CashGroup, "qCshCPGroup", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Description, "CshCPGroupDesc", 100, True)
            Call FillGrid()

            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try

            If GridUC1._GridView.FocusedRowHandle > -1 Then
                ' The group key is read from the data row of the focused handle, and the
                ' confirmation prompt shows the same cell.
                Dim aCounterPartyGroup As String = GridUC1._GridView.GetDataRow(GridUC1._GridView.FocusedRowHandle)("qCshCPGroup").ToString
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & GridUC1._GridView.GetFocusedRowCellValue("qCshCPGroup").ToString & "?", MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then


                    Dim aTb As New FendarenServiceRef.RS_SDFCash.dsSDFCash.FoCshCPGroupPdfDataTable
                    aTb = FendarenServices.SDFCashService.GetFoCshCPGroupPdfByCPGroup(aCounterPartyGroup)

                    For Each aRow As FendarenServiceRef.RS_SDFCash.dsSDFCash.FoCshCPGroupPdfRow In aTb

                        ' Delete only marks each fetched row, and the update call below sends
                        ' those deletions; nothing reaches the service until then.
                        aRow.Delete()

                    Next

                    ' Validity
                    Dim aTbCPValidity As New FendarenServiceRef.RS_SDFCash.dsSDFCash.FoCshValidCPGroupPdfDataTable
                    ' These are the validity rows of the same group, which are deleted together
                    ' with the group rows.
                    aTbCPValidity = FendarenServices.SDFCashService.GetCashValidCounterGroupByID(aCounterPartyGroup)

                    For Each aRow As FendarenServiceRef.RS_SDFCash.dsSDFCash.FoCshValidCPGroupPdfRow In aTbCPValidity

                        aRow.Delete()

                    Next


                    ' Both update calls share one scope, so the scope commits only when Complete
                    ' is reached after both succeed.
                    Dim aTransScope As New TransactionScope
                    Using aTransScope
                        Try

                            FendarenServices.SDFCashService.UpdateFoCshCPGroupPdfByCPGroup(aTb)
                            FendarenServices.SDFCashService.UpdateCashValidCounterGroup(aTbCPValidity)
                            aTransScope.Complete()
                        Catch ex As Exception
                            aTransScope.Dispose()
                            Throw
                        End Try
                    End Using

                    ' The grid is reloaded only after the scope has closed.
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
                Dim aFrm As New FormCounterPartyGroup
                ' The focused group key is passed to the form.
                aFrm.Init(GridUC1._GridView.GetFocusedRowCellValue("qCshCPGroup").ToString)
                aFrm.ShowDialog()
                ' The grid is reloaded however the dialog was closed.
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        FillGrid()
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try

            Dim aFrm As New FormCounterPartyGroup
            ' An empty key is passed here, where edit passes the focused group key.
            aFrm.Init("")
            aFrm.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub GridUC1__SearchText(ByVal Str As String) Handles GridUC1._SearchText
        Try


            ' Single quotes are doubled and a trailing % is added, so the input A'B becomes
            ' qCshCPGroup like 'A''B%', which is a prefix match.
            Dim aFilterInfo As DevExpress.XtraGrid.Columns.ColumnFilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo( _
                           DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, "qCshCPGroup like '" + Replace(Str, "'", "''") + "%'")
            ' Setting FilterInfo replaces any earlier filter on this column.
            GridUC1._GridView.Bands(0).Columns.Item("qCshCPGroup").FilterInfo = aFilterInfo

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
