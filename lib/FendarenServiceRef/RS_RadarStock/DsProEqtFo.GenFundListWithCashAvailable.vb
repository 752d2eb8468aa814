' Stand-in for the GenFundListWithCashAvailable table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for GenFundListWithCashAvailableRow, with two columns.
        ''' </summary>
        Public Class GenFundListWithCashAvailableDataTable
            Inherits FendarenDataTable(Of GenFundListWithCashAvailableRow)

            Public Sub New()
                ' There are two name/type pairs: CashAvailable as Decimal and qFundCode as String.
                ' The row's two properties read and write exactly these names.
                MyBase.New("GenFundListWithCashAvailable", "CashAvailable", GetType(Decimal), "qFundCode", GetType(String))
            End Sub

            Public Function NewGenFundListWithCashAvailableRow() As GenFundListWithCashAvailableRow
                ' CType raises InvalidCastException if NewRow returns any other row type.
                Return CType(NewRow(), GenFundListWithCashAvailableRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property pairs GetValue(Of T) with the default indexer under the same column
        ''' string.
        ''' </summary>
        Public Class GenFundListWithCashAvailableRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CashAvailable As Decimal
                Get
                    Return GetValue(Of Decimal)("CashAvailable")
                End Get
                Set(ByVal value As Decimal)
                    Me("CashAvailable") = value
                End Set
            End Property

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
