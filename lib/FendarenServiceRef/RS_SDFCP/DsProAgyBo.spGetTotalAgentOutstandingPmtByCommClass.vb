' Stand-in for the spGetTotalAgentOutstandingPmtByCommClass table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Fourteen-column table with no typed row properties.
        ''' </summary>
        Public Class spGetTotalAgentOutstandingPmtByCommClassDataTable
            Inherits FendarenDataTable(Of spGetTotalAgentOutstandingPmtByCommClassRow)

            Public Sub New()
                ' GrossAmtPayable, NetAmtPayable, TaxAmt and WTHRate are Decimal, and CloseDate is
                ' DateTime. PayFlag and SelectFlag are String columns, not Boolean or Int32, so
                ' tests on them compare text.
                MyBase.New("spGetTotalAgentOutstandingPmtByCommClass", "AgentName", GetType(String), "CoBankAccNo", GetType(String), "Currency", GetType(String), "GrossAmtPayable", GetType(Decimal), "NetAmtPayable", GetType(Decimal), "PayFlag", GetType(String), "PaymentRef", GetType(String), "PaymentStatus", GetType(String), "SelectFlag", GetType(String), "TaxAmt", GetType(Decimal), "WTHRate", GetType(Decimal), "qAgentCode", GetType(String), "CloseDate", GetType(DateTime), "CommType", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row, which joins the table only after Rows.Add.
            ''' </summary>
            Public Function NewspGetTotalAgentOutstandingPmtByCommClassRow() As spGetTotalAgentOutstandingPmtByCommClassRow
                Return CType(NewRow(), spGetTotalAgentOutstandingPmtByCommClassRow)
            End Function
        End Class

        Public Class spGetTotalAgentOutstandingPmtByCommClassRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend, and the DataRowBuilder comes from the table's own row
            ''' creation.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
