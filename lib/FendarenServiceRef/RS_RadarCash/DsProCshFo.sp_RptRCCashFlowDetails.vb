' Stand-in for the sp_RptRCCashFlowDetails table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with 12 columns, of which the row class exposes only qCPCode.
        ''' </summary>
        Public Class sp_RptRCCashFlowDetailsDataTable
            Inherits FendarenDataTable(Of sp_RptRCCashFlowDetailsRow)

            Public Sub New()
                ' The balance columns (ActualBankBalance, ClosingBankBalance,
                ' EffectiveBankBalance, GLBankBalance) are Decimal. AdditionalCash, CapitalInOut,
                ' CashAvailable, Inflow, Outflow and TotalPlacement are String and need parsing
                ' before they can be added to a balance.
                MyBase.New("sp_RptRCCashFlowDetails", "qCPCode", GetType(String), "ActualBankBalance", GetType(Decimal), "AdditionalCash", GetType(String), "CapitalInOut", GetType(String), "CashAvailable", GetType(String), "ClosingBankBalance", GetType(Decimal), "EffectiveBankBalance", GetType(Decimal), "GLBankBalance", GetType(Decimal), "Inflow", GetType(String), "Outflow", GetType(String), "TotalPlacement", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_RptRCCashFlowDetailsRow() As sp_RptRCCashFlowDetailsRow
                Return CType(NewRow(), sp_RptRCCashFlowDetailsRow)
            End Function
        End Class

        ''' <summary>
        ''' Other columns, such as ClosingBankBalance, are reached by name through the indexer.
        ''' </summary>
        Public Class sp_RptRCCashFlowDetailsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter passes String to GetValue, matching the type the constructor declares for
            ''' qCPCode.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
