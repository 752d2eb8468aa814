' Stand-in for the _AgentAssetClassSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentAssetClassSdfDataTable
            Inherits FendarenDataTable(Of _AgentAssetClassSdfRow)

            Public Sub New()
                MyBase.New("_AgentAssetClassSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgentCode", GetType(String), "qComAssetClass", GetType(String))
                ' The key spans two columns, so a row is identified by the pair. For example,
                ' ("A1", "EQ") and ("A1", "FI") are different keys, which lets one agent code
                ' appear with several asset classes.
                SetPrimaryKey("qAgentCode", "qComAssetClass")
            End Sub

            Public Function New_AgentAssetClassSdfRow() As _AgentAssetClassSdfRow
                Return CType(NewRow(), _AgentAssetClassSdfRow)
            End Function

            ''' <summary>
            ''' The arguments go to FindRow in the same order that SetPrimaryKey lists the key
            ''' columns. Keep both lists in step: swapping them would look up the agent code in the
            ''' asset-class column.
            ''' </summary>
            Public Function FindByqAgentCodeqComAssetClass(ByVal qAgentCode As String, ByVal qComAssetClass As String) As _AgentAssetClassSdfRow
                Return FindRow(qAgentCode, qComAssetClass)
            End Function
        End Class

        Public Class _AgentAssetClassSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built through the table's New_AgentAssetClassSdfRow, because this
            ''' constructor is Friend.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qAgentCode is half of the key. Changing it on a row already in the table changes the
            ''' pair under which FindByqAgentCodeqComAssetClass finds that row.
            ''' </summary>
            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Spelled with one "m" here, while _AgentBaseRateChartSdf spells its column
            ''' qCommAssetClass; each table must be addressed with its own spelling.
            ''' </summary>
            Public Property qComAssetClass As String
                Get
                    Return GetValue(Of String)("qComAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qComAssetClass") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
