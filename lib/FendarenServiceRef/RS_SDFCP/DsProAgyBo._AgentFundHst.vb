' Stand-in for the _AgentFundHst table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Declares a one-column table with Description as a String and a typed row factory. The
        ''' row class adds no properties, so that column is reached by name through the row's
        ''' indexer.
        ''' </summary>
        Public Class _AgentFundHstDataTable
            Inherits FendarenDataTable(Of _AgentFundHstRow)

            Public Sub New()
                MyBase.New("_AgentFundHst", "Description", GetType(String))
            End Sub

            Public Function New_AgentFundHstRow() As _AgentFundHstRow
                Return CType(NewRow(), _AgentFundHstRow)
            End Function
        End Class

        Public Class _AgentFundHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
