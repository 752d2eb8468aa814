' Stand-in for the aaDerCurHedgeRatioSdf table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaDerCurHedgeRatioSdfDataTable
            Inherits FendarenDataTable(Of aaDerCurHedgeRatioSdfRow)

            Public Sub New()
                MyBase.New("aaDerCurHedgeRatioSdf", "HedgeCurrency", GetType(String), "MaxHedgeRatio", GetType(Decimal), "MinHedgeRatio", GetType(Decimal), "qFundCode", GetType(String))
                ' The key is qFundCode followed by HedgeCurrency. FindByqFundCodeHedgeCurrency
                ' passes its values to FindRow in that same order, so the two must change
                ' together.
                SetPrimaryKey("qFundCode", "HedgeCurrency")
            End Sub

            Public Function NewaaDerCurHedgeRatioSdfRow() As aaDerCurHedgeRatioSdfRow
                Return CType(NewRow(), aaDerCurHedgeRatioSdfRow)
            End Function

            ''' <summary>
            ''' Example: FindByqFundCodeHedgeCurrency("F1", "USD") asks FindRow for the row whose
            ''' qFundCode is F1 and HedgeCurrency is USD. Swapping the arguments would search for a
            ''' fund named USD instead.
            ''' </summary>
            Public Function FindByqFundCodeHedgeCurrency(ByVal qFundCode As String, ByVal HedgeCurrency As String) As aaDerCurHedgeRatioSdfRow
                Return FindRow(qFundCode, HedgeCurrency)
            End Function
        End Class

        ''' <summary>
        ''' Every column of the table has a typed property on this row.
        ''' </summary>
        Public Class aaDerCurHedgeRatioSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property HedgeCurrency As String
                Get
                    Return GetValue(Of String)("HedgeCurrency")
                End Get
                Set(ByVal value As String)
                    Me("HedgeCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' The minimum and maximum ratios are separate Decimal columns, and each setter stores
            ''' its value without comparing it to the other.
            ''' </summary>
            Public Property MaxHedgeRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("MaxHedgeRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("MaxHedgeRatio") = value
                End Set
            End Property

            Public Property MinHedgeRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("MinHedgeRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinHedgeRatio") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is one half of the key, so changing it changes the pair under which
            ''' FindByqFundCodeHedgeCurrency looks the row up.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
