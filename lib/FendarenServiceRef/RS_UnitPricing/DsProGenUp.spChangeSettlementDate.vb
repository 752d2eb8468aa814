' Stand-in for the spChangeSettlementDate table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Used both ways by the service contract: GetSettlementTrnByFundNDate returns it and
        ''' UPChangeSettleDate takes it as input.
        ''' </summary>
        Public Class spChangeSettlementDateDataTable
            Inherits FendarenDataTable(Of spChangeSettlementDateRow)

            Public Sub New()
                ' Both date columns are DateTime. GetSettlementTrnByFundNDate, however, takes its
                ' SettleDate filter as a String.
                MyBase.New("spChangeSettlementDate", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "SettleDate", GetType(DateTime))
            End Sub

            Public Function NewspChangeSettlementDateRow() As spChangeSettlementDateRow
                ' Creates a detached row; add it to Rows before passing the table to
                ' UPChangeSettleDate if it should be sent.
                Return CType(NewRow(), spChangeSettlementDateRow)
            End Function
        End Class

        Public Class spChangeSettlementDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' DataRowBuilder-only constructor, so rows come from NewRow.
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

            Public Property SettleDate As Date
                Get
                    ' The key "SettleDate" must match the constructor's column name exactly.
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
