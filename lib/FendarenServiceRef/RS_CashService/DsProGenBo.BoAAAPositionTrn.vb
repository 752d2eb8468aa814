' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Single-column table whose only column, MasterBuyID, is a String.
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                MyBase.New("BoAAAPositionTrn", "MasterBuyID", GetType(String))
            End Sub

            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row whose one property reads MasterBuyID through GetValue and writes it through
        ''' the inherited indexer.
        ''' </summary>
        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property MasterBuyID As String
                Get
                    Return GetValue(Of String)("MasterBuyID")
                End Get
                Set(ByVal value As String)
                    Me("MasterBuyID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
