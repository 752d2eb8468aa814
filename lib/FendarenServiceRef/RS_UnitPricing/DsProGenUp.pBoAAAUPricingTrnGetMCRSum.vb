' Stand-in for the pBoAAAUPricingTrnGetMCRSum table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Three-column table that pairs a fund code and date with a unit ratio.
        ''' </summary>
        Public Class pBoAAAUPricingTrnGetMCRSumDataTable
            Inherits FendarenDataTable(Of pBoAAAUPricingTrnGetMCRSumRow)

            Public Sub New()
                ' The UnitRatio column is declared Decimal here, while CreateMCCurUPTrn in the
                ' service contract takes UnitRatio as a String, so callers must convert between
                ' the two.
                MyBase.New("pBoAAAUPricingTrnGetMCRSum", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "UnitRatio", GetType(Decimal))
            End Sub

            Public Function NewpBoAAAUPricingTrnGetMCRSumRow() As pBoAAAUPricingTrnGetMCRSumRow
                ' Builds a detached row via NewRow; the cast fails with InvalidCastException if
                ' the base table makes a different row class.
                Return CType(NewRow(), pBoAAAUPricingTrnGetMCRSumRow)
            End Function
        End Class

        Public Class pBoAAAUPricingTrnGetMCRSumRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Only reachable through the table's NewRow, because DataRowBuilder has no public
                ' constructor.
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property UnitRatio As Decimal
                Get
                    ' Column keys are literal strings that must stay in step with the
                    ' constructor's list.
                    Return GetValue(Of Decimal)("UnitRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitRatio") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
