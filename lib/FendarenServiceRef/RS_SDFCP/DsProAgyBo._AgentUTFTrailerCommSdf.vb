' Stand-in for the _AgentUTFTrailerCommSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentUTFTrailerCommSdfDataTable
            Inherits FendarenDataTable(Of _AgentUTFTrailerCommSdfRow)

            Public Sub New()
                MyBase.New("_AgentUTFTrailerCommSdf", "Description", GetType(String))
            End Sub

            Public Function New_AgentUTFTrailerCommSdfRow() As _AgentUTFTrailerCommSdfRow
                Return CType(NewRow(), _AgentUTFTrailerCommSdfRow)
            End Function
        End Class

        Public Class _AgentUTFTrailerCommSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
