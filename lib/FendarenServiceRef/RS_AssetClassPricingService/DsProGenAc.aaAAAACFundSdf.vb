' Stand-in for the aaAAAACFundSdf table of the typed dataset DsProGenAc (RS_AssetClassPricingService service reference).
Namespace RS_AssetClassPricingService
    Partial Public Class DsProGenAc

        ''' <summary>
        ''' Typed table returned by GetUFund, GetUFundbyFundPoolID, GetUFundbyPoolID and
        ''' GetUFundList, and sent to UpdateuFund.
        ''' </summary>
        Public Class aaAAAACFundSdfDataTable
            Inherits FendarenDataTable(Of aaAAAACFundSdfRow)

            Public Sub New()
                ' Table name, then 10 name and type pairs: 21 arguments. Active is Int32 rather
                ' than Boolean, and the rate and margin columns are Decimal.
                MyBase.New("aaAAAACFundSdf", "uFundCode", GetType(String), "uFundName", GetType(String), "uFundCurrency", GetType(String), "qPoolID", GetType(String), "Active", GetType(Int32), "MgtFeeRate", GetType(Decimal), "TrusteeFeeRate", GetType(Decimal), "uFundMargin", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' uFundCode alone is the key, so two rows with the same code repeat a key value
                ' even if every other column differs.
                SetPrimaryKey("uFundCode")
            End Sub

            Public Function NewaaAAAACFundSdfRow() As aaAAAACFundSdfRow
                ' CType throws InvalidCastException unless NewRow returns an aaAAAACFundSdfRow.
                Return CType(NewRow(), aaAAAACFundSdfRow)
            End Function
        End Class

        Public Class aaAAAACFundSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: code outside this assembly uses NewaaAAAACFundSdfRow instead.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The single key column; setting it changes the row's key value, and two rows with the
            ''' same value repeat a key.
            ''' </summary>
            Public Property uFundCode As String
                Get
                    Return GetValue(Of String)("uFundCode")
                End Get
                Set(ByVal value As String)
                    Me("uFundCode") = value
                End Set
            End Property

            Public Property uFundName As String
                Get
                    Return GetValue(Of String)("uFundName")
                End Get
                Set(ByVal value As String)
                    Me("uFundName") = value
                End Set
            End Property

            ''' <summary>
            ''' String, like uFundCode and uFundName; no format is enforced here.
            ''' </summary>
            Public Property uFundCurrency As String
                Get
                    Return GetValue(Of String)("uFundCurrency")
                End Get
                Set(ByVal value As String)
                    Me("uFundCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' Plain column outside the key; GetUFundbyPoolID and GetUFundbyFundPoolID take an
            ''' argument of the same name.
            ''' </summary>
            Public Property qPoolID As String
                Get
                    Return GetValue(Of String)("qPoolID")
                End Get
                Set(ByVal value As String)
                    Me("qPoolID") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, matching the Int32 column; callers test its number, since there is no
            ''' Boolean form here.
            ''' </summary>
            Public Property Active As Integer
                Get
                    Return GetValue(Of Integer)("Active")
                End Get
                Set(ByVal value As Integer)
                    Me("Active") = value
                End Set
            End Property

            ''' <summary>
            ''' MgtFeeRate, TrusteeFeeRate and uFundMargin are Decimal, read with GetValue(Of
            ''' Decimal).
            ''' </summary>
            Public Property MgtFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("MgtFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("MgtFeeRate") = value
                End Set
            End Property

            Public Property TrusteeFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TrusteeFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TrusteeFeeRate") = value
                End Set
            End Property

            Public Property uFundMargin As Decimal
                Get
                    Return GetValue(Of Decimal)("uFundMargin")
                End Get
                Set(ByVal value As Decimal)
                    Me("uFundMargin") = value
                End Set
            End Property

            ''' <summary>
            ''' Declared GetType(DateTime), which is the same type as Date.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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
        End Class

    End Class
End Namespace
