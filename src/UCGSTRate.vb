' Lists GST rate records in a grid and sends the grid's new, edit, delete and refresh events to
' the portfolio service and to an edit dialog. A rate is addressed by its Country and
' EffectiveDate cells, which both the delete lookup and the edit dialog receive; GSTNo appears
' only in the delete prompt. Every path ends in FillGrid, which reloads the full rate table and
' tries to restore the focused row position. Deletion marks the fetched rows deleted and sends the
' table to UpdateGSTRate inside a TransactionScope. Exceptions go to the presentation policy,
' which decides on rethrowing.
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.Transactions

Public Class UCGSTRate
    Private Sub ApplyUIText()
        GridUC1._Title = MYLanguage.Hdr_GSTRate
    End Sub
    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent so that GridUC1 exists. The title comes from
    ''' MYLanguage, not from fixed text.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Handles MyBase.Load. The five bound columns are added before the first fill, so the loaded
    ''' data has columns to appear in.
    ''' </summary>
    Private Sub UCStrategyList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Field names must match the rate table's columns. Country and EffectiveDate are also
            ' the keys that the delete and edit handlers read back from the focused row.
            GridUC1._AddColumn(MYLanguage.Col_GSTNo, "GSTNo", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_GSTRate, "GSTRate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_Country, "Country", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_EffectiveDate, "EffectiveDate", 100, True)
            GridUC1._AddColumn(MYLanguage.Col_WithholdingTax, "WithholdingTax", 100, True)

            FillGrid()
            ' Toolbar item index 8 is hidden after the first fill. If the toolbar has fewer items,
            ' the error goes to the policy below.
            GridUC1._ToolBar.Items(8).Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle >= 0 Then
                ' EffectiveDate is turned to text and parsed back with CDate, so both the prompt
                ' and the lookup below depend on the current culture reading the cell's text. The
                ' prompt shows the date as day, abbreviated month and four-digit year.
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & " - " & GridUC1._GridView.GetFocusedRowCellValue("GSTNo").ToString & " (" & MYLanguage.Str_Country & " = " & GridUC1._GridView.GetFocusedRowCellValue("Country").ToString & " , Effective Date = " & Format(CDate(GridUC1._GridView.GetFocusedRowCellValue("EffectiveDate").ToString), "dd/MMM/yyyy") & " )?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim _DT As New RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfDataTable
                    ' The lookup uses only Country and EffectiveDate, and every row it returns is
                    ' marked deleted. All rates for that pair go, whatever GSTNo the focused row
                    ' shows.
                    _DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTRateSdfByCountryNDate(GridUC1._GridView.GetFocusedRowCellValue("Country").ToString, CDate(GridUC1._GridView.GetFocusedRowCellValue("EffectiveDate").ToString))
                    For Each R As RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfRow In _DT
                        R.Delete()
                    Next
                    ' Complete runs only if the update succeeds; otherwise the scope ends
                    ' uncompleted and rolls back, and the grid is reloaded unless the policy rethrows.
                    Using ts As TransactionScope = New TransactionScope()
                        Try
                            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateGSTRate(_DT)
                            ts.Complete()
                        Catch ex As Exception
                            ts.Dispose()
                            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                                Throw
                            End If
                        End Try
                    End Using
                    ' The grid reloads after a commit or a policy-handled failure, so it reflects
                    ' the service's current rates.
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
                ' Both keys go to the dialog as text, with the date in whatever form ToString gave
                ' the cell value. The grid reloads after the dialog closes.
                Using f As New FormGSTEdit(GridUC1._GridView.GetFocusedRowCellValue("Country").ToString, GridUC1._GridView.GetFocusedRowCellValue("EffectiveDate").ToString)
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
            ' New rates use the same dialog, opened without a country or date taken from the grid.
            Using f As New FormGSTEdit("", "")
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
            Dim _DT As New RS_RadarPortFolio.DsProGenGST.aaAAAVATRateSdfDataTable
            _DT = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetGSTRateSdf
            ' The focused handle is captured before rebinding. For example, with handle 2 focused,
            ' handle 2 is refocused after the reload, which may now be a different rate if rows
            ' were added or removed.
            Dim RowIndex As Integer = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = _DT
            If RowIndex >= 0 Then
                ' A failure while restoring the old handle is ignored, so the new data source
                ' stays bound.
                Try
                    GridUC1._GridView.FocusedRowHandle = RowIndex
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            ' Errors from the service fetch or from binding reach the policy, which alone decides
            ' whether the caller sees them.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
