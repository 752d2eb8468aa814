' Stand-in for the BoAAARollPendingListView table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class BoAAARollPendingListViewDataTable
            Inherits FendarenDataTable(Of BoAAARollPendingListViewRow)

            Public Sub New()
                ' Eight columns: KeyInDate and RollStartDate are DateTime and the rest are String,
                ' including qRollIndex, although AddBoAAARollPendingList sends RollIndex as
                ' Integer.
                MyBase.New("BoAAARollPendingListView", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastTriggerFrom", GetType(String), "RollIndexDesc", GetType(String), "RollStartDate", GetType(DateTime), "qFundCode", GetType(String), "qRollIndex", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewBoAAARollPendingListViewRow() As BoAAARollPendingListViewRow
                ' The row stays detached until it is added to Rows.
                Return CType(NewRow(), BoAAARollPendingListViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Exposes no typed properties; read columns with the indexer, where a misspelt name fails
        ''' only at run time.
        ''' </summary>
        Public Class BoAAARollPendingListViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
