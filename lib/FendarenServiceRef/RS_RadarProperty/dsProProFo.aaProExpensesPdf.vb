' Stand-in for the aaProExpensesPdf table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table whose rows are aaProExpensesPdfRow objects. The generic argument binds the
        ''' base table to that row class, and the constructor fixes the columns, so each column has
        ''' a property of the same name on the row.
        ''' </summary>
        Public Class aaProExpensesPdfDataTable
            Inherits FendarenDataTable(Of aaProExpensesPdfRow)

            Public Sub New()
                ' After the table name, the arguments come in name and type pairs, eleven columns
                ' in all. Frequency is Double, the two payment dates and KeyInDate are DateTime,
                ' PaymentAmount is Decimal, PaymentExpiry is Boolean, and the rest are strings.
                ' Each name must match, letter for letter, the string its row property reads and
                ' writes, so renaming a column means editing both places.
                MyBase.New("aaProExpensesPdf", "Frequency", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "NextPaymentFinalDueDate", GetType(DateTime), "NextPaymentValueDate", GetType(DateTime), "PaymentAmount", GetType(Decimal), "PaymentExpiry", GetType(Boolean), "qCPCode", GetType(String), "qFundCode", GetType(String), "qProExpensesCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the result of NewRow to the typed row. The new row is detached until it is
            ''' added to Rows, and the cast throws InvalidCastException if the base table ever
            ''' builds a row of another class.
            ''' </summary>
            Public Function NewaaProExpensesPdfRow() As aaProExpensesPdfRow
                Return CType(NewRow(), aaProExpensesPdfRow)
            End Function
        End Class

        Public Class aaProExpensesPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so code outside this assembly cannot construct a row directly; rows are
            ''' built from a DataRowBuilder during the table's row creation.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property pairs a typed read through GetValue with a write through the row's
            ''' default indexer, keyed by the column name. The property type matches the column type
            ''' declared in the table constructor, and the compiler does not check the name string
            ''' against the columns.
            ''' </summary>
            Public Property Frequency As Double
                Get
                    Return GetValue(Of Double)("Frequency")
                End Get
                Set(ByVal value As Double)
                    Me("Frequency") = value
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

            Public Property NextPaymentFinalDueDate As Date
                Get
                    Return GetValue(Of Date)("NextPaymentFinalDueDate")
                End Get
                Set(ByVal value As Date)
                    Me("NextPaymentFinalDueDate") = value
                End Set
            End Property

            Public Property NextPaymentValueDate As Date
                Get
                    Return GetValue(Of Date)("NextPaymentValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("NextPaymentValueDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here, unlike the Double Frequency column, so amounts keep exact decimal
            ''' digits: 0.1 plus 0.2 stays 0.3 as a Decimal, where a Double gives
            ''' 0.30000000000000004.
            ''' </summary>
            Public Property PaymentAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("PaymentAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("PaymentAmount") = value
                End Set
            End Property

            Public Property PaymentExpiry As Boolean
                Get
                    Return GetValue(Of Boolean)("PaymentExpiry")
                End Get
                Set(ByVal value As Boolean)
                    Me("PaymentExpiry") = value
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

            Public Property qProExpensesCode As String
                Get
                    Return GetValue(Of String)("qProExpensesCode")
                End Get
                Set(ByVal value As String)
                    Me("qProExpensesCode") = value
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
