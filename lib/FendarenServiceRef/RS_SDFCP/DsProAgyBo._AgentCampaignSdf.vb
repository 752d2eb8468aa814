' Stand-in for the _AgentCampaignSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentCampaignSdfDataTable
            Inherits FendarenDataTable(Of _AgentCampaignSdfRow)

            Public Sub New()
                ' Ten columns with no key. CommAdjRate and UpfrontAdjRate are declared as String,
                ' not as numbers, and the three date columns are DateTime.
                MyBase.New("_AgentCampaignSdf", "CommAdjRate", GetType(String), "CommCalcBasis", GetType(String), "Description", GetType(String), "EndDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgentComCategory", GetType(String), "qCampaignCode", GetType(String), "StartDate", GetType(DateTime), "UpfrontAdjRate", GetType(String))
            End Sub

            Public Function New_AgentCampaignSdfRow() As _AgentCampaignSdfRow
                Return CType(NewRow(), _AgentCampaignSdfRow)
            End Function
        End Class

        Public Class _AgentCampaignSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The rate is kept as text, so it has to be parsed before any arithmetic. The column
            ''' accepts any string, including one that is not a number.
            ''' </summary>
            Public Property CommAdjRate As String
                Get
                    Return GetValue(Of String)("CommAdjRate")
                End Get
                Set(ByVal value As String)
                    Me("CommAdjRate") = value
                End Set
            End Property

            ''' <summary>
            ''' CommCalcBasis is free text; nothing in this table limits it to a fixed set of
            ''' values.
            ''' </summary>
            Public Property CommCalcBasis As String
                Get
                    Return GetValue(Of String)("CommCalcBasis")
                End Get
                Set(ByVal value As String)
                    Me("CommCalcBasis") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' StartDate and EndDate are independent columns. Any rule that one comes before the
            ''' other is left to the code that fills the row.
            ''' </summary>
            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
                End Set
            End Property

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
            ''' This name matches, letter for letter, the qAgentComCategory column of
            ''' _AgentComCategorySdf. Code that pairs the two tables by this column relies on that
            ''' spelling, since no relation is declared here.
            ''' </summary>
            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
                End Set
            End Property

            ''' <summary>
            ''' qCampaignCode is not declared as a key in this code, so the table sets no rule that
            ''' one code appears only once.
            ''' </summary>
            Public Property qCampaignCode As String
                Get
                    Return GetValue(Of String)("qCampaignCode")
                End Get
                Set(ByVal value As String)
                    Me("qCampaignCode") = value
                End Set
            End Property

            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Like CommAdjRate, this rate is a string and has to be parsed by whoever reads it.
            ''' </summary>
            Public Property UpfrontAdjRate As String
                Get
                    Return GetValue(Of String)("UpfrontAdjRate")
                End Get
                Set(ByVal value As String)
                    Me("UpfrontAdjRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
