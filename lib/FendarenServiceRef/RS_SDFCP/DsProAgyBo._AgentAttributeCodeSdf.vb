' Stand-in for the _AgentAttributeCodeSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentAttributeCodeSdfDataTable
            Inherits FendarenDataTable(Of _AgentAttributeCodeSdfRow)

            Public Sub New()
                ' Only one column, Description, is declared, and no primary key is set.
                MyBase.New("_AgentAttributeCodeSdf", "Description", GetType(String))
            End Sub

            Public Function New_AgentAttributeCodeSdfRow() As _AgentAttributeCodeSdfRow
                Return CType(NewRow(), _AgentAttributeCodeSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed property is defined, so the Description column is reached only through the
        ''' row's name indexer, as in Me("Description").
        ''' </summary>
        Public Class _AgentAttributeCodeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
