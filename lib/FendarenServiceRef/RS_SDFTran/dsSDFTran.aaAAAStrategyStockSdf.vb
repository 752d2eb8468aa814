' Stand-in for the aaAAAStrategyStockSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAAStrategyStockSdf, nested in dsSDFTran and parameterised with
        ''' aaAAAStrategyStockSdfRow.
        ''' </summary>
        Public Class aaAAAStrategyStockSdfDataTable
            Inherits FendarenDataTable(Of aaAAAStrategyStockSdfRow)

            Public Sub New()
                ' Five columns: a Decimal StrategyPercentage, KeyInDate and KeyInBy, and two
                ' String codes. qStrategyCode and qStockCode share their names and types with
                ' columns of aaAAAStrategySdf and aaAAASecuritySdf.
                MyBase.New("aaAAAStrategyStockSdf", "StrategyPercentage", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qStrategyCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws if the base yields another row type; the row is created but not added.
            ''' </summary>
            Public Function NewaaAAAStrategyStockSdfRow() As aaAAAStrategyStockSdfRow
                Return CType(NewRow(), aaAAAStrategyStockSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per column, listed in ordinal name order. Each property
        ''' accesses its column by name.
        ''' </summary>
        Public Class aaAAAStrategyStockSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is System.DateTime, matching the column's declared type.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, so a share such as 12.5 is stored exactly. No range check is applied on
            ''' set.
            ''' </summary>
            Public Property StrategyPercentage As Decimal
                Get
                    Return GetValue(Of Decimal)("StrategyPercentage")
                End Get
                Set(ByVal value As Decimal)
                    ' Written as given; nothing here checks that the percentages of one strategy
                    ' add up to any total.
                    Me("StrategyPercentage") = value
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

            ''' <summary>
            ''' Uses the same column name as aaAAAStrategySdf's qStrategyCode, which lets the two
            ''' tables be matched on the code.
            ''' </summary>
            Public Property qStrategyCode As String
                Get
                    Return GetValue(Of String)("qStrategyCode")
                End Get
                Set(ByVal value As String)
                    Me("qStrategyCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
