' Stand-in for the _AgentComCategorySdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentComCategorySdfDataTable
            Inherits FendarenDataTable(Of _AgentComCategorySdfRow)

            Public Sub New()
                ' Five columns and no primary key, so no Find helper is generated and rows are
                ' located by their column values.
                MyBase.New("_AgentComCategorySdf", "Description", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgencyCode", GetType(String), "qAgentComCategory", GetType(String))
            End Sub

            Public Function New_AgentComCategorySdfRow() As _AgentComCategorySdfRow
                Return CType(NewRow(), _AgentComCategorySdfRow)
            End Function
        End Class

        Public Class _AgentComCategorySdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The Description text is stored as given; no length or content rule is applied in
            ''' this code.
            ''' </summary>
            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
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
            ''' Each row carries an agency code next to a category code. With no key declared, the
            ''' table itself sets no rule against the same category appearing under more than one
            ''' agency code.
            ''' </summary>
            Public Property qAgencyCode As String
                Get
                    Return GetValue(Of String)("qAgencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgencyCode") = value
                End Set
            End Property

            ''' <summary>
            ''' This name must keep the same spelling as the qAgentComCategory column of
            ''' _AgentCampaignSdf, because any pairing of the two tables by this value goes through
            ''' the name string.
            ''' </summary>
            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
