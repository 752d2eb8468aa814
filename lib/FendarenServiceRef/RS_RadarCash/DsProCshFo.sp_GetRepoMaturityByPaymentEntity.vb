' Stand-in for the sp_GetRepoMaturityByPaymentEntity table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with three columns: DatePlaced, PaymentEntity and RepoMaturity.
        ''' </summary>
        Public Class sp_GetRepoMaturityByPaymentEntityDataTable
            Inherits FendarenDataTable(Of sp_GetRepoMaturityByPaymentEntityRow)

            Public Sub New()
                ' All three columns declared here have matching properties in the row class below,
                ' with the same types.
                MyBase.New("sp_GetRepoMaturityByPaymentEntity", "DatePlaced", GetType(DateTime), "PaymentEntity", GetType(String), "RepoMaturity", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' CType raises InvalidCastException if NewRow returns an object of any other row
            ''' class.
            ''' </summary>
            Public Function Newsp_GetRepoMaturityByPaymentEntityRow() As sp_GetRepoMaturityByPaymentEntityRow
                Return CType(NewRow(), sp_GetRepoMaturityByPaymentEntityRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads through GetValue(Of T) and writes through the string indexer, using
        ''' the column names from the constructor.
        ''' </summary>
        Public Class sp_GetRepoMaturityByPaymentEntityRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' DatePlaced is a DateTime column, and Date is the same type in VB, so no conversion
            ''' happens.
            ''' </summary>
            Public Property DatePlaced As Date
                Get
                    Return GetValue(Of Date)("DatePlaced")
                End Get
                Set(ByVal value As Date)
                    Me("DatePlaced") = value
                End Set
            End Property

            ''' <summary>
            ''' PaymentEntity is a String column, and the property passes String to GetValue to
            ''' match.
            ''' </summary>
            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
                End Set
            End Property

            ''' <summary>
            ''' RepoMaturity is Decimal, so sums across rows stay in exact base-10 arithmetic with
            ''' no Double rounding.
            ''' </summary>
            Public Property RepoMaturity As Decimal
                Get
                    Return GetValue(Of Decimal)("RepoMaturity")
                End Get
                Set(ByVal value As Decimal)
                    Me("RepoMaturity") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
