' Shows the RTC order list for one stock. The caller passes the stock code and name through
' SetStock before the form loads. On load, a non-empty code fills the text boxes, and FillGrid
' binds the service's rows to the grid. The detail button opens a modal details form for the same
' code. Each method sends exceptions to "PresentationPolicy" and rethrows when it returns True.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class FormRSRTCOrderList
    Dim m_sStockCode As String = ""
    Dim m_sStockName As String = ""

    ''' <summary>
    ''' This only stores the values, so it must run before Load, which reads them once.
    ''' </summary>
    Public Sub SetStock(ByVal v_sStockCode As String, ByVal v_sStockName As String)
        Try
            m_sStockCode = v_sStockCode
            m_sStockName = v_sStockName
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRSRTCOrderList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If m_sStockCode.Length > 0 Then
                TxtStockCode.Text = m_sStockCode
                TxtStockName.Text = m_sStockName
                FillGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FillGrid()
        Try
            If m_sStockCode.Length > 0 Then
                Dim dt As New RS_RadarStock.DsProEqtFo.RTCOrderListDataTable
                dt = FendarenServices.RadarStockService.GetRTCOrderList(m_sStockCode)
                ' Clearing the source drops the old binding before the new table is set.
                GridData.DataSource = Nothing
                GridData.DataSource = dt
            End If

            ' This runs even when no code is set, sizing columns to whatever is bound.
            GvData.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnStockDetail_Click(sender As Object, e As EventArgs) Handles BtnStockDetail.Click
        Try
            Using oForm As New FormStockDetails
                ' This handler has no guard, so an empty code is passed on as is.
                oForm.Set_Stock(m_sStockCode)
                oForm.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
