' Stand-in for the FoEqtPositionTrn_Instruction table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for FoEqtPositionTrn_InstructionRow. The generic argument is the row type
        ''' that NewFoEqtPositionTrn_InstructionRow casts to.
        ''' </summary>
        Public Class FoEqtPositionTrn_InstructionDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrn_InstructionRow)

            Public Sub New()
                ' Ten name/type pairs follow the table name: four Decimal (AlloMv, AlloPrice,
                ' NetProceed, OrderPrice) and six String. The row class below has one property per
                ' pair, under the same spelling. The column is "AlloMv", not "AlloMV", so that
                ' casing must be kept wherever this string appears.
                MyBase.New("FoEqtPositionTrn_Instruction", "AlloMv", GetType(Decimal), "AlloPrice", GetType(Decimal), "NetProceed", GetType(Decimal), "OrderPrice", GetType(Decimal), "qCPCode", GetType(String), "qFundCode", GetType(String), "qRepresentativeID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Status", GetType(String))
            End Sub

            Public Function NewFoEqtPositionTrn_InstructionRow() As FoEqtPositionTrn_InstructionRow
                ' The CType conversion fails with InvalidCastException if NewRow yields a row that
                ' is not FoEqtPositionTrn_InstructionRow.
                Return CType(NewRow(), FoEqtPositionTrn_InstructionRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads with GetValue(Of T) and writes with the default indexer. T always
        ''' matches the type registered for the column, so a Decimal column is never read as Double
        ''' here.
        ''' </summary>
        Public Class FoEqtPositionTrn_InstructionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' DataRowBuilder cannot be created by user code, and the constructor is Friend, so
                ' rows are obtained from the table rather than built directly.
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The column name "AlloMv" is the exact string from the constructor. A different
            ''' casing in one accessor would address a column that this table never declared.
            ''' </summary>
            Public Property AlloMv As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloMv")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloMv") = value
                End Set
            End Property

            Public Property AlloPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloPrice") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property OrderPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderPrice") = value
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

            Public Property qRepresentativeID As String
                Get
                    Return GetValue(Of String)("qRepresentativeID")
                End Get
                Set(ByVal value As String)
                    Me("qRepresentativeID") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode is String here, as in every other table of this dataset that carries it,
            ''' so the two can be matched directly.
            ''' </summary>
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

            ''' <summary>
            ''' Status is a plain String column. The code puts no check on its content, so any text,
            ''' or none, can be written.
            ''' </summary>
            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
