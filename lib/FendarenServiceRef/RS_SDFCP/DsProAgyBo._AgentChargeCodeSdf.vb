' Stand-in for the _AgentChargeCodeSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentChargeCodeSdfDataTable
            Inherits FendarenDataTable(Of _AgentChargeCodeSdfRow)

            Public Sub New()
                MyBase.New("_AgentChargeCodeSdf", "Description", GetType(String))
            End Sub

            Public Function New_AgentChargeCodeSdfRow() As _AgentChargeCodeSdfRow
                Return CType(NewRow(), _AgentChargeCodeSdfRow)
            End Function
        End Class

        Public Class _AgentChargeCodeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
