' Shows the counterparty/exchange fee rate table from the equity service in a grid and lets the
' user add, edit, delete, refresh and export its rows. FillGrid is the single load path: the Load
' event, the refresh button and every add, edit or delete call it afterwards. Add and edit both
' open a modal FormEQTBrokerExchangeFee, and edit first passes it the focused row's counterparty
' and exchange codes. Each handler passes exceptions to ExceptionPolicy under "PresentationPolicy"
' and rethrows only when that call returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFEquity

Public Class UcEQTBrokerExchangeFee

    Public Sub New()
        MyBase.New()
        'This call is required by Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it sets text on controls that method creates.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Takes the title and column captions from MYLanguage, so the grid headers follow the selected
    ''' language.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.LblTitle.Text = MYLanguage.Str_EquityBrokerExchangeFee

        Me.GvColCPCode.Caption = MYLanguage.Col_CounterParty
        Me.GvColExchgCode.Caption = MYLanguage.Col_ExchangeCode
        Me.GvColStampDuty.Caption = MYLanguage.Col_StampDuty
        Me.GvColClearingFee.Caption = MYLanguage.Col_ClearingFee
        Me.GvColSoftComm.Caption = MYLanguage.Col_SoftCommission
        Me.GvColVATF.Caption = MYLanguage.Col_FVAT
        Me.GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
        Me.GvColTransactionLevy.Caption = MYLanguage.Col_FTransactionLevy
    End Sub

    Private Sub FillGrid()
        Try
            ' The empty table created here is replaced at once by the one the service returns.
            Dim ds As New RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
            ds = FendarenServices.SDFEquityService.GetaaEqtCPExchangeFeeRatePdf()

            ' Clearing the binding first makes the grid bind to the newly fetched table rather
            ' than keeping the old one.
            Me.GridData.DataSource = Nothing
            Me.GridData.DataSource = ds
            Me.GridViewData.BestFitColumns()
        Catch ex As Exception
            ' A False result from the policy means the exception is handled here and execution
            ' continues.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UcEQTBrokerExchangeFee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Try
            ' GetSelectedRows returns grid row handles, which are read below with GetRowCellValue.
            Dim selectedRows As Integer() = GridViewData.GetSelectedRows() ' Get all selected rows

            ' Check if any rows are selected
            If selectedRows.Length = 0 Then
                MessageBox.Show("Please select at least one row to delete.")
                Exit Sub
            End If

            ' Confirm deletion for all selected rows
            If MessageBox.Show(MYLanguage.Str_DeleteRequest & "?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The grid is not reloaded inside this loop, so the selected handles still point
                ' at the same rows until every delete has been sent.
                For Each rowIndex As Integer In selectedRows ' Loop through each selected row
                    Dim ds As New RS_SDFEquity.dsSDFEquity.aaEqtCPExchangeFeeRatePdfDataTable
                    ' Fetches a fresh table holding just the record keyed by this row's qCPCode
                    ' and qExchgCode, instead of deleting from the grid's bound table.
                    ds = FendarenServices.SDFEquityService.GetaaEqtCPExchangeFeeRatePdfByCPExchange(CStr(GridViewData.GetRowCellValue(rowIndex, "qCPCode")), CStr(GridViewData.GetRowCellValue(rowIndex, "qExchgCode")))
                    ' If the record is no longer found, for example because it was already
                    ' removed, this row is skipped without a message.
                    If ds.Rows.Count > 0 Then
                        ds.Rows(0).Delete()
                        ' Sending the table with its row marked Deleted is what removes the record
                        ' through the service.
                        FendarenServices.SDFEquityService.UpdateaaEqtCPExchangeFeeRatePdf(ds)
                    End If
                Next

                ' The success message below is shown even when some selected rows were skipped.
                Call FillGrid() ' Refresh grid after deletion
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_Delete, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click

        Try
            Call FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Try
            ' ShowDialog's result is not checked; a cancelled dialog leaves FileName empty, so
            ' nothing is exported.
            Dim exportXLS As New SaveFileDialog
            With exportXLS
                .Filter = "Excel file|*.xls"
                .ShowDialog()
            End With
            If exportXLS.FileName <> "" Then
                GridData.ExportToXls(exportXLS.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Try
            ' Using disposes the form after it closes; the grid is reloaded whatever the dialog
            ' returned.
            Using objFrm As New FormEQTBrokerExchangeFee
                objFrm.ShowDialog()
            End Using
            Call FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar button and a grid double-click both lead to EditGrid, so editing behaves the
    ''' same either way.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            Call EditGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewData_DoubleClick(sender As Object, e As EventArgs) Handles GridViewData.DoubleClick
        Try
            Call EditGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub EditGrid()
        Try
            ' A negative handle, such as when no data row is focused, means there is nothing to
            ' edit, so the form is not opened.
            If Me.GridViewData.FocusedRowHandle >= 0 Then
                Using objFrm As New FormEQTBrokerExchangeFee
                objFrm.ChkAllBroker.Enabled = True
                ' The focused row's two codes are set before ShowDialog, so the form opens with
                ' that record's keys already in place.
                objFrm.SetCPCode(CStr(GridViewData.GetFocusedRowCellValue("qCPCode")))
                objFrm.SetExchangeCode(CStr(GridViewData.GetFocusedRowCellValue("qExchgCode")))
                objFrm.ShowDialog()
                End Using
                Call FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
