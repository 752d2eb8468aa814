' Stand-in for the TmpFENNODEX_AIMS_TradeImport table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table with twenty-one columns. Its rows come from
        ''' NewTmpFENNODEX_AIMS_TradeImportRow.
        ''' </summary>
        Public Class TmpFENNODEX_AIMS_TradeImportDataTable
            Inherits FendarenDataTable(Of TmpFENNODEX_AIMS_TradeImportRow)

            Public Sub New()
                ' Brokerage and GstSST are String while ClearingFee, StampDuty and ForTax are
                ' Decimal, so totalling the charges means parsing the String ones first. Quantity
                ' and Price are both Decimal, so Quantity * Price stays exact.
                MyBase.New("TmpFENNODEX_AIMS_TradeImport", "Broker", GetType(String), "Brokerage", GetType(String), "BuySellFlag", GetType(String), "CancelFlag", GetType(String), "ClearingFee", GetType(Decimal), "CouponRate", GetType(Decimal), "ErrorMsg", GetType(String), "ExchangeRate", GetType(Decimal), "FileName", GetType(String), "ForTax", GetType(Decimal), "FundName", GetType(String), "GstSST", GetType(String), "ImportDate", GetType(DateTime), "Price", GetType(Decimal), "ProcessFlag", GetType(String), "Quantity", GetType(Decimal), "SettleDate", GetType(DateTime), "StampDuty", GetType(Decimal), "StockCode", GetType(String), "TradeDate", GetType(DateTime), "TranNo", GetType(String))
            End Sub

            Public Function NewTmpFENNODEX_AIMS_TradeImportRow() As TmpFENNODEX_AIMS_TradeImportRow
                ' The checked cast throws InvalidCastException if NewRow yields another row class.
                ' The row is detached until added.
                Return CType(NewRow(), TmpFENNODEX_AIMS_TradeImportRow)
            End Function
        End Class

        Public Class TmpFENNODEX_AIMS_TradeImportRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' No typed properties follow, so all twenty-one columns are reached through the string
            ''' indexer.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
