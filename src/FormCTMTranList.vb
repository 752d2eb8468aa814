''' <summary>
''' Shows a grid of position transactions for one broker BIC, trade date and cycle. The constructor
''' sets localized column captions, and Set_Para must be called before the form loads, because the
''' Load handler reads those three fields to query the matching engine service and bind the result
''' to the grid.
''' </summary>
Public Class FormCTMTranList
    Dim m_sBrokerBIC As String
    Dim m_dtTradeDate As Date
    Dim m_iCycle As Integer

    Public Sub New()
        InitializeComponent()

        gvColBrokerBIC.Caption = MYLanguage.Col_BrokerBIC
        gvColqTrnCode.Caption = MYLanguage.Col_TranCode
        gvColqStockCode.Caption = MYLanguage.Col_StockCode
        gvColTradeDate.Caption = MYLanguage.Col_TradeDate
        gvColSettleDate.Caption = MYLanguage.Col_SettleDate
        gvColDealPrice.Caption = MYLanguage.Col_Price
        gvColSettCurrency.Caption = MYLanguage.Col_Currency
        gvColAllocationQuantity.Caption = MYLanguage.Col_Quantity
        gvColAllocationGrossProceed.Caption = MYLanguage.Col_GrossProceed
        gvColAllocationNetProceed.Caption = MYLanguage.Col_NetProceed
        gvColAllocationCommission.Caption = MYLanguage.Col_Brokerage
        gvColClearingFee.Caption = MYLanguage.Col_ClearingFee
        gvColStampDuty.Caption = MYLanguage.Col_StampDuty
        gvColGST.Caption = MYLanguage.Col_SSTAmt
    End Sub

    ''' <summary>
    ''' The stored values are read only in the Load handler, so changing them after the form is
    ''' shown has no effect.
    ''' </summary>
    Public Sub Set_Para(v_sBrokerBIC As String, v_dtTradeDate As Date, v_iCycle As Integer)
        m_sBrokerBIC = v_sBrokerBIC
        m_dtTradeDate = v_dtTradeDate
        m_iCycle = v_iCycle
    End Sub

    Private Sub FormCTMTranList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Text = m_sBrokerBIC + " - " + m_dtTradeDate.Date.ToString
            LblSubTitle.Text = m_sBrokerBIC + " - " + m_dtTradeDate.Date.ToString

            Dim dsData As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
            dsData = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(m_sBrokerBIC, m_dtTradeDate, m_iCycle)

            GridTran.DataSource = Nothing
            GridTran.DataSource = dsData
            ' Column widths are fitted to the loaded rows, so this call must follow the data
            ' binding.
            GridViewTran.BestFitColumns()

        Catch ex As Exception
            ' If the policy asks for a rethrow, the error propagates; otherwise it is swallowed
            ' and the grid stays unbound.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
