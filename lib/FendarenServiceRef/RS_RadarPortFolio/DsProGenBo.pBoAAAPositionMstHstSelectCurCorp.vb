' Stand-in for the pBoAAAPositionMstHstSelectCurCorp table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pBoAAAPositionMstHstSelectCurCorpDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectCurCorpRow)

            Public Sub New()
                ' CostFC and CostSC are registered as String, not a numeric type, so code doing
                ' arithmetic on them must parse them first. UnitFaceValue is already Decimal.
                MyBase.New("pBoAAAPositionMstHstSelectCurCorp", "CostFC", GetType(String), "CostSC", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectCurCorpRow() As pBoAAAPositionMstHstSelectCurCorpRow
                Return CType(NewRow(), pBoAAAPositionMstHstSelectCurCorpRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so all five columns are read by name through the row's
        ''' indexer, using the exact strings registered above.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectCurCorpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
