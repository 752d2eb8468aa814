' Shows a grid of equity orders for one stock and lets the user pick one by double-clicking a row.
' The caller sets the stock code and list mode through the setters before the form loads. On load,
' the list mode selects which service query fills the grid. A double-click stores the focused
' row's first-column text and closes the form, and the caller then reads that text with GetResult.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenMultilingual

Public Class FormRadarStockOrderList

    ''' <summary>
    ''' Read only once, in the Load handler, so it must be set before the form is shown; a change
    ''' made after loading does not refresh the grid.
    ''' </summary>
    Private m_StockCode As String = ""
    ''' <summary>
    ''' Left as Nothing until a double-click, so GetResult returns Nothing when the form is closed
    ''' any other way.
    ''' </summary>
    Private m_SelectedOrderGrpID As String
    Private m_CPCode As String = ""
    Private m_ListMode As String = ""
    Private m_TrnCode As String = ""

    Private Sub ApplyUIText()
        GvColBroker.Caption = MYLanguage.Col_Brokers
        GvColOrderGrpID.Caption = MYLanguage.Col_OrderGrpId
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColTrnCode.Caption = MYLanguage.Col_TranCode
        GvColTradeDate.Caption = MYLanguage.Col_TradeDate
        GvColSettleDate.Caption = MYLanguage.Col_SettlementDate
        GvColOrderQuantity.Caption = MYLanguage.Col_QuantityOrder
        GvColOrderPrice.Caption = MYLanguage.Col_PriceOrder
        GvColAlloQty.Caption = MYLanguage.Col_QuantityAllo
        GvColAlloPrice.Caption = MYLanguage.Col_PriceAllo
        GvColRemark.Caption = MYLanguage.Col_Remarks
        GvColDealer.Caption = MYLanguage.Col_Dealer
        Me.Text = MYLanguage.Str_List
        LblTitle.Text = MYLanguage.Str_ListOfOrders
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Public Sub SetStockCode(v_strStockCode As String)
        Try
            m_StockCode = v_strStockCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub SetCPCode(v_strCPCode As String)
        Try
            m_CPCode = v_strCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub SetTrnCode(v_strTrnCode As String)
        Try
            m_TrnCode = v_strTrnCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Load matches only "Cancellation", "Amendment" and "ReAllocation" exactly; any other value,
    ''' including the empty default, falls through to the allocation query.
    ''' </summary>
    Public Sub SetListMode(v_strListMode As String)
        Try
            m_ListMode = v_strListMode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dgvOrderList_DoubleClick(sender As Object, e As EventArgs) Handles GridOrderList.DoubleClick
        Try
            ' Uses the field bound to the first grid column, whatever that column is, and reads
            ' its display text rather than the raw cell value.
            m_SelectedOrderGrpID = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, GridView.Columns(0).FieldName)
            ' VB treats Nothing as equal to "", so an empty cell keeps the form open and the user
            ' can pick another row.
            If m_SelectedOrderGrpID <> "" Then
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRadarStockOrderList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Every branch below replaces this empty table, so it only fixes the variable's type.
            Dim dtOrderList As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

            If m_ListMode = "Cancellation" Then
                dtOrderList = FendarenServices.RadarStockService.GetFoEqtOrderDataByCancellation_CD(m_StockCode)
            ElseIf m_ListMode = "Amendment" Then
                dtOrderList = FendarenServices.RadarStockService.GetFoEqtOrderDataByAmendment_CD(m_StockCode)
            ElseIf m_ListMode = "ReAllocation" Then
                dtOrderList = FendarenServices.RadarStockService.GetFoEqtOrderDataByReAllocation_CD(m_StockCode)
            Else
                dtOrderList = FendarenServices.RadarStockService.GetFoEqtOrderDataByStockCode_Allo_CD(m_StockCode)
            End If

            GridOrderList.DataSource = dtOrderList
            ' Resizes the columns to fit the data that was just loaded.
            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Function GetResult() As String
        Try
            Return m_SelectedOrderGrpID
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
        ' Reached only when the policy handles the exception without rethrowing it.
        Return "0"
    End Function

End Class
