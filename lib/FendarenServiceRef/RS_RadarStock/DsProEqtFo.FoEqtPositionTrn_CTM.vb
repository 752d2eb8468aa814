' Stand-in for the FoEqtPositionTrn_CTM table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for FoEqtPositionTrn_CTM holding nineteen columns, each numeric one of them
        ''' Decimal, so arithmetic on a row of this table never mixes Decimal with Double.
        ''' </summary>
        Public Class FoEqtPositionTrn_CTMDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrn_CTMRow)

            Public Sub New()
                ' Each name except Omnibus also appears in FoEqtPositionTrnDataTable, and only
                ' StampDuty differs in type from there: Decimal here against Double there. Each
                ' pair has a matching typed property below.
                MyBase.New("FoEqtPositionTrn_CTM", "AlloPrice", GetType(Decimal), "AlloQty", GetType(Decimal), "BrokerageFee", GetType(Decimal), "ClearingFee", GetType(Decimal), "GrossProceed", GetType(Decimal), "NetProceed", GetType(Decimal), "Omnibus", GetType(String), "OrderGrpID", GetType(String), "OtherFee", GetType(Decimal), "qCPCode", GetType(String), "qFundCode", GetType(String), "qStkTrnID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "SettCurrency", GetType(String), "SettleDate", GetType(DateTime), "StampDuty", GetType(Decimal), "TradeDate", GetType(DateTime), "VAT", GetType(Decimal))
            End Sub

            Public Function NewFoEqtPositionTrn_CTMRow() As FoEqtPositionTrn_CTMRow
                ' CType throws InvalidCastException unless NewRow yields a
                ' FoEqtPositionTrn_CTMRow, matching the base table's generic argument.
                Return CType(NewRow(), FoEqtPositionTrn_CTMRow)
            End Function
        End Class

        ''' <summary>
        ''' One property per column, each reading through GetValue(Of T) and writing through the
        ''' default indexer by the exact column name registered in the table constructor.
        ''' </summary>
        Public Class FoEqtPositionTrn_CTMRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and DataRowBuilder comes only from the owning table, so new rows are made
            ''' with NewFoEqtPositionTrn_CTMRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AlloPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' AlloQty and AlloPrice are both Decimal here, so their product stays exact; 1000
            ''' times 2.35 gives 2350.00, unlike the Double result the same product gives in
            ''' FoEqtPositionTrnHst.
            ''' </summary>
            Public Property AlloQty As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloQty")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloQty") = value
                End Set
            End Property

            ''' <summary>
            ''' BrokerageFee, ClearingFee and OtherFee match the Decimal type used in
            ''' FoEqtPositionTrnRow, so copying them from there needs no conversion.
            ''' </summary>
            Public Property BrokerageFee As Decimal
                Get
                    Return GetValue(Of Decimal)("BrokerageFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("BrokerageFee") = value
                End Set
            End Property

            Public Property ClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ClearingFee") = value
                End Set
            End Property

            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' NetProceed and GrossProceed are Decimal in all three tables, so they copy between
            ''' any of them without conversion.
            ''' </summary>
            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' Omnibus is the only column with no counterpart in FoEqtPositionTrnDataTable, so a
            ''' row filled from FoEqtPositionTrnRow values has no source for it.
            ''' </summary>
            Public Property Omnibus As String
                Get
                    Return GetValue(Of String)("Omnibus")
                End Get
                Set(ByVal value As String)
                    Me("Omnibus") = value
                End Set
            End Property

            Public Property OrderGrpID As String
                Get
                    Return GetValue(Of String)("OrderGrpID")
                End Get
                Set(ByVal value As String)
                    Me("OrderGrpID") = value
                End Set
            End Property

            Public Property OtherFee As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherFee") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            ''' <summary>
            ''' Like every q column in this table, a String, the same type the column has in
            ''' FoEqtPositionTrnDataTable.
            ''' </summary>
            Public Property qStkTrnID As String
                Get
                    Return GetValue(Of String)("qStkTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qStkTrnID") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleDate and TradeDate are Date value types, so neither can be cleared through its
            ''' typed setter; that takes the indexer with DBNull.Value.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' StampDuty is Decimal here but Double in the other two tables; Double to Decimal is
            ''' narrowing, so filling it from either needs CDec when Option Strict is On.
            ''' </summary>
            Public Property StampDuty As Decimal
                Get
                    Return GetValue(Of Decimal)("StampDuty")
                End Get
                Set(ByVal value As Decimal)
                    Me("StampDuty") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' VAT is Decimal, as in FoEqtPositionTrnRow, but Double in FoEqtPositionTrnHstRow.
            ''' </summary>
            Public Property VAT As Decimal
                Get
                    Return GetValue(Of Decimal)("VAT")
                End Get
                Set(ByVal value As Decimal)
                    Me("VAT") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
