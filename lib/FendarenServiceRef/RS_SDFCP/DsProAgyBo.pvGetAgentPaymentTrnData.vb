' Stand-in for the pvGetAgentPaymentTrnData table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Fourteen-column table whose row class declares no properties, so columns are used by
        ''' name.
        ''' </summary>
        Public Class pvGetAgentPaymentTrnDataDataTable
            Inherits FendarenDataTable(Of pvGetAgentPaymentTrnDataRow)

            Public Sub New()
                ' Tax is a String column while TaxRate, Amount and NetAmount are Decimal, and
                ' CloseDate and PaymentDate are DateTime. A value written by name is converted to
                ' the column type or rejected.
                MyBase.New("pvGetAgentPaymentTrnData", "AgentName", GetType(String), "Amount", GetType(Decimal), "CloseDate", GetType(DateTime), "CoBankAccount", GetType(String), "Currency", GetType(String), "NetAmount", GetType(Decimal), "PaymentDate", GetType(DateTime), "PaymentRef", GetType(String), "Tax", GetType(String), "TaxRate", GetType(Decimal), "VoucherNo", GetType(String), "qAgentCode", GetType(String), "qBankAccount", GetType(String), "qTranID", GetType(String))
            End Sub

            ''' <summary>
            ''' The row stays detached until added to Rows.
            ''' </summary>
            Public Function NewpvGetAgentPaymentTrnDataRow() As pvGetAgentPaymentTrnDataRow
                Return CType(NewRow(), pvGetAgentPaymentTrnDataRow)
            End Function
        End Class

        Public Class pvGetAgentPaymentTrnDataRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
