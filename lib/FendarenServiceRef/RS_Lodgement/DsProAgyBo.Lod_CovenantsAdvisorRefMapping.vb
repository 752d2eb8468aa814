' Stand-in for the Lod_CovenantsAdvisorRefMapping table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table with two string columns, AgentCode and CovenantCode. It is the argument type
        ''' of Lod_CovenantsAdvisorRefMapping_Update. The matching Get operation returns an untyped
        ''' DataTable instead, so data read back is not in this type.
        ''' </summary>
        Public Class Lod_CovenantsAdvisorRefMappingDataTable
            Inherits FendarenDataTable(Of Lod_CovenantsAdvisorRefMappingRow)

            Public Sub New()
                MyBase.New("Lod_CovenantsAdvisorRefMapping", "AgentCode", GetType(String), "CovenantCode", GetType(String))
            End Sub

            Public Function NewLod_CovenantsAdvisorRefMappingRow() As Lod_CovenantsAdvisorRefMappingRow
                ' The returned row is detached. This class has no Add helper, so the caller must
                ' pass the row to Rows.Add itself.
                Return CType(NewRow(), Lod_CovenantsAdvisorRefMappingRow)
            End Function
        End Class

        Public Class Lod_CovenantsAdvisorRefMappingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AgentCode As String
                Get
                    Return GetValue(Of String)("AgentCode")
                End Get
                Set(ByVal value As String)
                    Me("AgentCode") = value
                End Set
            End Property

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
