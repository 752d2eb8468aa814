' A user control that lists income distribution method records in a grid, filtered by the search
' box text, and lets the user add, edit, delete and export them. Each record is identified by its
' fund code and stock code pair, read from the focused grid row. Every action that can change data
' (the dialog for new or edit, double-click, delete) ends by calling LoadGrid, so the grid is
' re-read from the service rather than patched locally. Errors go to the presentation exception
' policy, which decides whether to rethrow.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.Windows.Forms
Imports FendarenServiceRef.RS_Sys
Imports DevExpress.XtraGrid.Views
Imports FendarenServiceRef.RS_SysAws
Imports FendarenServiceRef.RS_SysAws.DsProSysAwsFo
Imports FendarenServiceRef.RS_RadarUTF
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo

Public Class UcUTFHomeIncomeDistMethod

    Private Sub LoadGrid()
        'load data to the grid view
        Try
            Dim dtGD As New DataTable
            ' Unbinding first means that if the lookup throws, the grid is left empty rather than
            ' showing rows from the previous search.
            Grid_Data.DataSource = Nothing
            ' The pipe-separated names are the columns returned, including qFundCode and
            ' qStockCode, which the handlers below read by name. The search box text is passed as
            ' the filter value.
            dtGD = UtilityService.GetLookUpData("qFundCode|qStockCode|DistMethod|KeyInDate|KeyInBy", "aaUTFIncomeDistMethodSdf", TxtSearch.Text, "", Nothing, Nothing)
            Grid_Data.DataSource = dtGD
        Catch ex As Exception
            ' HandleException returns True when the policy asks for the exception to be rethrown;
            ' otherwise it is swallowed here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' No setCode call is made, so the dialog receives no fund or stock code.
            Using f As New FormUTFHomeIncomeDistMethod
                f.ShowDialog()
            End Using
            ' Reloads once the dialog closes, whatever the user did in it.
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            Using f As New FormUTFHomeIncomeDistMethod
                ' The fund and stock codes of the focused row are handed to the dialog through
                ' setCode before it is shown.
                Dim strFCode As String = CType(GridView1.GetFocusedRowCellValue("qFundCode"), String)
                Dim strSCode As String = CType(GridView1.GetFocusedRowCellValue("qStockCode"), String)

                f.setCode(strFCode, strSCode)
                f.ShowDialog()
            End Using
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim save As New SaveFileDialog
            save.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            save.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is exported.
            If save.FileName <> "" Then
                Grid_Data.ExportToXls(save.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub Grid_Data_DoubleClick(sender As Object, e As EventArgs) Handles Grid_Data.DoubleClick
        Try
            ' A negative handle means no data row is focused, so double-clicking an empty grid
            ' does nothing.
            If GridView1.FocusedRowHandle > -1 Then
                Using f As New FormUTFHomeIncomeDistMethod
                    Dim strFCode As String = CType(GridView1.GetFocusedRowCellValue("qFundCode"), String)
                    Dim strSCode As String = CType(GridView1.GetFocusedRowCellValue("qStockCode"), String)
                    f.setCode(strFCode, strSCode)
                    f.ShowDialog()
                End Using
                LoadGrid()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Pressing Enter in the search box runs the same search as the Search button.
        If e.KeyChar = vbCr Then
            LoadGrid()
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        Try

            Dim strFCode As String
            Dim strSCode As String
            Dim dtbCheckExist As aaUTFIncomeDistMethodSdfDataTable

            If GridView1.FocusedRowHandle > -1 Then

                strFCode = CType(GridView1.GetFocusedRowCellValue("qFundCode"), String)
                strSCode = CType(GridView1.GetFocusedRowCellValue("qStockCode"), String)
                If MessageBox.Show("Confirm Delete Distribution Method for " & strFCode & " and " & strSCode & " ?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    dtbCheckExist = New aaUTFIncomeDistMethodSdfDataTable
                    ' Fetches every stored row for this fund and stock pair, so all matches are
                    ' removed, not only the one shown.
                    dtbCheckExist = FendarenServiceRef.FendarenServices.RadarUTFService.GetIncomeDistMethodByFundByStock(strFCode, strSCode)

                    ' Delete only marks each row as deleted; nothing is removed until the table is
                    ' sent back.
                    For Each drow As aaUTFIncomeDistMethodSdfRow In dtbCheckExist
                        drow.Delete()
                    Next

                    ' Sends the marked rows to the service, which applies the deletions; if no row
                    ' matched, there is nothing to delete.
                    FendarenServiceRef.FendarenServices.RadarUTFService.UpdateIncomeDistMethodSdf(dtbCheckExist)
                    LoadGrid()
                    Exit Sub
                Else
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid when the control first loads, using whatever text the search box holds.
    ''' </summary>
    Private Sub UcHomeIncomeDistMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadGrid()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

End Class
