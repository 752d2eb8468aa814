' Shows a grid of limit breach details for an order and colours cells that pass a threshold or
' rule maximum. Before the form loads, a caller stores either an existing breach table through
' SetDataTable or transaction figures through SetTransactionDetails. On load the form chooses rows
' by product type and row count. It either reuses the given table or asks LimitEngineService to
' build one, then binds the result to the grid for highlighting.
Imports FendarenServiceRef.FendarenServices

Public Class FormBreachDetails
    ''' <summary>
    ''' Starts empty, so if SetDataTable is never called, load takes the transaction path.
    ''' </summary>
    Dim m_SourceTable As New DataTable
    Dim m_ResultTable As New DataTable
    Dim m_strFundCode As String
    Dim m_strStockCode As String
    Dim m_dTranAmout As Double
    Dim m_strTranMode As String
    Dim m_strOrderAllo As String
    Dim m_strProductType As String
    Dim m_iSettleLeg As Integer

#Region "Public Function"

    ''' <summary>
    ''' Call before the form loads; the table given here may be bound to the grid as is.
    ''' </summary>
    Public Sub SetDataTable(ByVal v_DT As DataTable, ByVal v_strProductType As String, ByVal v_strStockCode As String, _
                            ByVal v_strTranMode As String, ByVal v_strOrderAllo As String, ByVal v_iSettleLeg As Integer)
        Try
            m_SourceTable = v_DT
            m_strProductType = v_strProductType
            m_strStockCode = v_strStockCode
            m_strTranMode = v_strTranMode
            m_strOrderAllo = v_strOrderAllo
            m_iSettleLeg = v_iSettleLeg
        Catch ex As Exception
            ' The PresentationPolicy decides the outcome: rethrow when it returns True, otherwise
            ' the error is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fund code and amount are read only on the transaction path; without this call they stay
    ''' Nothing and zero.
    ''' </summary>
    Public Sub SetTransactionDetails(ByVal v_strFundCode As String, ByVal v_strStockCode As String, ByVal v_dTranAmount As Double, _
                                ByVal v_strTranMode As String, ByVal v_strOrderAllo As String, ByVal v_iSettleLeg As Integer)
        Try
            m_strFundCode = v_strFundCode
            m_strStockCode = v_strStockCode
            m_dTranAmout = v_dTranAmount
            m_strTranMode = v_strTranMode
            m_strOrderAllo = v_strOrderAllo
            m_iSettleLeg = v_iSettleLeg
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

#Region "Apply UIText"


    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_BreachDetails

        LblTitle.Text = MYLanguage.Str_ListOfBreachDetails
        GvColCode.Caption = MYLanguage.Col_Code
        GvColAttribute.Caption = MYLanguage.Col_Attribute
        GvColName.Caption = MYLanguage.Col_Name
        GvColLimitType.Caption = MYLanguage.Col_LimitType
        GvColQuantity.Caption = MYLanguage.Col_OrderUsed
        GvColRuleMax.Caption = MYLanguage.Col_RuleMax
        GvColThreshold.Caption = MYLanguage.Col_Threshold
    End Sub

#End Region

#Region "Events"

    Private Sub FormRadarStockBreachDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()

            If m_SourceTable.Rows.Count > 0 Then

                ' Any other product type with rows leaves the result as the empty table, so the
                ' grid shows no rows.
                If m_strProductType = "EQT" Or m_strProductType = "CSH" Then
                    m_ResultTable = m_SourceTable
                ElseIf m_strProductType = "BND" Then
                    ' Bond rows are not shown directly; the service derives the details from them
                    ' and the stored order settings.
                    m_ResultTable = FendarenServiceRef.FendarenServices.LimitEngineService.GetBreachDetails_DataTable(m_SourceTable, m_strStockCode, m_strTranMode, m_strOrderAllo, m_iSettleLeg, "")
                End If
            Else
                'If m_SourceTable was empty m_strProductType = "EQT" then no BreachDetails, but... m_strProductType = "CSH" need to RunAlgo
                If m_strProductType = "CSH" Then
                    m_ResultTable = FendarenServiceRef.FendarenServices.LimitEngineService.GetBreachDetails_Transaction(m_strFundCode, m_strStockCode, m_dTranAmout, _
                                                                                                  m_strTranMode, m_strOrderAllo, m_iSettleLeg, 0, "")
                Else
                    ' Same call as the cash branch except the seventh argument is 1 instead of 0.
                    m_ResultTable = FendarenServiceRef.FendarenServices.LimitEngineService.GetBreachDetails_Transaction(m_strFundCode, m_strStockCode, m_dTranAmout, _
                                                                                                  m_strTranMode, m_strOrderAllo, m_iSettleLeg, 1, "")
                End If
            End If

            ' Binding after the branches gives the grid a table on every path, including an
            ' unmatched product type.
            GridBreachDetail.DataSource = m_ResultTable
            GridView.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_CustomDrawCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            ' All three values are read for every drawn cell, though only the Threshold and
            ' RuleMax columns use them.
            Dim dOrderAmount As Double = GridView.GetRowCellValue(e.RowHandle, "OrderAmount")
            Dim dRuleMax As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
            Dim dThreshold As Double = GridView.GetRowCellValue(e.RowHandle, "Threshold")
            If e.Column.FieldName = "Threshold" Then
                ' Marks a warning between the two limits: OrderAmount 90, Threshold 80, RuleMax
                ' 100 turns orange, while 120 skips this since it exceeds RuleMax.
                If Not dOrderAmount > dRuleMax AndAlso dOrderAmount > dThreshold Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

            If e.Column.FieldName = "RuleMax" Then
                ' OrderAmount 120 against RuleMax 100 colours this cell; 100 against 100 does not,
                ' as the test is strictly greater.
                If dOrderAmount > dRuleMax Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
