' Stand-in for the paaAAABankAccSdfLookupByPaymentEntity table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of three String columns with no typed row properties; values are read and
        ''' written through the row's string indexer.
        ''' </summary>
        Public Class paaAAABankAccSdfLookupByPaymentEntityDataTable
            Inherits FendarenDataTable(Of paaAAABankAccSdfLookupByPaymentEntityRow)

            Public Sub New()
                ' The columns PaymentEntity, qBankAccNo and qCPCode share their names with
                ' properties of aaAAABankAccountSdfRow, so values line up by name.
                MyBase.New("paaAAABankAccSdfLookupByPaymentEntity", "PaymentEntity", GetType(String), "qBankAccNo", GetType(String), "qCPCode", GetType(String))
            End Sub

            Public Function NewpaaAAABankAccSdfLookupByPaymentEntityRow() As paaAAABankAccSdfLookupByPaymentEntityRow
                ' The cast assumes NewRow builds this row class; otherwise CType throws.
                Return CType(NewRow(), paaAAABankAccSdfLookupByPaymentEntityRow)
            End Function
        End Class

        Public Class paaAAABankAccSdfLookupByPaymentEntityRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: only the table creates rows.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
