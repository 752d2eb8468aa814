' Lists equity broker records (fund, counterparty, exchange and veto values) in a grid, with
' toolbar actions to add, edit, delete, refresh and export to Excel. FillGrid loads the rows from
' the utility service and rebinds the grid, and every add, edit and delete path calls it
' afterwards so the grid shows what the service now holds. Edit and delete pick out a record by
' the three codes qCPCode, qFundCode and qExchgCode, which are either passed to FormEQTBroker or
' used to fetch the row from the equity service. Each method with a Try block sends exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy returns True.
Imports FendarenServiceRef
Imports ObreRo.MainMdl

Public Class UCEQTBrokerList
    ''' <summary>
    ''' Sets the title, then fills the grid so the list is populated as soon as the control loads.
    ''' </summary>
    Private Sub UCCustodianList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LblTitle.Text = "Equity Broker List"
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        DeleteRecord()
    End Sub
    ''' <summary>
    ''' Builds the confirmation text from the selection size and then deletes each selected record
    ''' through the equity service.
    ''' </summary>
    Public Sub DeleteRecord()
        Try
            Dim SelectedRowsArray As Integer()
            SelectedRowsArray = gvEQTBrokerList.GetSelectedRows

            Dim strMsg As String = ""
            ' The all-rows test comes before the more-than-five test. With 10 of 10 rows selected
            ' the text is "ALL". With 7 of 10 it is the count "7". With 3 of 10 it lists three
            ' lines of "fund - cp - exchange".
            If SelectedRowsArray.Length = 0 Then
                MessageBox.Show("Please select at least one row to delete.")
                Exit Sub
            ElseIf SelectedRowsArray.Length = gvEQTBrokerList.RowCount Then
                strMsg = "ALL"
            ElseIf SelectedRowsArray.Length > 5 Then
                strMsg = String.Format("The selected rows number = {0}", SelectedRowsArray.Length)
            Else
                For Each iRow As Integer In SelectedRowsArray
                    If strMsg = "" Then strMsg = String.Format("{0} - {1} - {2}", gvEQTBrokerList.GetRowCellValue(iRow, "qFundCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qCPCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qExchgCode")) Else strMsg &= vbCrLf & String.Format("{0} - {1} - {2}", gvEQTBrokerList.GetRowCellValue(iRow, "qFundCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qCPCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qExchgCode"))
                Next
            End If

            If MessageBox.Show(MYLanguage.Str_DeleteRequest & "?" & vbCrLf & strMsg, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Each selected row is fetched again by its three codes, and only its first
                ' returned row is deleted and saved. If a lookup returns no rows, Rows(0) throws
                ' and the remaining rows are skipped, while rows already saved stay deleted.
                For Each iRow As Integer In SelectedRowsArray
                    Dim oEQTCPFund As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable
                    oEQTCPFund = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(gvEQTBrokerList.GetRowCellValue(iRow, "qCPCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qFundCode"), gvEQTBrokerList.GetRowCellValue(iRow, "qExchgCode"))
                    oEQTCPFund.Rows(0).Delete()
                    FendarenServices.SDFEquityService.UpdateFoEqtBrokerPdf(oEQTCPFund)
                Next
                ' The grid is refilled once after all deletions and before the success message, so
                ' the message appears over the updated list.
                FillGrid()
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        NewRecord()
    End Sub
    ''' <summary>
    ''' Opens the form with no codes set, which gives a blank entry. The dialog is modal, so
    ''' FillGrid runs only after the user closes it.
    ''' </summary>
    Public Sub NewRecord()
        Try
            Dim oScreen As New FormEQTBroker()
            oScreen.ChkAllBroker.Enabled = True
            oScreen.ChkAllFund.Enabled = True
            oScreen.ShowDialog()
            oScreen.Dispose()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        EditRecord()
    End Sub

    Private Sub GvEQTBrokerList_DoubleClick(sender As Object, e As EventArgs) Handles gvEQTBrokerList.DoubleClick
        Try
            ' A negative handle means no data row has focus, so nothing happens. This path uses
            ' the focused row, not the selection.
            If gvEQTBrokerList.FocusedRowHandle >= 0 Then
                Dim oScreen As New FormEQTBroker()
                oScreen.ChkAllBroker.Enabled = True
                oScreen.ChkAllFund.Enabled = True
                oScreen.SetCPCode(gvEQTBrokerList.GetFocusedRowCellValue("qCPCode"))
                oScreen.SetFundCode(gvEQTBrokerList.GetFocusedRowCellValue("qFundCode"))
                oScreen.SetExchangeCode(gvEQTBrokerList.GetFocusedRowCellValue("qExchgCode"))
                oScreen.ShowDialog()
                oScreen.Dispose()
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Edits only when a row has focus and exactly one row is selected, and it takes the codes from
    ''' that selected row. When no row has focus it returns silently, without the error message.
    ''' </summary>
    Public Sub EditRecord()
        Try
            Dim SelectedRowsArray As Integer()
            SelectedRowsArray = gvEQTBrokerList.GetSelectedRows
            If gvEQTBrokerList.FocusedRowHandle >= 0 Then
                If SelectedRowsArray.Length = 1 Then
                    Dim oScreen As New FormEQTBroker()
                    oScreen.ChkAllBroker.Enabled = True
                    oScreen.ChkAllFund.Enabled = True
                    oScreen.SetCPCode(gvEQTBrokerList.GetRowCellValue(SelectedRowsArray(0), "qCPCode"))
                    oScreen.SetFundCode(gvEQTBrokerList.GetRowCellValue(SelectedRowsArray(0), "qFundCode"))
                    oScreen.SetExchangeCode(gvEQTBrokerList.GetRowCellValue(SelectedRowsArray(0), "qExchgCode"))
                    oScreen.ShowDialog()
                    oScreen.Dispose()
                    FillGrid()
                Else
                    MessageBox.Show("Error. Please focus on one row to edit.")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Try
            ' The dialog result is not checked. A fresh dialog has an empty FileName when it is
            ' cancelled, and the check below then skips the export.
            Dim sfdExcel As New SaveFileDialog With {.Filter = "Excel file|*.xls"}
            sfdExcel.ShowDialog()
            If sfdExcel.FileName <> "" Then
                gcEQTBrokerList.ExportToXls(sfdExcel.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim oDTable As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' Requests the four columns, given as a pipe-separated list, from FoEqtBrokerPdf. The
            ' column names set below must match these names.
            oDTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|qCPCode|qExchgCode|VetoValues", "FoEqtBrokerPdf", Nothing, Nothing, Nothing, Nothing)

            ' A new BindingSource on each fill replaces the previous binding, so the grid always
            ' reflects the latest fetch.
            Dim oBSource As New BindingSource
            oBSource.DataSource = oDTable
            gcEQTBrokerList.DataSource = oBSource
            gvEQTBrokerList.RefreshData()


            ' Captions and read-only flags are set after binding because the columns come from the
            ' bound table. Every column is locked, so changes go only through FormEQTBroker.
            gvEQTBrokerList.Columns("qFundCode").Caption = "Fund Code"
            gvEQTBrokerList.Columns("qFundCode").OptionsColumn.AllowEdit = False

            gvEQTBrokerList.Columns("qCPCode").Caption = "CP Code"
            gvEQTBrokerList.Columns("qCPCode").OptionsColumn.AllowEdit = False

            gvEQTBrokerList.Columns("qExchgCode").Caption = "Exchange Code"
            gvEQTBrokerList.Columns("qExchgCode").OptionsColumn.AllowEdit = False

            gvEQTBrokerList.Columns("VetoValues").Caption = "Veto Values"
            gvEQTBrokerList.Columns("VetoValues").OptionsColumn.AllowEdit = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
