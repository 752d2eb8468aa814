' Stand-in for the _AgentPaymentTrn table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentPaymentTrnDataTable
            Inherits FendarenDataTable(Of _AgentPaymentTrnRow)

            Public Sub New()
                ' The base constructor receives the table name, then alternating column names and
                ' their types; an added or removed argument shifts every later pair.
                MyBase.New("_AgentPaymentTrn", "Amount", GetType(Decimal), "CloseDate", GetType(DateTime), "Currency", GetType(String), "NetAmount", GetType(Decimal), "PaymentDate", GetType(DateTime), "PaymentRef", GetType(String), "Tax", GetType(String), "TaxRate", GetType(Decimal), "VoucherNo", GetType(String), "qAgentCode", GetType(String), "qBankAccount", GetType(String), "qTranID", GetType(String))
            End Sub

            ''' <summary>
            ''' The CType cast throws InvalidCastException unless NewRow returns an
            ''' _AgentPaymentTrnRow.
            ''' </summary>
            Public Function New_AgentPaymentTrnRow() As _AgentPaymentTrnRow
                Return CType(NewRow(), _AgentPaymentTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so the twelve columns are reached only by their name
        ''' strings.
        ''' </summary>
        Public Class _AgentPaymentTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
