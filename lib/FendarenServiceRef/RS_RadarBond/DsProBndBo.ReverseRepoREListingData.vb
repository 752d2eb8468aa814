' Stand-in for the ReverseRepoREListingData table of the typed dataset DsProBndBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProBndBo

        Public Class ReverseRepoREListingDataDataTable
            Inherits FendarenDataTable(Of ReverseRepoREListingDataRow)

            Public Sub New()
                ' The table name is followed by one column name/type pair, so this table holds a
                ' single String column called Description.
                MyBase.New("ReverseRepoREListingData", "Description", GetType(String))
            End Sub

            Public Function NewReverseRepoREListingDataRow() As ReverseRepoREListingDataRow
                ' CType throws InvalidCastException if NewRow hands back a row of any type other
                ' than ReverseRepoREListingDataRow.
                Return CType(NewRow(), ReverseRepoREListingDataRow)
            End Function
        End Class

        Public Class ReverseRepoREListingDataRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
