' Stand-in for the BoAAAUPricingMultiClassSdf table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        Public Class BoAAAUPricingMultiClassSdfDataTable
            Inherits FendarenDataTable(Of BoAAAUPricingMultiClassSdfRow)

            Public Sub New()
                MyBase.New("BoAAAUPricingMultiClassSdf", "qFundCode", GetType(String), "BaseFundCode", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                SetPrimaryKey("qFundCode", "BaseFundCode")
            End Sub

            Public Function NewBoAAAUPricingMultiClassSdfRow() As BoAAAUPricingMultiClassSdfRow
                Return CType(NewRow(), BoAAAUPricingMultiClassSdfRow)
            End Function
        End Class

        Public Class BoAAAUPricingMultiClassSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are obtained through NewBoAAAUPricingMultiClassSdfRow rather than built by
            ''' callers, because the builder is only available to the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    ' qFundCode pairs with BaseFundCode in the key. One qFundCode may appear with
                    ' several BaseFundCode values, but each pair only once.
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property BaseFundCode As String
                Get
                    Return GetValue(Of String)("BaseFundCode")
                End Get
                Set(ByVal value As String)
                    ' Changing BaseFundCode on a row in the table moves it to a different key
                    ' pair.
                    Me("BaseFundCode") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' VB Date is System.DateTime, so the value matches the column type directly.
                    ' Assigning Nothing stores Date.MinValue, midnight on 1 January of year 1,
                    ' rather than an empty value.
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
