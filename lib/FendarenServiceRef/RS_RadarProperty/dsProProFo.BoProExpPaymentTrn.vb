' Stand-in for the BoProExpPaymentTrn table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table of eight columns: three DateTime columns, Decimal for Amount, and String for
        ''' the rest.
        ''' </summary>
        Public Class BoProExpPaymentTrnDataTable
            Inherits FendarenDataTable(Of BoProExpPaymentTrnRow)

            Public Sub New()
                ' The name/type pairs give eight columns. Each name is repeated as a string in one
                ' property of BoProExpPaymentTrnRow, and both copies must stay identical.
                MyBase.New("BoProExpPaymentTrn", "AccDate", GetType(DateTime), "Amount", GetType(Decimal), "keyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PayDate", GetType(DateTime), "qProExpensesTypeCode", GetType(String), "qProPaymentTrxID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewBoProExpPaymentTrnRow() As BoProExpPaymentTrnRow
                ' NewRow creates a detached row, so fill it and add it to Rows before it takes
                ' part in the table. The cast fails if the base table builds another row type.
                Return CType(NewRow(), BoProExpPaymentTrnRow)
            End Function
        End Class

        Public Class BoProExpPaymentTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows come only from the table's NewRow within this
            ''' assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccDate, KeyInDate and PayDate are separate columns, and nothing here derives one
            ''' from another or orders them.
            ''' </summary>
            Public Property AccDate As Date
                Get
                    Return GetValue(Of Date)("AccDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Amount is Decimal, so base-ten sums stay exact: 0.1 plus 0.2 gives exactly 0.3,
            ''' where Double would give 0.30000000000000004.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    Me("Amount") = value
                End Set
            End Property

            ''' <summary>
            ''' The property and its key keep the lowercase k, because this table's column is named
            ''' keyInBy.
            ''' </summary>
            Public Property keyInBy As String
                Get
                    Return GetValue(Of String)("keyInBy")
                End Get
                Set(ByVal value As String)
                    Me("keyInBy") = value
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

            ''' <summary>
            ''' Because PayDate is a value type, assigning Nothing stores DateTime.MinValue rather
            ''' than an empty value.
            ''' </summary>
            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            Public Property qProExpensesTypeCode As String
                Get
                    Return GetValue(Of String)("qProExpensesTypeCode")
                End Get
                Set(ByVal value As String)
                    Me("qProExpensesTypeCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qProPaymentTrxID is stored as given, and nothing checks it against the TrxID passed
            ''' to GetBoProExpPaymentTrnByTrxID.
            ''' </summary>
            Public Property qProPaymentTrxID As String
                Get
                    Return GetValue(Of String)("qProPaymentTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qProPaymentTrxID") = value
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
        End Class

    End Class
End Namespace
