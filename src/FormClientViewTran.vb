''' <summary>
''' Shows transaction rows for a fund, stock, agent and product filter in a grid and can export them
''' to an Excel file. The caller sets the four filter codes through the Set methods before the form
''' loads, because Load queries the transaction service with whatever codes are stored at that
''' moment. The export button re-runs the same query, rebinds the grid, then offers a save dialog
''' with a file name built from the codes. Exceptions in the event handlers and setters go to the
''' "PresentationPolicy" exception policy and are rethrown only when it says so.
''' </summary>
Public Class FormClientViewTran
    ''' <summary>
    ''' The four codes default to empty strings and are passed unchanged to the service query in the
    ''' order fund, agent, stock, product.
    ''' </summary>
    Dim m_FundCode As String = ""
    Dim m_StockCode As String = ""
    Dim m_AgentCode As String = ""
    Dim m_ProductCode As String = ""
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            BtnExport.Text = .Btn_Export
            Me.Text = .Str_TransactionListing
        End With
    End Sub

    Private Sub FormClientViewTran_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadIntoGrid()

        Catch ex As Exception
            ' When the policy does not ask for a rethrow, the error is absorbed here and the grid
            ' keeps whatever it showed before.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Public Sub SetFundCode(ByVal v_Code As String)
        Try
            m_FundCode = v_Code


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub SetStockCode(ByVal v_StockCode As String)
        Try
            m_StockCode = v_StockCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub SetAgentCode(ByVal v_AgentCode As String)
        Try
            m_AgentCode = v_AgentCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub SetProductCode(ByVal v_ProductCode As String)
        Try
            m_ProductCode = v_ProductCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Being public, this can be called again after the codes change. It has no exception handling
    ''' of its own, so service errors reach the caller.
    ''' </summary>
    Public Sub LoadIntoGrid()
        Dim dtProgen As New FendarenServiceRef.RS_Transaction.DsProGenBo.sp_ClientViewTransDataTable


        dtProgen = FendarenServiceRef.FendarenServices.TransactionService.GetClientViewTrans(m_FundCode, m_AgentCode, m_StockCode, m_ProductCode)
        grdHoldingDetail.DataSource = dtProgen
        grdHoldingDetail.Refresh()
        ' Column widths are fitted after binding so that they match the new rows.
        grdHoldingDetailView.BestFitColumns()
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            Dim dtProgen As New FendarenServiceRef.RS_Transaction.DsProGenBo.sp_ClientViewTransDataTable


            ' The query is repeated so that the export reflects current data rather than the rows
            ' fetched at load.
            dtProgen = FendarenServiceRef.FendarenServices.TransactionService.GetClientViewTrans(m_FundCode, m_AgentCode, m_StockCode, m_ProductCode)
            grdHoldingDetail.DataSource = dtProgen
            grdHoldingDetail.Refresh()
            Dim dialog As New SaveFileDialog
            dialog.Filter = "Excel file|*.xls"

            ' For example, fund "F1", stock "S2" and agent " N/A " give "F1_S2_NA". The agent
            ' comparison trims, but any other agent code is used untrimmed.
            dialog.FileName = m_FundCode & "_" & m_StockCode & "_" & If(Trim(m_AgentCode) = "N/A", "NA", m_AgentCode)
            With dialog
                ' Cancelling the dialog or leaving the name empty skips the export.
                If .ShowDialog() = DialogResult.OK AndAlso .FileName <> "" Then
                    grdHoldingDetail.ExportToXls(.FileName)
                End If
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
