''' <summary>
''' Shows the pool position transactions for one stock and returns the IDs of the rows the user
''' picks. The caller must call Set_Parameters before the form loads, because Load copies those
''' fields into the text boxes and uses the stock code and transaction type for the service query.
''' Load selects every row and refreshes a custom total that counts only selected rows; each
''' selection change recomputes that total. Allocate joins the selected qStkTrnID values with commas
''' into m_sResult, which the caller reads through GetResult after the form closes.
''' </summary>
Public Class FormRSPoolOrderAllocationList
    Dim m_sTranType As String = ""
    Dim m_sStockCode As String = ""
    Dim m_sStockName As String = ""
    Dim m_sResult As String = ""
    ''' <summary>
    ''' Running total for the custom summary, reset at the start of each summary pass and increased
    ''' only by selected rows.
    ''' </summary>
    Dim dSumQuantity As Double = 0


    Public Sub Set_Parameters(v_sTranType As String, v_sStockCode As String, v_sStockName As String)
        Try
            m_sTranType = v_sTranType
            m_sStockCode = v_sStockCode
            m_sStockName = v_sStockName
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Public Function GetResult() As String
        Try
            Return m_sResult
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub Initial()
        Try
            TxtTranType.Text = m_sTranType
            TxtStockCode.Text = m_sStockCode
            TxtStockName.Text = m_sStockName
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRSPoolOrderAllocationList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initial()
            Dim v_sTransactionType As String

            ' "BUY" maps to code SP; any other value, including an empty one, maps to SS.
            If m_sTranType = "BUY" Then
                v_sTransactionType = "SP"
            Else
                v_sTransactionType = "SS"
            End If

            Dim v_dsPositionTrn As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            v_dsPositionTrn = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtPositionTrnPoolAllocationList(m_sStockCode, v_sTransactionType)

            ' Clearing the source first makes the grid drop its old binding before the new table
            ' is attached.
            GridTranList.DataSource = Nothing
            GridTranList.DataSource = v_dsPositionTrn
            GvTranList.BestFitColumns()
            ' All rows start selected, so the first total covers the whole list.
            GvTranList.SelectAll()
            GvTranList.UpdateTotalSummary()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GvTranList_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GvTranList.CustomSummaryCalculate

        Try
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                dSumQuantity = 0
            End If

            ' With quantities 100, 50 and 30 and only the first two rows selected, the pass adds
            ' up to 150.
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate AndAlso GvTranList.IsRowSelected(e.RowHandle) Then
                dSumQuantity += CDec(e.FieldValue)
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                e.TotalValue = dSumQuantity
                ' sender is typed Object, so this call is resolved at run time.
                sender.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GvTranList_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GvTranList.SelectionChanged
        Try
            GvTranList.UpdateTotalSummary()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnAllocate_Click(sender As Object, e As EventArgs) Handles BtnAllocate.Click
        Try
            Dim v_iHandles() As Integer
            v_iHandles = GvTranList.GetSelectedRows()

            For Each v_iRow As Integer In v_iHandles
                ' Group rows have negative handles and hold no transaction ID, so they are
                ' skipped.
                If v_iRow > -1 Then
                    ' The first ID is written without a leading comma; IDs 12 and 15 give "12,15".
                    If m_sResult.Length = 0 Then
                        m_sResult = GvTranList.GetRowCellValue(v_iRow, "qStkTrnID").ToString
                    Else
                        m_sResult = m_sResult + "," + GvTranList.GetRowCellValue(v_iRow, "qStkTrnID").ToString
                    End If
                End If
            Next

            ' If no data row is selected, GetResult returns an empty string to the caller.
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
