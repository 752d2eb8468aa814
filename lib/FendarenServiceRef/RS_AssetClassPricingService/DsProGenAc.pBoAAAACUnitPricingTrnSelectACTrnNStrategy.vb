' Stand-in for the pBoAAAACUnitPricingTrnSelectACTrnNStrategy table of the typed dataset DsProGenAc (RS_AssetClassPricingService service reference).
Namespace RS_AssetClassPricingService
    Partial Public Class DsProGenAc

        ''' <summary>
        ''' Five-column typed table returned by GetAcTrnNStrategy. Its names and types match the
        ''' uFundCode, ValueDate, qPoolID, NAV and CloseFlag columns of
        ''' BoAAAACUnitPricingTrnDataTable.
        ''' </summary>
        Public Class pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable
            Inherits FendarenDataTable(Of pBoAAAACUnitPricingTrnSelectACTrnNStrategyRow)

            Public Sub New()
                ' Table name, then 5 name and type pairs: 11 arguments. No SetPrimaryKey call
                ' follows, unlike BoAAAACUnitPricingTrnDataTable, whose key is uFundCode with
                ' ValueDate.
                MyBase.New("pBoAAAACUnitPricingTrnSelectACTrnNStrategy", "uFundCode", GetType(String), "ValueDate", GetType(DateTime), "qPoolID", GetType(String), "NAV", GetType(Decimal), "CloseFlag", GetType(String))
            End Sub

            Public Function NewpBoAAAACUnitPricingTrnSelectACTrnNStrategyRow() As pBoAAAACUnitPricingTrnSelectACTrnNStrategyRow
                ' CType throws InvalidCastException unless NewRow builds a
                ' pBoAAAACUnitPricingTrnSelectACTrnNStrategyRow.
                Return CType(NewRow(), pBoAAAACUnitPricingTrnSelectACTrnNStrategyRow)
            End Function
        End Class

        Public Class pBoAAAACUnitPricingTrnSelectACTrnNStrategyRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so outside this assembly, rows come from
            ''' NewpBoAAAACUnitPricingTrnSelectACTrnNStrategyRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property uFundCode As String
                Get
                    Return GetValue(Of String)("uFundCode")
                End Get
                Set(ByVal value As String)
                    Me("uFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Date property over a GetType(DateTime) column; the two names denote one type.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            Public Property qPoolID As String
                Get
                    Return GetValue(Of String)("qPoolID")
                End Get
                Set(ByVal value As String)
                    Me("qPoolID") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, as NAV is in BoAAAACUnitPricingTrn, so a value copied between the two
            ''' tables keeps its type.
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
            ''' Stored as String, the same as CloseFlag in BoAAAACUnitPricingTrn.
            ''' </summary>
            Public Property CloseFlag As String
                Get
                    Return GetValue(Of String)("CloseFlag")
                End Get
                Set(ByVal value As String)
                    Me("CloseFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
