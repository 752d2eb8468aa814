' Stand-in for the pBoEqtEvtDeclareTrnLookUp table of the typed dataset DsProEqtBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProEqtBo

        Public Class pBoEqtEvtDeclareTrnLookUpDataTable
            Inherits FendarenDataTable(Of pBoEqtEvtDeclareTrnLookUpRow)

            Public Sub New()
                ' Three of the four columns, ExecuteDate, qEvtDeclareID and qStockCode, share name
                ' and type with BoEqtEvtDeclareTrn, and StockName is added. With no row
                ' properties, access is by column name only.
                MyBase.New("pBoEqtEvtDeclareTrnLookUp", "ExecuteDate", GetType(DateTime), "StockName", GetType(String), "qEvtDeclareID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpBoEqtEvtDeclareTrnLookUpRow() As pBoEqtEvtDeclareTrnLookUpRow
                ' This throws InvalidCastException if NewRow returns anything other than a
                ' pBoEqtEvtDeclareTrnLookUpRow.
                Return CType(NewRow(), pBoEqtEvtDeclareTrnLookUpRow)
            End Function
        End Class

        Public Class pBoEqtEvtDeclareTrnLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
