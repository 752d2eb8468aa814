' Stand-in for the pBoAAAPositionMstHstSelectCurCorp table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table with fund and stock codes followed by face value and cost amounts held as
        ''' Decimal columns, in the order listed in its constructor.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectCurCorpDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectCurCorpRow)

            Public Sub New()
                MyBase.New("pBoAAAPositionMstHstSelectCurCorp", "qFundCode", GetType(String), "qStockCode", GetType(String), "UnitFaceValue", GetType(Decimal), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectCurCorpRow() As pBoAAAPositionMstHstSelectCurCorpRow
                Return CType(NewRow(), pBoAAAPositionMstHstSelectCurCorpRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type with no typed properties; its columns are reached by name through the inherited
        ''' DataRow indexer, for example row("CostSC").
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectCurCorpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
