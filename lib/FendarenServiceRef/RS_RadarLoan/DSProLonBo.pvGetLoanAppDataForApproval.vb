' Stand-in for the pvGetLoanAppDataForApproval table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        Public Class pvGetLoanAppDataForApprovalDataTable
            Inherits FendarenDataTable(Of pvGetLoanAppDataForApprovalRow)

            Public Sub New()
                ' Twelve name/type pairs follow the table name, but the row class below gives a
                ' property to Status alone. The other eleven, such as AppDate and LoanAmount, are
                ' reached through the row's string indexer with the names spelled exactly as here.
                MyBase.New("pvGetLoanAppDataForApproval", "Status", GetType(String), "AppDate", GetType(DateTime), "Approve", GetType(String), "BorrowerName", GetType(String), "Edit", GetType(String), "LoanAmount", GetType(Decimal), "LoanPurpose", GetType(String), "Reject", GetType(String), "StatusDesc", GetType(String), "qBorrowerCode", GetType(String), "qCurrencyCode", GetType(String), "qLoanAccCode", GetType(String))
            End Sub

            Public Function NewpvGetLoanAppDataForApprovalRow() As pvGetLoanAppDataForApprovalRow
                ' This is the same cast as in the other typed tables, and it throws
                ' InvalidCastException if the base returns a row of another class.
                Return CType(NewRow(), pvGetLoanAppDataForApprovalRow)
            End Function
        End Class

        Public Class pvGetLoanAppDataForApprovalRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
