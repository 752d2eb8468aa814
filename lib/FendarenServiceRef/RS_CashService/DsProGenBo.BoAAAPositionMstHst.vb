' Stand-in for the BoAAAPositionMstHst table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Single-column table whose only column, qMasterID, is a String.
        ''' </summary>
        Public Class BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstRow)

            Public Sub New()
                MyBase.New("BoAAAPositionMstHst", "qMasterID", GetType(String))
            End Sub

            Public Function NewBoAAAPositionMstHstRow() As BoAAAPositionMstHstRow
                Return CType(NewRow(), BoAAAPositionMstHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row whose one property reaches the qMasterID column by name. The String type
        ''' matches qMasterID in FoCshProposeTrn, so values copy across.
        ''' </summary>
        Public Class BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qMasterID As String
                Get
                    Return GetValue(Of String)("qMasterID")
                End Get
                Set(ByVal value As String)
                    Me("qMasterID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
