' Stand-in for the _AgentOthCodeMapSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines a five-column table that holds a qAgentCodeMap value for each SourceType and
        ''' qAgentCode pair, plus who keyed it in and when. The constructor declares the columns and
        ''' then the two-part key. New_AgentOthCodeMapSdfRow makes a typed row without adding it,
        ''' and FindBySourceTypeqAgentCode reads a row by that pair.
        ''' </summary>
        Public Class _AgentOthCodeMapSdfDataTable
            Inherits FendarenDataTable(Of _AgentOthCodeMapSdfRow)

            Public Sub New()
                MyBase.New("_AgentOthCodeMapSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgentCode", GetType(String), "qAgentCodeMap", GetType(String), "SourceType", GetType(String))
                ' The key puts SourceType first, although it is the last column declared.
                ' FindBySourceTypeqAgentCode follows this key order, not the column order.
                SetPrimaryKey("SourceType", "qAgentCode")
            End Sub

            Public Function New_AgentOthCodeMapSdfRow() As _AgentOthCodeMapSdfRow
                Return CType(NewRow(), _AgentOthCodeMapSdfRow)
            End Function

            ''' <summary>
            ''' Both parameters are String and are passed by position. A call that gives qAgentCode
            ''' first still compiles but searches for the wrong pair.
            ''' </summary>
            Public Function FindBySourceTypeqAgentCode(ByVal SourceType As String, ByVal qAgentCode As String) As _AgentOthCodeMapSdfRow
                Return FindRow(SourceType, qAgentCode)
            End Function
        End Class

        Public Class _AgentOthCodeMapSdfRow
            Inherits FendarenDataRow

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

            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qAgentCodeMap is outside the key, so changing it does not change the pair a row is
            ''' found under.
            ''' </summary>
            Public Property qAgentCodeMap As String
                Get
                    Return GetValue(Of String)("qAgentCodeMap")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCodeMap") = value
                End Set
            End Property

            Public Property SourceType As String
                Get
                    Return GetValue(Of String)("SourceType")
                End Get
                Set(ByVal value As String)
                    Me("SourceType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
