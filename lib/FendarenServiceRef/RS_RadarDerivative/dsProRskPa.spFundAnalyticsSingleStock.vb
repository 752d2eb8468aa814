' Stand-in for the spFundAnalyticsSingleStock table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' Table of 21 columns, each with a typed property on spFundAnalyticsSingleStockRow. It has
        ''' none of the spFundAnalytics columns MarketValueFC, PercMVNAV, qStockCode, T1, T2 and
        ''' UnitFaceValue, nor the five columns there that lack properties.
        ''' </summary>
        Public Class spFundAnalyticsSingleStockDataTable
            Inherits FendarenDataTable(Of spFundAnalyticsSingleStockRow)

            Public Sub New()
                ' Column name and type pairs follow the table name. Two columns shared with
                ' spFundAnalytics change type: IndexVol is String instead of Int32, and
                ' PeriodIndexRtn is Decimal instead of Int32. Copying values between the two
                ' tables therefore needs conversion in both directions.
                MyBase.New("spFundAnalyticsSingleStock", "Beta", GetType(String), "CountryName", GetType(String), "CVaRReturn", GetType(String), "ExchgRate", GetType(Decimal), "IndexVol", GetType(String), "IssuerGrpName", GetType(String), "KLSESectorName", GetType(String), "NAV", GetType(Decimal), "PeriodIndexRtn", GetType(Decimal), "PeriodStockRtn", GetType(Decimal), "PriceCurr", GetType(String), "qAssetClass", GetType(String), "qProductType", GetType(String), "Rating", GetType(String), "RatingAgency", GetType(String), "StockCurrency", GetType(String), "StockDesc", GetType(String), "StockName", GetType(String), "StockVol", GetType(String), "TrackingError", GetType(String), "VaRReturn", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns the base NewRow result as spFundAnalyticsSingleStockRow; CType throws if the
            ''' base produces a different row class, and this method does not add the row to the
            ''' table.
            ''' </summary>
            Public Function NewspFundAnalyticsSingleStockRow() As spFundAnalyticsSingleStockRow
                Return CType(NewRow(), spFundAnalyticsSingleStockRow)
            End Function
        End Class

        ''' <summary>
        ''' A separate class from spFundAnalyticsRow that shares only FendarenDataRow, so code
        ''' handling rows of both tables must use the base type or column names, not these
        ''' properties.
        ''' </summary>
        Public Class spFundAnalyticsSingleStockRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only code in this assembly can construct the row; other code gets one from
            ''' NewspFundAnalyticsSingleStockRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Getter and setter key the row by the string Beta, which must match the constructor's
            ''' column name exactly; the compiler does not catch a typo in that string.
            ''' </summary>
            Public Property Beta As String
                Get
                    Return GetValue(Of String)("Beta")
                End Get
                Set(ByVal value As String)
                    Me("Beta") = value
                End Set
            End Property

            Public Property CountryName As String
                Get
                    Return GetValue(Of String)("CountryName")
                End Get
                Set(ByVal value As String)
                    Me("CountryName") = value
                End Set
            End Property

            Public Property CVaRReturn As String
                Get
                    Return GetValue(Of String)("CVaRReturn")
                End Get
                Set(ByVal value As String)
                    Me("CVaRReturn") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRate stays Decimal in both tables, so it can be copied across directly.
            ''' </summary>
            Public Property ExchgRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRate") = value
                End Set
            End Property

            ''' <summary>
            ''' IndexVol is a String here, so a value from spFundAnalyticsRow.IndexVol (Integer)
            ''' must be converted. For example, 12 becomes "12" via ToString, and the reverse needs
            ''' Integer.Parse, which throws on non-numeric text.
            ''' </summary>
            Public Property IndexVol As String
                Get
                    Return GetValue(Of String)("IndexVol")
                End Get
                Set(ByVal value As String)
                    Me("IndexVol") = value
                End Set
            End Property

            Public Property IssuerGrpName As String
                Get
                    Return GetValue(Of String)("IssuerGrpName")
                End Get
                Set(ByVal value As String)
                    Me("IssuerGrpName") = value
                End Set
            End Property

            Public Property KLSESectorName As String
                Get
                    Return GetValue(Of String)("KLSESectorName")
                End Get
                Set(ByVal value As String)
                    Me("KLSESectorName") = value
                End Set
            End Property

            ''' <summary>
            ''' NAV is Decimal; assigning Nothing stores 0D because Decimal is a value type.
            ''' </summary>
            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAV") = value
                End Set
            End Property

            ''' <summary>
            ''' PeriodIndexRtn is Decimal here, so it keeps fractions that the Integer property in
            ''' spFundAnalyticsRow cannot: 1.75 stays 1.75 here but CInt gives 2 there.
            ''' </summary>
            Public Property PeriodIndexRtn As Decimal
                Get
                    Return GetValue(Of Decimal)("PeriodIndexRtn")
                End Get
                Set(ByVal value As Decimal)
                    Me("PeriodIndexRtn") = value
                End Set
            End Property

            ''' <summary>
            ''' PeriodStockRtn is Decimal in both tables, unlike PeriodIndexRtn.
            ''' </summary>
            Public Property PeriodStockRtn As Decimal
                Get
                    Return GetValue(Of Decimal)("PeriodStockRtn")
                End Get
                Set(ByVal value As Decimal)
                    Me("PeriodStockRtn") = value
                End Set
            End Property

            Public Property PriceCurr As String
                Get
                    Return GetValue(Of String)("PriceCurr")
                End Get
                Set(ByVal value As String)
                    Me("PriceCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' qAssetClass and qProductType are free String columns; these setters check no list of
            ''' allowed values.
            ''' </summary>
            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property

            Public Property Rating As String
                Get
                    Return GetValue(Of String)("Rating")
                End Get
                Set(ByVal value As String)
                    Me("Rating") = value
                End Set
            End Property

            Public Property RatingAgency As String
                Get
                    Return GetValue(Of String)("RatingAgency")
                End Get
                Set(ByVal value As String)
                    Me("RatingAgency") = value
                End Set
            End Property

            ''' <summary>
            ''' StockCurrency and PriceCurr are stored independently; these setters neither convert
            ''' amounts nor compare the two codes.
            ''' </summary>
            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockDesc As String
                Get
                    Return GetValue(Of String)("StockDesc")
                End Get
                Set(ByVal value As String)
                    Me("StockDesc") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            Public Property StockVol As String
                Get
                    Return GetValue(Of String)("StockVol")
                End Get
                Set(ByVal value As String)
                    Me("StockVol") = value
                End Set
            End Property

            ''' <summary>
            ''' TrackingError is text in both tables, so values copy across without conversion.
            ''' </summary>
            Public Property TrackingError As String
                Get
                    Return GetValue(Of String)("TrackingError")
                End Get
                Set(ByVal value As String)
                    Me("TrackingError") = value
                End Set
            End Property

            ''' <summary>
            ''' Last of the 21 properties; in this table the column count and the property count
            ''' match.
            ''' </summary>
            Public Property VaRReturn As String
                Get
                    Return GetValue(Of String)("VaRReturn")
                End Get
                Set(ByVal value As String)
                    Me("VaRReturn") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
