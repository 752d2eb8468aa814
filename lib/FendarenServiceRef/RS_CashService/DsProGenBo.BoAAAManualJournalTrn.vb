' Stand-in for the BoAAAManualJournalTrn table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Table with four columns: GLKey and Description as String, AccDate as DateTime and Amount
        ''' as Decimal.
        ''' </summary>
        Public Class BoAAAManualJournalTrnDataTable
            Inherits FendarenDataTable(Of BoAAAManualJournalTrnRow)

            Public Sub New()
                MyBase.New("BoAAAManualJournalTrn", "GLKey", GetType(String), "AccDate", GetType(DateTime), "Amount", GetType(Decimal), "Description", GetType(String))
            End Sub

            Public Function NewBoAAAManualJournalTrnRow() As BoAAAManualJournalTrnRow
                Return CType(NewRow(), BoAAAManualJournalTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Only GLKey has a typed property. AccDate, Amount and Description are read and written
        ''' through the inherited name indexer, for example row("Amount").
        ''' </summary>
        Public Class BoAAAManualJournalTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property GLKey As String
                Get
                    Return GetValue(Of String)("GLKey")
                End Get
                Set(ByVal value As String)
                    Me("GLKey") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
