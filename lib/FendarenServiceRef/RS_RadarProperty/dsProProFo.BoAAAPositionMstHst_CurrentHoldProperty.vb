' Stand-in for the BoAAAPositionMstHst_CurrentHoldProperty table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table with two String columns, qStockCode and StockName.
        ''' </summary>
        Public Class BoAAAPositionMstHst_CurrentHoldPropertyDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHst_CurrentHoldPropertyRow)

            Public Sub New()
                ' The name/type pairs create the two columns, and nothing else in this file
                ' defines their names.
                MyBase.New("BoAAAPositionMstHst_CurrentHoldProperty", "qStockCode", GetType(String), "StockName", GetType(String))
            End Sub

            Public Function NewBoAAAPositionMstHst_CurrentHoldPropertyRow() As BoAAAPositionMstHst_CurrentHoldPropertyRow
                Return CType(NewRow(), BoAAAPositionMstHst_CurrentHoldPropertyRow)
            End Function
        End Class

        ''' <summary>
        ''' The row has no typed properties, so both columns are read and written through the name
        ''' indexer, for example row("StockName").
        ''' </summary>
        Public Class BoAAAPositionMstHst_CurrentHoldPropertyRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
