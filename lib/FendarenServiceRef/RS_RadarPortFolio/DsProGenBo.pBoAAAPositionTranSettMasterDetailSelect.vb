' Stand-in for the pBoAAAPositionTranSettMasterDetailSelect table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' The table has a single String column, SettleID, which its row class exposes as a typed
        ''' property.
        ''' </summary>
        Public Class pBoAAAPositionTranSettMasterDetailSelectDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionTranSettMasterDetailSelectRow)

            Public Sub New()
                ' The column name here has no q prefix, unlike qSettleID in the other settlement
                ' tables, so code that reads it by name must use "SettleID" exactly.
                MyBase.New("pBoAAAPositionTranSettMasterDetailSelect", "SettleID", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionTranSettMasterDetailSelectRow() As pBoAAAPositionTranSettMasterDetailSelectRow
                Return CType(NewRow(), pBoAAAPositionTranSettMasterDetailSelectRow)
            End Function
        End Class

        Public Class pBoAAAPositionTranSettMasterDetailSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the only column registered above. The string here must stay equal
            ''' to the one passed to the table constructor, or the indexer cannot find the column.
            ''' </summary>
            Public Property SettleID As String
                Get
                    Return GetValue(Of String)("SettleID")
                End Get
                Set(ByVal value As String)
                    Me("SettleID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
