' Stand-in for the aaAAACashFlowTrn table of the typed dataset DsProCshBo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshBo

        ''' <summary>
        ''' Four-column typed table whose row class exposes every one of its four columns as a typed
        ''' property.
        ''' </summary>
        Public Class aaAAACashFlowTrnDataTable
            Inherits FendarenDataTable(Of aaAAACashFlowTrnRow)

            Public Sub New()
                ' Table name followed by four name/type pairs. Only AmountSC is numeric (Decimal);
                ' Details, qFundCode and StockCurrency are strings.
                MyBase.New("aaAAACashFlowTrn", "AmountSC", GetType(Decimal), "Details", GetType(String), "qFundCode", GetType(String), "StockCurrency", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row that must be added to Rows before it is part of the table.
            ''' The cast depends on the base table creating aaAAACashFlowTrnRow instances.
            ''' </summary>
            Public Function NewaaAAACashFlowTrnRow() As aaAAACashFlowTrnRow
                Return CType(NewRow(), aaAAACashFlowTrnRow)
            End Function
        End Class

        Public Class aaAAACashFlowTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the table machinery holds a DataRowBuilder, so rows come from
            ''' NewaaAAACashFlowTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AmountSC As Decimal
                Get
                    Return GetValue(Of Decimal)("AmountSC")
                End Get
                Set(ByVal value As Decimal)
                    ' A Decimal goes into the Decimal column through the DataRow indexer, so no
                    ' type conversion is involved.
                    Me("AmountSC") = value
                End Set
            End Property

            Public Property Details As String
                Get
                    Return GetValue(Of String)("Details")
                End Get
                Set(ByVal value As String)
                    Me("Details") = value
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

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
