' Stand-in for the v_aaEqtSecPdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        Public Class v_aaEqtSecPdfDataTable
            Inherits FendarenDataTable(Of v_aaEqtSecPdfRow)

            Public Sub New()
                ' Eight String columns follow the table name. This table has no DateTime or
                ' numeric column.
                MyBase.New("v_aaEqtSecPdf", "EventName", GetType(String), "EventTypeName", GetType(String), "ProductTypeDesc", GetType(String), "StockName", GetType(String), "qEventGroupID", GetType(String), "qEventTypeCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function Newv_aaEqtSecPdfRow() As v_aaEqtSecPdfRow
                Return CType(NewRow(), v_aaEqtSecPdfRow)
            End Function
        End Class

        Public Class v_aaEqtSecPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row declares no typed properties, so values in this table are read and written
            ''' through the indexer, using the column names given in the table constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
