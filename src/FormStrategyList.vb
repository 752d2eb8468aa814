' Lists strategies from the SDFTran service in a DevExpress grid, adding summary figures to each
' one from a second service call. The button and double-click handlers all route to FillGrid,
' NewRecord, EditRecord or DeleteRecord, and the last three reload the grid after acting. Every
' handler and method wraps its work in the same ExceptionPolicy block, which rethrows only when
' the "PresentationPolicy" handler returns True. Edit and delete act on the focused grid row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports DevExpress.XtraEditors

Public Class FormStrategyList

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Event Handlers"
    Private Sub FormStrategyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FillGrid()
        Catch ex As Exception
            ' When the policy returns False the exception is swallowed, and the form opens with
            ' whatever the grid already held.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Double-click takes the same path as BtnEdit, so both open the wizard on the focused row.
    ''' </summary>
    Private Sub GvData_DoubleClick(sender As Object, e As EventArgs) Handles GvData.DoubleClick
        Try
            EditRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            NewRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            EditRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            DeleteRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Methods"
    Private Sub FillGrid()
        Try

            ' The empty table created here is replaced at once by the service result. Only its
            ' declared type matters for the typed row loop below.
            Dim wDsSDFTran As New aaAAAStrategySdfDataTable()
            wDsSDFTran = FendarenServiceRef.FendarenServices.SDFTranService.GetStrategySdf()
            ' These three columns exist only on the client. Strategies with no summary row keep
            ' DBNull in them.
            wDsSDFTran.Columns.Add("StockCount", GetType(Integer))
            wDsSDFTran.Columns.Add("InvestmentPct", GetType(Double))
            wDsSDFTran.Columns.Add("CashBalance", GetType(Double))
            For Each row As aaAAAStrategySdfRow In wDsSDFTran
                Dim wMS As New ModelSummaryDataTable()
                ' This is one service call per strategy, so a list of N strategies costs N+1 calls
                ' in total.
                wMS = FendarenServiceRef.FendarenServices.SDFTranService.GetModelSummary(row.qStrategyCode)
                If wMS.Rows.Count > 0 Then
                    ' Only the first summary row is read, even if the service returns several.
                    row("StockCount") = wMS(0).StockCount
                    row("InvestmentPct") = wMS(0).InvestmentPct
                    row("CashBalance") = wMS(0).CashBalance
                End If
            Next
            ' The focused handle is captured before rebinding so the same position can be
            ' refocused after the reload. It is a position, not a key, so it may land on a
            ' different strategy if rows were added or removed. A failure to restore is ignored.
            Dim wIndex As Integer = GvData.FocusedRowHandle
            GridData.DataSource = wDsSDFTran
            If wIndex >= 0 Then
                Try
                    GvData.FocusedRowHandle = wIndex
                Catch ex As Exception
                End Try
            End If
            ' Column widths are refitted after binding so they match the reloaded data.
            GvData.BestFitColumns()
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub DeleteRecord()
        Try
            ' Negative handles, such as no focused row or a group row, make delete do nothing.
            If GvData.FocusedRowHandle >= 0 Then
                If MessageBox.Show(MYLanguage.Str_DeleteRequest & " - " & GvData.GetFocusedRowCellValue("qStrategyCode").ToString & "?", MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim qData As New aaAAAStrategyStockSdfDataTable
                    qData = FendarenServiceRef.FendarenServices.SDFTranService.GetStrategyStockByStrategyCode(GvData.GetFocusedRowCellValue("qStrategyCode").ToString)
                    ' Rows are only marked Deleted here. The Update calls below send the deletions
                    ' to the service.
                    For Each row In qData
                        row.Delete()
                    Next

                    Dim qMasterData As New aaAAAStrategySdfDataTable
                    qMasterData = FendarenServiceRef.FendarenServices.SDFTranService.GetStrategyByCode(GvData.GetFocusedRowCellValue("qStrategyCode").ToString)
                    For Each row In qMasterData
                        row.Delete()
                    Next

                    ' The master table is sent before the stock rows, both inside one
                    ' TransactionScope.
                    Using scope As New System.Transactions.TransactionScope
                        Try
                            ' Complete is reached only when both updates succeed; an error is
                            ' caught and reported here, and the grid is still reloaded.
                            FendarenServiceRef.FendarenServices.SDFTranService.UpdateStrategy(qMasterData)
                            FendarenServiceRef.FendarenServices.SDFTranService.UpdateStrategyStockSdf(qData)
                            scope.Complete()

                        Catch ex As Exception
                            scope.Dispose()
                            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
                        End Try
                    End Using

                    FillGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub EditRecord()
        Try
            ' A negative handle skips the wizard and the reload.
            If GvData.FocusedRowHandle >= 0 Then
                '' Create an Instance of the form
                Using qForm As New FormStrategyWizard(GvData.GetFocusedRowCellValue("qStrategyCode").ToString, GvData.GetFocusedRowCellValue("StrategyName").ToString)
                    ' The wizard runs modally and is disposed by Using before FillGrid, so the
                    ' reload shows whatever it saved.
                    qForm.ShowDialog()
                End Using
                FillGrid()
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub NewRecord()
        Try
            ' A new strategy is created through AutoWizard, selected by the interface-name string.
            ' The grid is reloaded afterwards even if nothing was added.
            AutoWizard.ShowNewRecord("IaaAAAStrategySdf")
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
