' Stand-in for the aaBNDVariableRateSdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Typed table keyed by HistoryDate and qStockCode. Rows are created with
        ''' NewaaBNDVariableRateSdfRow, added through Rows.Add, and fetched back with
        ''' FindByHistoryDateqStockCode.
        ''' </summary>
        Public Class aaBNDVariableRateSdfDataTable
            Inherits FendarenDataTable(Of aaBNDVariableRateSdfRow)

            Public Sub New()
                ' The table name comes first, then seven name and type pairs. BalanceMaturityValue
                ' and CashFlowRate are Decimal, so they keep exact decimal digits: 0.1 plus 0.2
                ' gives exactly 0.3, where Double gives 0.30000000000000004.
                MyBase.New("aaBNDVariableRateSdf", "BalanceMaturityValue", GetType(Decimal), "CashFlowRate", GetType(Decimal), "HistoryDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qStockCode", GetType(String), "Source", GetType(String))
                ' The key order, date then stock code, is the order in which
                ' FindByHistoryDateqStockCode passes its values to FindRow.
                SetPrimaryKey("HistoryDate", "qStockCode")
            End Sub

            Public Function NewaaBNDVariableRateSdfRow() As aaBNDVariableRateSdfRow
                ' Returns a detached row, not part of the table until it is added.
                Return CType(NewRow(), aaBNDVariableRateSdfRow)
            End Function

            Public Function FindByHistoryDateqStockCode(ByVal HistoryDate As Date, ByVal qStockCode As String) As aaBNDVariableRateSdfRow
                ' Both key parts are required; this method cannot find a row by stock code alone.
                Return FindRow(HistoryDate, qStockCode)
            End Function
        End Class

        Public Class aaBNDVariableRateSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows are built only by the table within this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BalanceMaturityValue As Decimal
                Get
                    ' Reads by column name; the Decimal type argument matches the column declared
                    ' as Decimal.
                    Return GetValue(Of Decimal)("BalanceMaturityValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("BalanceMaturityValue") = value
                End Set
            End Property

            Public Property CashFlowRate As Decimal
                Get
                    Return GetValue(Of Decimal)("CashFlowRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("CashFlowRate") = value
                End Set
            End Property

            Public Property HistoryDate As Date
                Get
                    ' Key part; Date here is the same type as the DateTime column declared for it.
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    ' Key part; its String type matches qStockCode in viewaaBNDSecuritySDF, so
                    ' values pass between the tables without conversion.
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property Source As String
                Get
                    Return GetValue(Of String)("Source")
                End Get
                Set(ByVal value As String)
                    Me("Source") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
