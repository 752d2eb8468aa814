' Stand-in for the aaDerCouponEventMngtSdf table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaDerCouponEventMngtSdfDataTable
            Inherits FendarenDataTable(Of aaDerCouponEventMngtSdfRow)

            Public Sub New()
                ' Eight name/type pairs. No primary key is set here, and PeriodNo is kept as text
                ' rather than a number.
                MyBase.New("aaDerCouponEventMngtSdf", "CouponRate", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qStockCode", GetType(String), "StartDate", GetType(DateTime), "EndDate", GetType(DateTime), "PeriodNo", GetType(String), "SettlementDate", GetType(DateTime))
            End Sub

            Public Function NewaaDerCouponEventMngtSdfRow() As aaDerCouponEventMngtSdfRow
                Return CType(NewRow(), aaDerCouponEventMngtSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Only five of the eight columns have typed properties. EndDate, PeriodNo and
        ''' SettlementDate must be reached by column name.
        ''' </summary>
        Public Class aaDerCouponEventMngtSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside this assembly gets rows only through
            ''' NewaaDerCouponEventMngtSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CouponRate As Decimal
                Get
                    ' The column name in each getter and setter has to match the constructor's
                    ' list exactly. A misspelling still compiles and fails only when the property
                    ' is used.
                    Return GetValue(Of Decimal)("CouponRate")
                End Get
                Set(ByVal value As Decimal)
                    ' No range check runs before the write, so a zero or negative rate is stored
                    ' as given.
                    Me("CouponRate") = value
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
                    ' KeyInDate and KeyInBy are ordinary columns. Nothing in this class fills
                    ' them, so whoever builds the row sets both.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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

            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
