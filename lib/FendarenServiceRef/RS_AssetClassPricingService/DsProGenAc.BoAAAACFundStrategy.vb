' Stand-in for the BoAAAACFundStrategy table of the typed dataset DsProGenAc (RS_AssetClassPricingService service reference).
Namespace RS_AssetClassPricingService
    Partial Public Class DsProGenAc

        ''' <summary>
        ''' Typed table returned by GetFundStrategy and sent back through UpdateFundStrategy; each
        ''' row carries ten numbered pool values plus ExtraPool.
        ''' </summary>
        Public Class BoAAAACFundStrategyDataTable
            Inherits FendarenDataTable(Of BoAAAACFundStrategyRow)

            Public Sub New()
                ' Table name, then 14 name and type pairs: 29 arguments. Pool1 to Pool10 are
                ' Double, unlike the Decimal amounts of the other DsProGenAc tables. ExtraPool is
                ' a String, so it holds text rather than an eleventh number.
                MyBase.New("BoAAAACFundStrategy", "uFundCode", GetType(String), "StrategyDate", GetType(DateTime), "qPoolID", GetType(String), "Pool1", GetType(Double), "Pool2", GetType(Double), "Pool3", GetType(Double), "Pool4", GetType(Double), "Pool5", GetType(Double), "Pool6", GetType(Double), "Pool7", GetType(Double), "Pool8", GetType(Double), "Pool9", GetType(Double), "Pool10", GetType(Double), "ExtraPool", GetType(String))
                ' Key is uFundCode with StrategyDate. qPoolID is not part of it, so ('F1', d,
                ' 'P1') and ('F1', d, 'P2') share the key value ('F1', d).
                SetPrimaryKey("uFundCode", "StrategyDate")
            End Sub

            Public Function NewBoAAAACFundStrategyRow() As BoAAAACFundStrategyRow
                ' CType throws InvalidCastException if NewRow yields any row type other than
                ' BoAAAACFundStrategyRow.
                Return CType(NewRow(), BoAAAACFundStrategyRow)
            End Function
        End Class

        Public Class BoAAAACFundStrategyRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: outside this assembly, rows come from NewBoAAAACFundStrategyRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' First key column; changing it on a row changes the row's key, so a second row with
            ''' the same code and StrategyDate repeats a key value.
            ''' </summary>
            Public Property uFundCode As String
                Get
                    Return GetValue(Of String)("uFundCode")
                End Get
                Set(ByVal value As String)
                    Me("uFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Second key column; paired with uFundCode, it identifies a row.
            ''' </summary>
            Public Property StrategyDate As Date
                Get
                    Return GetValue(Of Date)("StrategyDate")
                End Get
                Set(ByVal value As Date)
                    Me("StrategyDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Ordinary column outside the key, even though UpdateFundStrategy also takes a qPoolID
            ''' argument.
            ''' </summary>
            Public Property qPoolID As String
                Get
                    Return GetValue(Of String)("qPoolID")
                End Get
                Set(ByVal value As String)
                    Me("qPoolID") = value
                End Set
            End Property

            ''' <summary>
            ''' Each of Pool1 to Pool10 maps to its own Double column by name; adding an eleventh
            ''' needs both a constructor pair and a property like these.
            ''' </summary>
            Public Property Pool1 As Double
                Get
                    Return GetValue(Of Double)("Pool1")
                End Get
                Set(ByVal value As Double)
                    Me("Pool1") = value
                End Set
            End Property

            Public Property Pool2 As Double
                Get
                    Return GetValue(Of Double)("Pool2")
                End Get
                Set(ByVal value As Double)
                    Me("Pool2") = value
                End Set
            End Property

            Public Property Pool3 As Double
                Get
                    Return GetValue(Of Double)("Pool3")
                End Get
                Set(ByVal value As Double)
                    Me("Pool3") = value
                End Set
            End Property

            Public Property Pool4 As Double
                Get
                    Return GetValue(Of Double)("Pool4")
                End Get
                Set(ByVal value As Double)
                    Me("Pool4") = value
                End Set
            End Property

            Public Property Pool5 As Double
                Get
                    Return GetValue(Of Double)("Pool5")
                End Get
                Set(ByVal value As Double)
                    Me("Pool5") = value
                End Set
            End Property

            Public Property Pool6 As Double
                Get
                    Return GetValue(Of Double)("Pool6")
                End Get
                Set(ByVal value As Double)
                    Me("Pool6") = value
                End Set
            End Property

            Public Property Pool7 As Double
                Get
                    Return GetValue(Of Double)("Pool7")
                End Get
                Set(ByVal value As Double)
                    Me("Pool7") = value
                End Set
            End Property

            Public Property Pool8 As Double
                Get
                    Return GetValue(Of Double)("Pool8")
                End Get
                Set(ByVal value As Double)
                    Me("Pool8") = value
                End Set
            End Property

            Public Property Pool9 As Double
                Get
                    Return GetValue(Of Double)("Pool9")
                End Get
                Set(ByVal value As Double)
                    Me("Pool9") = value
                End Set
            End Property

            ''' <summary>
            ''' Last numbered pool; ExtraPool below is the only non-numeric pool value.
            ''' </summary>
            Public Property Pool10 As Double
                Get
                    Return GetValue(Of Double)("Pool10")
                End Get
                Set(ByVal value As Double)
                    Me("Pool10") = value
                End Set
            End Property

            ''' <summary>
            ''' String, so GetValue(Of String) here; reading it as a number would not match the
            ''' declared column type.
            ''' </summary>
            Public Property ExtraPool As String
                Get
                    Return GetValue(Of String)("ExtraPool")
                End Get
                Set(ByVal value As String)
                    Me("ExtraPool") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
