' Stand-in for the BoAAAUPricingSwitchTrn table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        Public Class BoAAAUPricingSwitchTrnDataTable
            Inherits FendarenDataTable(Of BoAAAUPricingSwitchTrnRow)

            Public Sub New()
                MyBase.New("BoAAAUPricingSwitchTrn", "qValDate", GetType(DateTime), "RefFundCode", GetType(String), "FundFrom", GetType(String), "FundTo", GetType(String), "qCurrencyPair", GetType(String), "SwitchExRate", GetType(Decimal), "UnitFrom", GetType(Decimal), "UnitTo", GetType(Decimal), "AmountFrom", GetType(Decimal), "AmountTo", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                SetPrimaryKey("qValDate", "FundFrom", "FundTo")
            End Sub

            Public Function NewBoAAAUPricingSwitchTrnRow() As BoAAAUPricingSwitchTrnRow
                Return CType(NewRow(), BoAAAUPricingSwitchTrnRow)
            End Function

            Public Sub AddBoAAAUPricingSwitchTrnRow(ByVal row As BoAAAUPricingSwitchTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class BoAAAUPricingSwitchTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row is bound to this table's schema through the builder. Its indexer therefore
            ''' sees exactly the columns listed in the table constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    ' qValDate is part of the three-column key. DateTime equality includes the
                    ' time of day, so 10:00 and 00:00 on the same day are two different key
                    ' values.
                    Me("qValDate") = value
                End Set
            End Property

            Public Property RefFundCode As String
                Get
                    Return GetValue(Of String)("RefFundCode")
                End Get
                Set(ByVal value As String)
                    ' RefFundCode is outside the key. Rows with the same RefFundCode are told
                    ' apart only by qValDate, FundFrom and FundTo.
                    Me("RefFundCode") = value
                End Set
            End Property

            Public Property FundFrom As String
                Get
                    Return GetValue(Of String)("FundFrom")
                End Get
                Set(ByVal value As String)
                    ' FundFrom is a key column. Changing it on an added row changes the key under
                    ' which the row is found.
                    Me("FundFrom") = value
                End Set
            End Property

            Public Property FundTo As String
                Get
                    Return GetValue(Of String)("FundTo")
                End Get
                Set(ByVal value As String)
                    ' FundTo completes the key. A swap from X to Y and one from Y to X on the same
                    ' date are distinct keys, because order within the key matters.
                    Me("FundTo") = value
                End Set
            End Property

            Public Property qCurrencyPair As String
                Get
                    Return GetValue(Of String)("qCurrencyPair")
                End Get
                Set(ByVal value As String)
                    ' qCurrencyPair is a free String column with no link to the key. Nothing in
                    ' this class checks its format.
                    Me("qCurrencyPair") = value
                End Set
            End Property

            Public Property SwitchExRate As Decimal
                Get
                    Return GetValue(Of Decimal)("SwitchExRate")
                End Get
                Set(ByVal value As Decimal)
                    ' Decimal keeps base-10 digits exactly. Assigning Nothing stores 0D, because
                    ' Nothing converts to the Decimal default.
                    Me("SwitchExRate") = value
                End Set
            End Property

            Public Property UnitFrom As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFrom")
                End Get
                Set(ByVal value As Decimal)
                    ' UnitFrom and UnitTo are stored independently. This class keeps no relation
                    ' between them or with SwitchExRate; any such rule is the caller's to apply.
                    Me("UnitFrom") = value
                End Set
            End Property

            Public Property UnitTo As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitTo")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitTo") = value
                End Set
            End Property

            Public Property AmountFrom As Decimal
                Get
                    Return GetValue(Of Decimal)("AmountFrom")
                End Get
                Set(ByVal value As Decimal)
                    ' AmountFrom, like the other Decimal setters, stores whatever sign the caller
                    ' passes. There is no range check here.
                    Me("AmountFrom") = value
                End Set
            End Property

            Public Property AmountTo As Decimal
                Get
                    Return GetValue(Of Decimal)("AmountTo")
                End Get
                Set(ByVal value As Decimal)
                    Me("AmountTo") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' KeyInDate is not in the key. Writing it never affects which row a key lookup
                    ' finds.
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    ' KeyInBy is a plain String column. The last assignment wins, and no history
                    ' is kept.
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
