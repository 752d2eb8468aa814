' Stand-in for the pBoCshOmnibusFundsSelect table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshOmnibusFundsSelectDataTable
            Inherits FendarenDataTable(Of pBoCshOmnibusFundsSelectRow)

            Public Sub New()
                ' Declares two String columns, PaymentEntity and qFundCode.
                ' pBoCshOmnibusFundsSelectRow defines no properties, so both columns are accessed
                ' by name through the row indexer.
                MyBase.New("pBoCshOmnibusFundsSelect", "PaymentEntity", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row that must be attached with Rows.Add.
            ''' </summary>
            Public Function NewpBoCshOmnibusFundsSelectRow() As pBoCshOmnibusFundsSelectRow
                Return CType(NewRow(), pBoCshOmnibusFundsSelectRow)
            End Function
        End Class

        Public Class pBoCshOmnibusFundsSelectRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is reachable only within the assembly, so rows are created through
            ''' the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
