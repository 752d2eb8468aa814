' Stand-in for the aaAAAAmlaInvestmentCriteriaSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table whose columns are fixed by one base-constructor call. Rows come from
        ''' NewaaAAAAmlaInvestmentCriteriaSdfRow and are read or written through the typed
        ''' properties of aaAAAAmlaInvestmentCriteriaSdfRow.
        ''' </summary>
        Public Class aaAAAAmlaInvestmentCriteriaSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaInvestmentCriteriaSdfRow)

            Public Sub New()
                ' After the table name, the arguments come in column-name and column-type pairs.
                ' Each row property looks up its value by one of these names, so renaming a column
                ' here without changing the matching string literal in the row class breaks that
                ' property. The Int32 columns match the Integer properties and InvestmentAmount
                ' matches Decimal. OthersInvestment is declared String, unlike every other
                ' investment column.
                MyBase.New("aaAAAAmlaInvestmentCriteriaSdf", "qFundCode", GetType(String), "InvestmentMandate", GetType(String), "InvestmentAmount", GetType(Decimal), "CashInvestment", GetType(Int32), "BondInvestment", GetType(Int32), "StockInvestment", GetType(Int32), "UnitTrustInvestment", GetType(Int32), "ForeignSecInvestment", GetType(Int32), "EthicalFundInvestment", GetType(Int32), "SyariahStockInvestment", GetType(Int32), "IPOInvestment", GetType(Int32), "OthersInvestment", GetType(String))
            End Sub

            Public Function NewaaAAAAmlaInvestmentCriteriaSdfRow() As aaAAAAmlaInvestmentCriteriaSdfRow
                ' NewRow returns a row with this table's columns that is not yet in Rows, so the
                ' caller must add it. The CType succeeds only when the base table builds rows of
                ' the typed class; otherwise it throws InvalidCastException.
                Return CType(NewRow(), aaAAAAmlaInvestmentCriteriaSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property is a typed view of one named column of this row. A getter and its setter
        ''' always use the same column name.
        ''' </summary>
        Public Class aaAAAAmlaInvestmentCriteriaSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder has no public constructor, so rows of this class come from the owning
            ''' table's row creation. Friend also limits direct calls to this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Properties are declared in ordinal name order, not column order. Because every
            ''' accessor goes by column name, a column's position never affects which value is read.
            ''' </summary>
            Public Property BondInvestment As Integer
                Get
                    ' GetValue is defined on the base row, so how a null cell comes back as
                    ' Integer is decided there, not here.
                    Return GetValue(Of Integer)("BondInvestment")
                End Get
                Set(ByVal value As Integer)
                    ' The setter takes a non-nullable Integer, so passing Nothing stores 0. A
                    ' database null can only be written through the row indexer directly.
                    Me("BondInvestment") = value
                End Set
            End Property

            Public Property CashInvestment As Integer
                Get
                    Return GetValue(Of Integer)("CashInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("CashInvestment") = value
                End Set
            End Property

            Public Property EthicalFundInvestment As Integer
                Get
                    Return GetValue(Of Integer)("EthicalFundInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("EthicalFundInvestment") = value
                End Set
            End Property

            Public Property ForeignSecInvestment As Integer
                Get
                    Return GetValue(Of Integer)("ForeignSecInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignSecInvestment") = value
                End Set
            End Property

            Public Property IPOInvestment As Integer
                Get
                    Return GetValue(Of Integer)("IPOInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("IPOInvestment") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal matches the column's declared type, so amounts keep decimal digits with no
            ''' floating-point rounding along the way.
            ''' </summary>
            Public Property InvestmentAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("InvestmentAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("InvestmentAmount") = value
                End Set
            End Property

            Public Property InvestmentMandate As String
                Get
                    Return GetValue(Of String)("InvestmentMandate")
                End Get
                Set(ByVal value As String)
                    Me("InvestmentMandate") = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the Integer investment properties beside it, this one reads and writes free
            ''' text, matching its String column. No numeric check applies.
            ''' </summary>
            Public Property OthersInvestment As String
                Get
                    Return GetValue(Of String)("OthersInvestment")
                End Get
                Set(ByVal value As String)
                    Me("OthersInvestment") = value
                End Set
            End Property

            Public Property StockInvestment As Integer
                Get
                    Return GetValue(Of Integer)("StockInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("StockInvestment") = value
                End Set
            End Property

            Public Property SyariahStockInvestment As Integer
                Get
                    Return GetValue(Of Integer)("SyariahStockInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("SyariahStockInvestment") = value
                End Set
            End Property

            Public Property UnitTrustInvestment As Integer
                Get
                    Return GetValue(Of Integer)("UnitTrustInvestment")
                End Get
                Set(ByVal value As Integer)
                    Me("UnitTrustInvestment") = value
                End Set
            End Property

            ''' <summary>
            ''' The lowercase q is part of the column name and must stay in both lookup strings
            ''' exactly as registered in the table constructor.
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
