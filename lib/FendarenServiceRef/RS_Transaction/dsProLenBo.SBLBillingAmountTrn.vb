' Stand-in for the SBLBillingAmountTrn table of the typed dataset dsProLenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class dsProLenBo

        ''' <summary>
        ''' A sixteen-column table. The same column names appear in v_BoAAAPositionTrnXtra, but
        ''' there CshRollOverFlag is Int32 rather than the String declared here.
        ''' </summary>
        Public Class SBLBillingAmountTrnDataTable
            Inherits FendarenDataTable(Of SBLBillingAmountTrnRow)

            Public Sub New()
                ' After the table name, the arguments alternate: each column name is followed by
                ' its GetType.
                MyBase.New("SBLBillingAmountTrn", "AccDate", GetType(DateTime), "BillingAmt", GetType(Decimal), "CshRollOverFlag", GetType(String), "CurrExchgRate", GetType(Decimal), "MaturityDate", GetType(DateTime), "MonthEndDate", GetType(DateTime), "Remarks", GetType(String), "RevDate", GetType(DateTime), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TranExpenses", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewSBLBillingAmountTrnRow() As SBLBillingAmountTrnRow
                ' NewRow returns a detached row that is not in Rows until it is added. CType
                ' throws InvalidCastException if that row is not an SBLBillingAmountTrnRow.
                Return CType(NewRow(), SBLBillingAmountTrnRow)
            End Function
        End Class

        Public Class SBLBillingAmountTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
