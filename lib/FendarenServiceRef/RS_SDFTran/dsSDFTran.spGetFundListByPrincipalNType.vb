' Stand-in for the spGetFundListByPrincipalNType table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Three String columns in the order qFundCode, AgentCode, AgentName. The row's properties
        ''' list them in a different order. That has no effect, because each property reads and
        ''' writes its column by name, not by position.
        ''' </summary>
        Public Class spGetFundListByPrincipalNTypeDataTable
            Inherits FendarenDataTable(Of spGetFundListByPrincipalNTypeRow)

            Public Sub New()
                MyBase.New("spGetFundListByPrincipalNType", "qFundCode", GetType(String), "AgentCode", GetType(String), "AgentName", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a detached row with the schema above. Set its properties, then add it with
            ''' Rows.Add. The cast fails with InvalidCastException if NewRow produces a row of
            ''' another type.
            ''' </summary>
            Public Function NewspGetFundListByPrincipalNTypeRow() As spGetFundListByPrincipalNTypeRow
                Return CType(NewRow(), spGetFundListByPrincipalNTypeRow)
            End Function
        End Class

        Public Class spGetFundListByPrincipalNTypeRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Reachable only from the DataTable row factory, because a DataRowBuilder can't be
            ''' obtained any other way.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AgentCode As String
                Get
                    Return GetValue(Of String)("AgentCode")
                End Get
                Set(ByVal value As String)
                    ' Writes through the DataRow indexer by column name. A name missing from the
                    ' table throws ArgumentException. On a row already in a table, the write can
                    ' change its RowState.
                    Me("AgentCode") = value
                End Set
            End Property

            Public Property AgentName As String
                Get
                    Return GetValue(Of String)("AgentName")
                End Get
                Set(ByVal value As String)
                    Me("AgentName") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
