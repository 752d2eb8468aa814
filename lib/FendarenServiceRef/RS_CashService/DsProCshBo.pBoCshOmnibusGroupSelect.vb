' Stand-in for the pBoCshOmnibusGroupSelect table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshOmnibusGroupSelectDataTable
            Inherits FendarenDataTable(Of pBoCshOmnibusGroupSelectRow)

            Public Sub New()
                ' Declares PaymentEntity (String) and Group_Count (Integer). Only PaymentEntity
                ' gets a typed property, so Group_Count is read by name, underscore included,
                ' through the indexer.
                MyBase.New("pBoCshOmnibusGroupSelect", "PaymentEntity", GetType(String), "Group_Count", GetType(Integer))
            End Sub

            Public Function NewpBoCshOmnibusGroupSelectRow() As pBoCshOmnibusGroupSelectRow
                Return CType(NewRow(), pBoCshOmnibusGroupSelectRow)
            End Function
        End Class

        Public Class pBoCshOmnibusGroupSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Uses the column name PaymentEntity exactly as declared in the constructor. The same
            ''' name also appears in the funds-select, settled-maturity and bank-charges tables.
            ''' </summary>
            Public Property PaymentEntity As String
                Get
                    Return GetValue(Of String)("PaymentEntity")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntity") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
