' Stand-in for the pBoCshOmnibusFundsSelect table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshOmnibusFundsSelectDataTable
            Inherits FendarenDataTable(Of pBoCshOmnibusFundsSelectRow)

            Public Sub New()
                MyBase.New("pBoCshOmnibusFundsSelect", "Approved", GetType(String), "Breach", GetType(String), "CashLeft", GetType(String), "CheckExist", GetType(String), "Group", GetType(String), "Injection", GetType(String), "New", GetType(String), "Notes", GetType(String), "PaymentEntity", GetType(String), "Placed", GetType(String), "Remarks", GetType(String), "Total", GetType(Decimal), "TotalCashAvailable", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewpBoCshOmnibusFundsSelectRow() As pBoCshOmnibusFundsSelectRow
                Return CType(NewRow(), pBoCshOmnibusFundsSelectRow)
            End Function
        End Class

        Public Class pBoCshOmnibusFundsSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
