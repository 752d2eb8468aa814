' Stand-in for the v_BoAAAPositionTrnXtra table of the typed dataset dsProLenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class dsProLenBo

        ''' <summary>
        ''' Same sixteen column names as SBLBillingAmountTrn, but CshRollOverFlag is listed first
        ''' and is Int32 here instead of String.
        ''' </summary>
        Public Class v_BoAAAPositionTrnXtraDataTable
            Inherits FendarenDataTable(Of v_BoAAAPositionTrnXtraRow)

            Public Sub New()
                MyBase.New("v_BoAAAPositionTrnXtra", "CshRollOverFlag", GetType(Int32), "AccDate", GetType(DateTime), "BillingAmt", GetType(Decimal), "CurrExchgRate", GetType(Decimal), "MaturityDate", GetType(DateTime), "MonthEndDate", GetType(DateTime), "Remarks", GetType(String), "RevDate", GetType(DateTime), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TranExpenses", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function Newv_BoAAAPositionTrnXtraRow() As v_BoAAAPositionTrnXtraRow
                Return CType(NewRow(), v_BoAAAPositionTrnXtraRow)
            End Function
        End Class

        Public Class v_BoAAAPositionTrnXtraRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The only typed accessor on this row. Its Integer matches the Int32 column because
            ''' VB's Integer is System.Int32.
            ''' </summary>
            Public Property CshRollOverFlag As Integer
                Get
                    Return GetValue(Of Integer)("CshRollOverFlag")
                End Get
                Set(ByVal value As Integer)
                    ' On a row already in a table, assigning through the indexer raises
                    ' ColumnChanging and ColumnChanged and marks an Unchanged row Modified. A
                    ' detached row stays Detached.
                    Me("CshRollOverFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
