' Stand-in for the pGetFWDTrnValCode table of the typed dataset DsProDevBo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevBo

        ''' <summary>
        ''' Typed table whose row class declares no properties, so all thirteen of its columns are
        ''' read by name.
        ''' </summary>
        Public Class pGetFWDTrnValCodeDataTable
            Inherits FendarenDataTable(Of pGetFWDTrnValCodeRow)

            Public Sub New()
                ' After the table name come thirteen name and type pairs: three DateTime, two
                ' Decimal and eight String columns.
                MyBase.New("pGetFWDTrnValCode", "AccDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "TradeDate", GetType(DateTime), "UnitFaceValue", GetType(Decimal), "ValCode", GetType(String), "fTranRefPrice", GetType(Decimal), "qCurrencyCode", GetType(String), "qCurrencyPair", GetType(String), "qFloatCurrency", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "qVoucherID", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast assumes the base table builds pGetFWDTrnValCodeRow instances.
            ''' </summary>
            Public Function NewpGetFWDTrnValCodeRow() As pGetFWDTrnValCodeRow
                Return CType(NewRow(), pGetFWDTrnValCodeRow)
            End Function
        End Class

        Public Class pGetFWDTrnValCodeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
