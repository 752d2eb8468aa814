' Stand-in for the pBoAAAPositionMstHstSelectUTFCurCorp table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named pBoAAAPositionMstHstSelectUTFCurCorp with three Decimal columns (CostFC,
        ''' CostSC and UnitFaceValue) followed by two String code columns.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectUTFCurCorpDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectUTFCurCorpRow)

            Public Sub New()
                MyBase.New("pBoAAAPositionMstHstSelectUTFCurCorp", "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectUTFCurCorpRow() As pBoAAAPositionMstHstSelectUTFCurCorpRow
                ' The cast throws InvalidCastException unless NewRow returns a
                ' pBoAAAPositionMstHstSelectUTFCurCorpRow.
                Return CType(NewRow(), pBoAAAPositionMstHstSelectUTFCurCorpRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed properties are declared, so callers reach all five columns through the string
        ''' indexer. The names they pass must match the constructor's list exactly.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectUTFCurCorpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
