' Stand-in for the spFoFWDGetCurHedgeData table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table returned by GetCurrencyHedgeData(FundCode).
        ''' </summary>
        Public Class spFoFWDGetCurHedgeDataDataTable
            Inherits FendarenDataTable(Of spFoFWDGetCurHedgeDataRow)

            Public Sub New()
                ' 24 column pairs. HedgeNeeded and MaxHedgeRatio lead the list and are the only
                ' two with typed row properties. HedgeRatio, MinHedgeRatio and TargetHedgeRatio
                ' are also Decimal but are read through the indexer by name.
                MyBase.New("spFoFWDGetCurHedgeData", "HedgeNeeded", GetType(String), "MaxHedgeRatio", GetType(Decimal), "CloseRefPrice", GetType(Decimal), "CrossCur", GetType(String), "CrossCurrencyPair", GetType(String), "CrossFwdRefPrice", GetType(Decimal), "FWDRefPrice", GetType(Decimal), "FundCurrency", GetType(String), "FundName", GetType(String), "HedgeCover", GetType(String), "HedgeCurrency", GetType(String), "HedgeRatio", GetType(Decimal), "MVSC", GetType(Decimal), "MaturityDate", GetType(DateTime), "MinHedgeRatio", GetType(Decimal), "OrderAmt", GetType(Decimal), "ReferenceNo", GetType(String), "StockCurrency", GetType(String), "TargetHedgeRatio", GetType(Decimal), "TradeDate", GetType(DateTime), "ValCode", GetType(String), "qCPCode", GetType(String), "qCurrencyPair", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewspFoFWDGetCurHedgeDataRow() As spFoFWDGetCurHedgeDataRow
                Return CType(NewRow(), spFoFWDGetCurHedgeDataRow)
            End Function
        End Class

        Public Class spFoFWDGetCurHedgeDataRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' HedgeNeeded is declared as a String column, so this property returns text rather
            ''' than a Boolean.
            ''' </summary>
            Public Property HedgeNeeded As String
                Get
                    Return GetValue(Of String)("HedgeNeeded")
                End Get
                Set(ByVal value As String)
                    Me("HedgeNeeded") = value
                End Set
            End Property

            Public Property MaxHedgeRatio As Decimal
                Get
                    ' Decimal here matches the type the table constructor gives MaxHedgeRatio.
                    ' Change both together if the column type changes.
                    Return GetValue(Of Decimal)("MaxHedgeRatio")
                End Get
                Set(ByVal value As Decimal)
                    ' The value is stored through the row's default indexer under the same column
                    ' name the getter reads.
                    Me("MaxHedgeRatio") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
