' Stand-in for the pBoCshOmnibusGroupSelect table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshOmnibusGroupSelectDataTable
            Inherits FendarenDataTable(Of pBoCshOmnibusGroupSelectRow)

            Public Sub New()
                MyBase.New("pBoCshOmnibusGroupSelect", "PaymentEntity", GetType(String), "Adjustment", GetType(String), "Balance", GetType(Decimal), "Breach", GetType(String), "CPCode", GetType(String), "CashLeft", GetType(String), "CashType", GetType(String), "Currency", GetType(String), "DatePlaced", GetType(DateTime), "FIDealer", GetType(String), "Group", GetType(String), "Injection", GetType(String), "Interest", GetType(Decimal), "Maturity", GetType(String), "New", GetType(String), "Principle", GetType(String), "Rate", GetType(Decimal), "Selection", GetType(String), "Tenure", GetType(String), "TopUp", GetType(String), "Total", GetType(Decimal), "TotalCashAvailable", GetType(String), "qBankAccNo", GetType(String), "qIssuerCode", GetType(String), "qIssuerGrpCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpBoCshOmnibusGroupSelectRow() As pBoCshOmnibusGroupSelectRow
                Return CType(NewRow(), pBoCshOmnibusGroupSelectRow)
            End Function
        End Class

        Public Class pBoCshOmnibusGroupSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
