' Shows the pool-order summary from the radar stock service in a grid and lets the user pick one
' row to send to market. Picking a row, by button or double-click, copies its stock code, price,
' quantity, proceeds and buy/sell flag into form fields and closes the form. The caller then reads
' those values through GetResultPara. Actions that may change server data open their dialog and
' reload the grid with FillGrid afterwards. Exceptions go to the "PresentationPolicy" handler and
' are rethrown only when it asks for that.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class FormRSPoolOrder
    ''' <summary>
    ''' Selection results for the caller. They keep their initial values unless OrderToMarket has
    ''' run.
    ''' </summary>
    Dim sStockCode As String = ""
    Dim dPrice As Double = 0
    Dim dQuantity As Double = 0
    Dim dProceed As Double = 0
    ''' <summary>
    ''' 0 means BUY and 1 means SELL, as set in OrderToMarket.
    ''' </summary>
    Dim iBuySell As Integer = 0
    ''' <summary>
    ''' Call this after the form has closed. The ByRef arguments receive the values of the last row
    ''' chosen in OrderToMarket.
    ''' </summary>
    Public Sub GetResultPara(ByRef r_sStockCode As String, ByRef r_dPrice As Double, ByRef r_dQuantity As Double, ByRef r_dProceed As Double, ByRef r_iBuySell As Integer)
        r_sStockCode = sStockCode
        r_dPrice = dPrice
        r_dQuantity = dQuantity
        r_dProceed = dProceed
        r_iBuySell = iBuySell
    End Sub
    Private Sub BtnGenModalOrder_Click(sender As Object, e As EventArgs) Handles BtnGenModalOrder.Click
        Try
            ' Stays True unless the user declines to overwrite strategy orders that already exist.
            Dim blGenProceed As Boolean = True
            ' When strategy orders already exist, Yes deletes them before new ones are generated,
            ' and No skips generation entirely.
            If FendarenServiceRef.FendarenServices.RadarStockService.CheckExistStrategyOrder() Then
                If XtraMessageBox.Show("Strategy Orders has been generated, do you want to overwrite it?" _
                                       & vbCrLf & "This will reset all allocation details.", "Record Exist Detected", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    blGenProceed = False
                Else
                    FendarenServiceRef.FendarenServices.RadarStockService.DeleteStrategyOrders()
                End If
            End If

            If blGenProceed Then
                ' Closes any splash screen still open, so only one processing form is shown during
                ' generation.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)

                ' If generation reports failure, the splash is closed and no message is shown.
                If FendarenServiceRef.FendarenServices.RadarStockService.GenerateStrategyOrder Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show("Strategy Order(s) Generated", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FillGrid()
                Else
                    SplashScreenManager.CloseForm(False)
                End If
            End If
        Catch ex As Exception
            ' Closes the splash here too, so an exception during generation does not leave the
            ' processing form on screen.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            Dim DtPoolOrderSummary As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.PoolOrderSummaryDataTable
            DtPoolOrderSummary = FendarenServiceRef.FendarenServices.RadarStockService.GetPoolOrderSummary
            ' Clears the data source before assigning the newly fetched table, so the grid drops
            ' its old binding first.
            GridOrderSummary.DataSource = Nothing
            GridOrderSummary.DataSource = DtPoolOrderSummary
            ' Resizes the columns to fit the data just loaded.
            GvOrderSummary.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRSPoolOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Loads the summary when the form opens, so the grid is filled before any button is
            ' used.
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnOrderToMarket_Click(sender As Object, e As EventArgs) Handles BtnOrderToMarket.Click
        Try
            OrderToMarket()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnWithdrawal_Click(sender As Object, e As EventArgs) Handles BtnWithdrawal.Click
        Try
            Dim frmWithd As New FormRSFundWithdrawal
            frmWithd.ShowDialog()
            ' Reloads the grid after the withdrawal dialog closes, because it may have changed the
            ' pool.
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRebalancing_Click(sender As Object, e As EventArgs) Handles BtnRebalancing.Click
        Try
            Dim frmFundRabalancing As New FormUTFMPRebalance
            frmFundRabalancing.ShowDialog()

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnStrategy_Click(sender As Object, e As EventArgs) Handles BtnStrategy.Click
        Try
            ' The strategy form is disposed when the Using block ends.
            Using frmStrategy As New FormStrategyList
                frmStrategy.ShowDialog()
            End Using

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub HLRecDetail_Click(sender As Object, e As EventArgs) Handles HLRecDetail.Click
        Try
            Dim frmRTCList As New FormRSRTCOrderList
            ' Passes the display text of grid columns 1 and 2 from the focused row to the order
            ' list form.
            frmRTCList.SetStock(GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(1).FieldName), _
                                GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(2).FieldName))
            frmRTCList.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GvOrderSummary_DoubleClick(sender As Object, e As EventArgs) Handles GvOrderSummary.DoubleClick
        Try
            OrderToMarket()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub OrderToMarket()
        Try
            ' A negative row handle means no data row is focused, so the user gets an error
            ' message instead of a selection.
            If GvOrderSummary.FocusedRowHandle >= 0 Then
                ' Columns are read by position: 0 is the transaction type, 1 the stock code, 3 the
                ' quantity, 4 the proceeds and 5 the price. Reordering the grid columns changes
                ' what is read. CDbl parses the formatted display text under the current culture,
                ' so "1,000.00" becomes 1000. Text that is not numeric throws, and the exception
                ' goes to the policy handler.
                dQuantity = CDbl(GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(3).FieldName))
                dPrice = CDbl(GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(5).FieldName))
                sStockCode = GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(1).FieldName)
                dProceed = CDbl(GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(4).FieldName))
                Dim sTranType As String = GvOrderSummary.GetRowCellDisplayText(GvOrderSummary.FocusedRowHandle, GvOrderSummary.Columns(0).FieldName).ToUpper
                ' Type text is compared in upper case, so "Buy" counts as BUY. Any other text
                ' leaves iBuySell at its previous value.
                Select Case sTranType
                    Case "BUY"
                        iBuySell = 0
                    Case "SELL"
                        iBuySell = 1
                End Select
                ' Closing the form hands control back to the caller, which collects the values
                ' through GetResultPara.
                Me.Close()
            Else
                XtraMessageBox.Show("No Record Selected for Order to Market", "No Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAdHoc_Click(sender As Object, e As EventArgs) Handles BtnAdHoc.Click
        Try
            Dim frmPoolAdhoc As New FormRSPoolOrderAdhoc
            frmPoolAdhoc.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim xSFD As New SaveFileDialog
            xSFD.Filter = "Excel file|*.xls"
            xSFD.ShowDialog()
            ' FileName is empty when the save dialog is cancelled, so nothing is exported.
            If xSFD.FileName <> "" Then
                Dim sMsg As String = ""
                ' CheckFileAccess with "W" checks that the file can be written. When it cannot, it
                ' fills sMsg with the text shown to the user.
                If CheckFileAccess(xSFD.FileName, "W", sMsg) = True Then
                    ' Removes the hyperlink editor from the record-count column while the grid is
                    ' exported, then puts HLRecDetail back so the link works again in the grid.
                    GvColRecCount.ColumnEdit = Nothing
                    GridOrderSummary.ExportToXls(xSFD.FileName)
                    GvColRecCount.ColumnEdit = Me.HLRecDetail
                Else
                    System.Windows.Forms.MessageBox.Show(sMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
