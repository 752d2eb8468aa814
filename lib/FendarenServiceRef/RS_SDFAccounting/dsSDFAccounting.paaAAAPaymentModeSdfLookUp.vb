' Stand-in for the paaAAAPaymentModeSdfLookUp table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of two String columns, a description and qPaymentModeID, with no typed row
        ''' properties.
        ''' </summary>
        Public Class paaAAAPaymentModeSdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAAPaymentModeSdfLookUpRow)

            Public Sub New()
                ' Pairs after the table name; both columns are String, so an ID that looks numeric
                ' still has to be compared as text.
                MyBase.New("paaAAAPaymentModeSdfLookUp", "PaymentModeDesc", GetType(String), "qPaymentModeID", GetType(String))
            End Sub

            Public Function NewpaaAAAPaymentModeSdfLookUpRow() As paaAAAPaymentModeSdfLookUpRow
                ' CType throws InvalidCastException if NewRow returns another row class.
                Return CType(NewRow(), paaAAAPaymentModeSdfLookUpRow)
            End Function
        End Class

        Public Class paaAAAPaymentModeSdfLookUpRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows come only from the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
