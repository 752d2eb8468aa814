' Stand-in for the paaAAABankAccountSdfSelectByPaymentEntity table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of four String columns, the three of the lookup table plus qCurrencyCode,
        ''' with no typed row properties.
        ''' </summary>
        Public Class paaAAABankAccountSdfSelectByPaymentEntityDataTable
            Inherits FendarenDataTable(Of paaAAABankAccountSdfSelectByPaymentEntityRow)

            Public Sub New()
                ' Every column here is String; pairs follow the table name, and the names match
                ' those on aaAAABankAccountSdfRow.
                MyBase.New("paaAAABankAccountSdfSelectByPaymentEntity", "PaymentEntity", GetType(String), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String))
            End Sub

            Public Function NewpaaAAABankAccountSdfSelectByPaymentEntityRow() As paaAAABankAccountSdfSelectByPaymentEntityRow
                ' CType throws InvalidCastException if NewRow does not build this row class.
                Return CType(NewRow(), paaAAABankAccountSdfSelectByPaymentEntityRow)
            End Function
        End Class

        Public Class paaAAABankAccountSdfSelectByPaymentEntityRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows come from NewpaaAAABankAccountSdfSelectByPaymentEntityRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
