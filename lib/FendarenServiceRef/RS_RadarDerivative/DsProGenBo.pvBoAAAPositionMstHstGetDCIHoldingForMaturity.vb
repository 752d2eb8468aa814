' Stand-in for the pvBoAAAPositionMstHstGetDCIHoldingForMaturity table of the typed dataset DsProGenBo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by GetLNKHoldingForMaturity.
        ''' </summary>
        Public Class pvBoAAAPositionMstHstGetDCIHoldingForMaturityDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionMstHstGetDCIHoldingForMaturityRow)

            Public Sub New()
                ' 25 column pairs. DayCountBasis is Int32 and SecondPrincipal is Decimal here, but
                ' the pvBoAAAPositionTrnGetTrnMstExt table declares SecondPrincipal as String, so
                ' moving it between the two needs a conversion. ConvertUnderlying is a String
                ' column, although SaveLNKFoTrn takes a Boolean of that name.
                MyBase.New("pvBoAAAPositionMstHstGetDCIHoldingForMaturity", "ConvertUnderlying", GetType(String), "CostSC", GetType(Decimal), "ExpiryRate", GetType(Decimal), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "MaturityProfit", GetType(Decimal), "NCD", GetType(DateTime), "ParcelID", GetType(String), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "StockCurrency", GetType(String), "UnderlyingAsset", GetType(String), "UnitFaceValue", GetType(Decimal), "fRefPrice", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "qCurrencyCode", GetType(String), "qFloatCurrency", GetType(String), "SecondPrincipal", GetType(Decimal), "qCPCode", GetType(String), "qCurrencyPair", GetType(String), "DayCountBasis", GetType(Int32), "ValCode", GetType(String), "qDerType", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionMstHstGetDCIHoldingForMaturityRow() As pvBoAAAPositionMstHstGetDCIHoldingForMaturityRow
                Return CType(NewRow(), pvBoAAAPositionMstHstGetDCIHoldingForMaturityRow)
            End Function
        End Class

        Public Class pvBoAAAPositionMstHstGetDCIHoldingForMaturityRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows expose no typed properties, so columns are read through the indexer by name.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
