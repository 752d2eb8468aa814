' Stand-in for the pvBoAAAPositionMstHstSelectIncompleteValList table of the typed dataset DsProGenUp (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Fourteen columns. Only the two leading date columns, HistoryDate and MarketValueDate,
        ''' have typed properties, and the other twelve are reached by name.
        ''' </summary>
        Public Class pvBoAAAPositionMstHstSelectIncompleteValListDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionMstHstSelectIncompleteValListRow)

            Public Sub New()
                ' ExchgRate and UnitFaceValue are Decimal, while AccruedInterest, MarketValueFC
                ' and MarketValueSC are String, so those three amounts come back as text.
                MyBase.New("pvBoAAAPositionMstHstSelectIncompleteValList", "HistoryDate", GetType(DateTime), "MarketValueDate", GetType(DateTime), "AccruedInterest", GetType(String), "CheckType", GetType(String), "CloseCycle", GetType(String), "ExchgRate", GetType(Decimal), "MarketValueFC", GetType(String), "MarketValueSC", GetType(String), "PriceCurr", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionMstHstSelectIncompleteValListRow() As pvBoAAAPositionMstHstSelectIncompleteValListRow
                ' The cast relies on the base table building
                ' pvBoAAAPositionMstHstSelectIncompleteValListRow instances. Any other row class
                ' would throw InvalidCastException.
                Return CType(NewRow(), pvBoAAAPositionMstHstSelectIncompleteValListRow)
            End Function
        End Class

        Public Class pvBoAAAPositionMstHstSelectIncompleteValListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property HistoryDate As Date
                Get
                    ' Reads through GetValue(Of Date). The column is declared DateTime, which is
                    ' the same type.
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
                End Set
            End Property

            Public Property MarketValueDate As Date
                Get
                    ' MarketValueDate is a separate DateTime column from HistoryDate, and each
                    ' property reads and writes only its own column name.
                    Return GetValue(Of Date)("MarketValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("MarketValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
