' Stand-in for the aaAAAFwdCurveHst table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaAAAFwdCurveHstDataTable
            Inherits FendarenDataTable(Of aaAAAFwdCurveHstRow)

            Public Sub New()
                ' After the table name, the arguments come in name/type pairs, here eleven
                ' columns. ValueDate is the only DateTime column and every other column is String.
                ' This constructor sets no primary key.
                MyBase.New("aaAAAFwdCurveHst", "Bid", GetType(String), "BidCPDelta", GetType(String), "BidSLDelta", GetType(String), "CurrencyPair", GetType(String), "Day", GetType(String), "Offer", GetType(String), "OfferCPDelta", GetType(String), "OfferSLDelta", GetType(String), "Source", GetType(String), "ValueDate", GetType(DateTime), "qCurrencyPair", GetType(String))
            End Sub

            Public Function NewaaAAAFwdCurveHstRow() As aaAAAFwdCurveHstRow
                ' CType throws InvalidCastException if NewRow yields a row of any other class.
                Return CType(NewRow(), aaAAAFwdCurveHstRow)
            End Function
        End Class

        ''' <summary>
        ''' This row class has no typed properties, so its values are read and written by column
        ''' name through the inherited indexer.
        ''' </summary>
        Public Class aaAAAFwdCurveHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
