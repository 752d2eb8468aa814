' Stand-in for the sp_GetReverseRepoBondView table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class sp_GetReverseRepoBondViewDataTable
            Inherits FendarenDataTable(Of sp_GetReverseRepoBondViewRow)

            Public Sub New()
                ' Ten name/type pairs span this line and the next. The row class defines no
                ' properties, so values such as MarketValueSC, or the Date columns PurchaseDate
                ' and MaturityDate, are read by name through the row indexer.
                MyBase.New("sp_GetReverseRepoBondView", "UnitFaceValue", GetType(Decimal), "sendFreezeUnit", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "qInvType", GetType(String),
                           "PurchaseDate", GetType(Date), "MaturityDate", GetType(Date), "MarketPrice", GetType(Decimal), "MarketValueSC", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Returns a detached row, which Rows.Add attaches.
            ''' </summary>
            Public Function Newsp_GetReverseRepoBondViewRow() As sp_GetReverseRepoBondViewRow
                Return CType(NewRow(), sp_GetReverseRepoBondViewRow)
            End Function
        End Class

        Public Class sp_GetReverseRepoBondViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows are obtained from the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
