' Stand-in for the spBADeepMining table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' Typed wrapper over one result table. The constructor fixes its columns,
        ''' NewspBADeepMiningRow hands out rows already cast to spBADeepMiningRow, and each row
        ''' property reads and writes one column by its literal name. Renaming a column therefore
        ''' has to be done both in the constructor list and in the matching property.
        ''' </summary>
        Public Class spBADeepMiningDataTable
            Inherits FendarenDataTable(Of spBADeepMiningRow)

            Public Sub New()
                ' After the table name the arguments run in name, type pairs. The last four
                ' columns (Convexity, MDuration, YTM, qStockCode) get no typed property on
                ' spBADeepMiningRow, so they are reached only by name through the row's indexer,
                ' the same way the setters below write.
                MyBase.New("spBADeepMining", "Coupon", GetType(Decimal), "ExcelBasis", GetType(String), "Frequency", GetType(String), "KLSESectorName", GetType(String), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "qAssetClass", GetType(String), "StockCurrency", GetType(String), "StockDesc", GetType(String), "StockName", GetType(String), "Convexity", GetType(Decimal), "MDuration", GetType(Decimal), "YTM", GetType(Decimal), "qStockCode", GetType(String))
            End Sub

            Public Function NewspBADeepMiningRow() As spBADeepMiningRow
                ' CType works only because the generic base FendarenDataTable(Of
                ' spBADeepMiningRow) builds rows of this class. If it produced any other row type,
                ' this line would throw InvalidCastException rather than return Nothing.
                Return CType(NewRow(), spBADeepMiningRow)
            End Function
        End Class

        Public Class spBADeepMiningRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, and DataRowBuilder has no public
            ''' constructor in System.Data. Rows therefore come from the table's row factory,
            ''' reached through NewspBADeepMiningRow, and never from a plain New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads go through GetValue(Of Decimal) and writes through the indexer. In VB,
            ''' assigning Nothing to a Decimal turns into 0D before the setter runs, so this
            ''' property cannot store a database null.
            ''' </summary>
            Public Property Coupon As Decimal
                Get
                    Return GetValue(Of Decimal)("Coupon")
                End Get
                Set(ByVal value As Decimal)
                    Me("Coupon") = value
                End Set
            End Property

            Public Property ExcelBasis As String
                Get
                    Return GetValue(Of String)("ExcelBasis")
                End Get
                Set(ByVal value As String)
                    Me("ExcelBasis") = value
                End Set
            End Property

            Public Property Frequency As String
                Get
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
                End Set
            End Property

            Public Property KLSESectorName As String
                Get
                    Return GetValue(Of String)("KLSESectorName")
                End Get
                Set(ByVal value As String)
                    Me("KLSESectorName") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's name for System.DateTime, which matches the DateTime column type in the
            ''' constructor, so no conversion happens here. Assigning Nothing stores
            ''' DateTime.MinValue (1 January 0001), not an empty value.
            ''' </summary>
            Public Property LCD As Date
                Get
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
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

            Public Property StockDesc As String
                Get
                    Return GetValue(Of String)("StockDesc")
                End Get
                Set(ByVal value As String)
                    Me("StockDesc") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
