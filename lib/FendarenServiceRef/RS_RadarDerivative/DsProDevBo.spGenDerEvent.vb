' Stand-in for the spGenDerEvent table of the typed dataset DsProDevBo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevBo

        ''' <summary>
        ''' The constructor declares many columns, but spGenDerEventRow gives typed access to only
        ''' the first three; the rest are reached by column name.
        ''' </summary>
        Public Class spGenDerEventDataTable
            Inherits FendarenDataTable(Of spGenDerEventRow)

            Public Sub New()
                ' Several values that read as numbers, such as DaysToMaturity, DaysToNCD,
                ' ExRateSCUC, PeriodNo, iContractMultiple and the Perc_ columns, are declared
                ' String, so arithmetic on them needs parsing first. SelectRow is Boolean and
                ' MasterRow is Int32.
                MyBase.New("spGenDerEvent", "NoOfUnitToDate", GetType(Decimal), "qUnderlyingCode", GetType(String), "UnderlyingName", GetType(String), "AccruedInterestSC", GetType(Decimal), "AgentName", GetType(String), "CostSC", GetType(Decimal), "CostToDate", GetType(Decimal), "DaysToMaturity", GetType(String), "DaysToNCD", GetType(String), "DerDescription", GetType(String), "EarliestKODate", GetType(DateTime), "EarliestKOPeriodNo", GetType(String), "EarliestKOPrice", GetType(Decimal), "EarliestPeriodKOPrice", GetType(Decimal), "EndDate", GetType(DateTime), "ExRateSCUC", GetType(String), "FundName", GetType(String), "GearingRatio", GetType(Decimal), "KIFractionalPrice", GetType(Decimal), "KIFractionalUnit", GetType(Decimal), "KIObservation", GetType(String), "KIPrice", GetType(Decimal), "KIResidualCash", GetType(String), "KOObservation", GetType(String), "KOPrice", GetType(Decimal), "KnockInStatus", GetType(String), "KnockOutStatus", GetType(String), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "ParcelID", GetType(String), "Perc_Perf", GetType(String), "Perc_ToKI", GetType(String), "Perc_ToKO", GetType(String), "Perc_ToStrike", GetType(String), "PeriodNo", GetType(String), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "SelectRow", GetType(Boolean), "SettlementDate", GetType(DateTime), "SpotPrice", GetType(Decimal), "StartDate", GetType(DateTime), "StatusDesc", GetType(String), "StatusFlag", GetType(String), "StockCurrency", GetType(String), "StrikePrice", GetType(Decimal), "SumAccuDecu_LNBD", GetType(String), "SumAccuDecu_NBD", GetType(String), "U_Price", GetType(Decimal), "U_PriceDate", GetType(DateTime), "UnderlyingCurrency", GetType(String), "UnitFaceValue", GetType(Decimal), "iContractMultiple", GetType(String), "qAgentCode", GetType(String), "qEventID", GetType(String), "qFundCode", GetType(String), "qIssuerCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "MasterRow", GetType(Int32))
            End Sub

            Public Function NewspGenDerEventRow() As spGenDerEventRow
                Return CType(NewRow(), spGenDerEventRow)
            End Function
        End Class

        Public Class spGenDerEventRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside this assembly obtains rows through
            ''' NewspGenDerEventRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This is the only null test in this row. Call it before reading NoOfUnitToDate when
            ''' the value may be absent, since a Decimal cannot represent a missing value.
            ''' </summary>
            Public Function IsNoOfUnitToDateNull() As Boolean
                Return IsNull("NoOfUnitToDate")
            End Function

            ''' <summary>
            ''' Decimal, matching the type of the first column declared in the table constructor.
            ''' </summary>
            Public Property NoOfUnitToDate As Decimal
                Get
                    Return GetValue(Of Decimal)("NoOfUnitToDate")
                End Get
                Set(ByVal value As Decimal)
                    Me("NoOfUnitToDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qUnderlyingCode and UnderlyingName are Strings with no null test; both names must
            ''' match the constructor's column names exactly.
            ''' </summary>
            Public Property qUnderlyingCode As String
                Get
                    Return GetValue(Of String)("qUnderlyingCode")
                End Get
                Set(ByVal value As String)
                    Me("qUnderlyingCode") = value
                End Set
            End Property

            ''' <summary>
            ''' This is the last typed property; the columns from AccruedInterestSC through
            ''' MasterRow have none and are read with the row's name indexer.
            ''' </summary>
            Public Property UnderlyingName As String
                Get
                    Return GetValue(Of String)("UnderlyingName")
                End Get
                Set(ByVal value As String)
                    Me("UnderlyingName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
