' Stand-in for the paaAAATransactionSdfCorpLookUp table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class paaAAATransactionSdfCorpLookUpDataTable
            Inherits FendarenDataTable(Of paaAAATransactionSdfCorpLookUpRow)

            Public Sub New()
                ' TrnDesc and qTrnCode as String, mirroring aaAAATransactionSdf column for column.
                MyBase.New("paaAAATransactionSdfCorpLookUp", "TrnDesc", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpaaAAATransactionSdfCorpLookUpRow() As paaAAATransactionSdfCorpLookUpRow
                ' CType throws InvalidCastException unless the base's NewRow produces this row
                ' type; the row is detached.
                Return CType(NewRow(), paaAAATransactionSdfCorpLookUpRow)
            End Function
        End Class

        ''' <summary>
        ''' Columns are reached by name only, since no properties are declared.
        ''' </summary>
        Public Class paaAAATransactionSdfCorpLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
