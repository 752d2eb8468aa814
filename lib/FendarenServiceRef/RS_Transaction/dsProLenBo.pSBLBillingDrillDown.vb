' Stand-in for the pSBLBillingDrillDown table of the typed dataset dsProLenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class dsProLenBo

        ''' <summary>
        ''' Five columns: a Decimal DailyInterest with its InterestDate, plus the qFundCode,
        ''' qMasterID and qStockCode strings that SBLBillingAmountTrn also carries.
        ''' </summary>
        Public Class pSBLBillingDrillDownDataTable
            Inherits FendarenDataTable(Of pSBLBillingDrillDownRow)

            Public Sub New()
                MyBase.New("pSBLBillingDrillDown", "DailyInterest", GetType(Decimal), "InterestDate", GetType(DateTime), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpSBLBillingDrillDownRow() As pSBLBillingDrillDownRow
                ' The row comes back detached and joins the table only once passed to Rows.Add.
                ' The cast fails with InvalidCastException for any other row type.
                Return CType(NewRow(), pSBLBillingDrillDownRow)
            End Function
        End Class

        Public Class pSBLBillingDrillDownRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
