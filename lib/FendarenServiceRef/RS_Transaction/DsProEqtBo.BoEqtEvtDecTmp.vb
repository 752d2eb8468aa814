' Stand-in for the BoEqtEvtDecTmp table of the typed dataset DsProEqtBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProEqtBo

        Public Class BoEqtEvtDecTmpDataTable
            Inherits FendarenDataTable(Of BoEqtEvtDecTmpRow)

            Public Sub New()
                ' In the order the announcement list reads them by position (event, stock, ex, declare and pay
                ' dates, remarks); the list adds its own Delete column.
                MyBase.New("BoEqtEvtDecTmp", "qEvtID", GetType(String), "qStockCode", GetType(String), "ExDate", GetType(DateTime), "DeclareDate", GetType(DateTime), "PayDate", GetType(DateTime), "Description", GetType(String))
            End Sub

            Public Function NewBoEqtEvtDecTmpRow() As BoEqtEvtDecTmpRow
                Return CType(NewRow(), BoEqtEvtDecTmpRow)
            End Function
        End Class

        Public Class BoEqtEvtDecTmpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
