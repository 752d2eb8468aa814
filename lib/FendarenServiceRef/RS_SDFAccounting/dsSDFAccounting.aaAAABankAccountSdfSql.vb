' Stand-in for the aaAAABankAccountSdfSql table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table with the same bank-account columns as aaAAABankAccountSdf minus qFundCode,
        ''' thirteen in all, each with a property on aaAAABankAccountSdfSqlRow.
        ''' </summary>
        Public Class aaAAABankAccountSdfSqlDataTable
            Inherits FendarenDataTable(Of aaAAABankAccountSdfSqlRow)

            Public Sub New()
                ' Name/type pairs after the table name; only KeyInDate is DateTime. A column added
                ' here needs a property below with the identical name string.
                MyBase.New("aaAAABankAccountSdfSql", "BankAccName", GetType(String), "BankFlag", GetType(String), "BankGL", GetType(String), "DedicatedBank", GetType(String), "DefaultedBankDist", GetType(String), "DefaultedBankFor", GetType(String), "DefaultedBankLoc", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PaymentEntity", GetType(String), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String))
            End Sub

            Public Function NewaaAAABankAccountSdfSqlRow() As aaAAABankAccountSdfSqlRow
                ' The cast depends on NewRow producing this row class, otherwise CType throws
                ' InvalidCastException.
                Return CType(NewRow(), aaAAABankAccountSdfSqlRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property is a thin typed view over one column: GetValue(Of T) to read, the string
        ''' indexer to write, with the column name as the only link to the table schema.
        ''' </summary>
        Public Class aaAAABankAccountSdfSqlRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so outside this assembly rows are obtained through
            ''' NewaaAAABankAccountSdfSqlRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BankAccName As String
                Get
                    ' The column name literal must match the constructor's string exactly, or this
                    ' getter fails at run time rather than at compile time.
                    Return GetValue(Of String)("BankAccName")
                End Get
                Set(ByVal value As String)
                    Me("BankAccName") = value
                End Set
            End Property

            Public Property BankFlag As String
                Get
                    Return GetValue(Of String)("BankFlag")
                End Get
                Set(ByVal value As String)
                    Me("BankFlag") = value
                End Set
            End Property

            Public Property BankGL As String
                Get
                    Return GetValue(Of String)("BankGL")
                End Get
                Set(ByVal value As String)
                    Me("BankGL") = value
                End Set
            End Property

            Public Property DedicatedBank As String
                Get
                    Return GetValue(Of String)("DedicatedBank")
                End Get
                Set(ByVal value As String)
                    Me("DedicatedBank") = value
                End Set
            End Property

            Public Property DefaultedBankDist As String
                Get
                    Return GetValue(Of String)("DefaultedBankDist")
                End Get
                Set(ByVal value As String)
                    Me("DefaultedBankDist") = value
                End Set
            End Property

            Public Property DefaultedBankFor As String
                Get
                    Return GetValue(Of String)("DefaultedBankFor")
                End Get
                Set(ByVal value As String)
                    Me("DefaultedBankFor") = value
                End Set
            End Property

            Public Property DefaultedBankLoc As String
                Get
                    Return GetValue(Of String)("DefaultedBankLoc")
                End Get
                Set(ByVal value As String)
                    Me("DefaultedBankLoc") = value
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
                    ' Date here and DateTime in the constructor name the same type, which keeps
                    ' reader, setter and column consistent.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    ' qBankAccNo, qCPCode and PaymentEntity share their names with the
                    ' by-payment-entity lookup tables, so values can be matched across them by
                    ' column name.
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccNo") = value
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

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    ' This is the last column; unlike aaAAABankAccountSdfRow there is no qFundCode
                    ' property, and reading row("qFundCode") on this table fails.
                    Me("qCurrencyCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
