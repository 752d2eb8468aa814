' Stand-in for the rptCshPlacementSlipToTrustee table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with 19 columns, of which the row class exposes only qCPCode and
        ''' TrusteeCode.
        ''' </summary>
        Public Class rptCshPlacementSlipToTrusteeDataTable
            Inherits FendarenDataTable(Of rptCshPlacementSlipToTrusteeRow)

            Public Sub New()
                ' FaceValue, InterestRM, MaturityPrinciple and Tenor are Decimal here.
                ' FoCshProposeTrn stores InterestRM as Double, MaturityPrinciple as String and
                ' Tenor as Int32, so filling this table from that one needs a conversion for each.
                MyBase.New("rptCshPlacementSlipToTrustee", "qCPCode", GetType(String), "TrusteeCode", GetType(String), "Adjustment", GetType(String), "CPAccNo", GetType(String), "CPName", GetType(String), "CshTypeDesc", GetType(String), "DealerKeyInBy", GetType(String), "FaceValue", GetType(Decimal), "FundName", GetType(String), "InterestRM", GetType(Decimal), "MaturityDate", GetType(DateTime), "MaturityPrinciple", GetType(Decimal), "Rate", GetType(Decimal), "SettleGroup", GetType(String), "SourceBankAccNo", GetType(String), "SourceBankCode", GetType(String), "Tenor", GetType(Decimal), "TradeDate", GetType(DateTime), "qFundCode", GetType(String))
            End Sub

            Public Function NewrptCshPlacementSlipToTrusteeRow() As rptCshPlacementSlipToTrusteeRow
                Return CType(NewRow(), rptCshPlacementSlipToTrusteeRow)
            End Function
        End Class

        ''' <summary>
        ''' Columns other than qCPCode and TrusteeCode are reached by name through the row indexer.
        ''' </summary>
        Public Class rptCshPlacementSlipToTrusteeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The column name must match "TrusteeCode" in the constructor exactly, since the
            ''' getter and setter look it up as a string.
            ''' </summary>
            Public Property TrusteeCode As String
                Get
                    Return GetValue(Of String)("TrusteeCode")
                End Get
                Set(ByVal value As String)
                    Me("TrusteeCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
