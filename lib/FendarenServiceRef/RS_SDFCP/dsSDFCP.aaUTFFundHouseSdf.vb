' Stand-in for the aaUTFFundHouseSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table of counterparty settings keyed by qCPCode in content only. No primary key is
        ''' declared, so duplicate qCPCode rows are allowed.
        ''' </summary>
        Public Class aaUTFFundHouseSdfDataTable
            Inherits FendarenDataTable(Of aaUTFFundHouseSdfRow)

            Public Sub New()
                ' CommRatio is Decimal and UpfrontTaxCalcMethod is Int32. The other value columns
                ' are String or DateTime. Each name here must equal the key its property uses.
                MyBase.New("aaUTFFundHouseSdf", "CommCalcBasis", GetType(String), "CommRatio", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PaymentType", GetType(String), "qCPCode", GetType(String), "UpfrontTaxCalcMethod", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to aaUTFFundHouseSdfRow. The caller adds the row to
            ''' the table.
            ''' </summary>
            Public Function NewaaUTFFundHouseSdfRow() As aaUTFFundHouseSdfRow
                Return CType(NewRow(), aaUTFFundHouseSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: properties map one column each by name through GetValue(Of T) and the
        ''' indexer.
        ''' </summary>
        Public Class aaUTFFundHouseSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor, reached through NewaaUTFFundHouseSdfRow from outside the
            ''' assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CommCalcBasis As String
                Get
                    Return GetValue(Of String)("CommCalcBasis")
                End Get
                Set(ByVal value As String)
                    Me("CommCalcBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column, so ratios are stored without binary rounding; the setter does no
            ''' range check.
            ''' </summary>
            Public Property CommRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("CommRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("CommRatio") = value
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

            Public Property PaymentType As String
                Get
                    Return GetValue(Of String)("PaymentType")
                End Get
                Set(ByVal value As String)
                    Me("PaymentType") = value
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

            ''' <summary>
            ''' Integer code for the method; any integer can be stored because the setter does not
            ''' check the value.
            ''' </summary>
            Public Property UpfrontTaxCalcMethod As Integer
                Get
                    Return GetValue(Of Integer)("UpfrontTaxCalcMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("UpfrontTaxCalcMethod") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
