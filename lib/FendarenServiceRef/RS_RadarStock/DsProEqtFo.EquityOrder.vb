' Stand-in for the EquityOrder table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are EquityOrderRow.
        ''' </summary>
        Public Class EquityOrderDataTable
            Inherits FendarenDataTable(Of EquityOrderRow)

            Public Sub New()
                ' A single string column, qOrderID. The row class adds no property, so this column
                ' is reached only through the default indexer.
                MyBase.New("EquityOrder", "qOrderID", GetType(String))
            End Sub

            Public Function NewEquityOrderRow() As EquityOrderRow
                Return CType(NewRow(), EquityOrderRow)
            End Function
        End Class

        Public Class EquityOrderRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
