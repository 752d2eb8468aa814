' Stand-in for the _AgentMasterHst table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines a fourteen-column table and its typed row, with no primary key and no Find, Add
        ''' or Remove helpers. Rows come from New_AgentMasterHstRow and are filled through the typed
        ''' properties; nothing here adds a row to the table. The columns hold codes and ranks for
        ''' an agent, a sub-agent and a last-linked agent, together with two Decimal rates,
        ''' FundCommCat, OvrCalcBasis, qCommAssetClass, HistoryDate and the key-in audit pair.
        ''' </summary>
        Public Class _AgentMasterHstDataTable
            Inherits FendarenDataTable(Of _AgentMasterHstRow)

            Public Sub New()
                ' Twenty-nine arguments: the table name and fourteen name/type pairs. Columns are
                ' declared in alphabetical order, and the properties below follow the same order,
                ' which makes a missing or misspelt pair easier to spot.
                MyBase.New("_AgentMasterHst", "AgencySharingRate", GetType(Decimal), "AgentRank", GetType(String), "FundCommCat", GetType(String), "HistoryDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LstLinkAgentRank", GetType(String), "OverrideRate", GetType(Decimal), "OvrCalcBasis", GetType(String), "qAgentCode", GetType(String), "qCommAssetClass", GetType(String), "qLstLinkAgentCode", GetType(String), "qSubAgentCode", GetType(String), "SubAgentRank", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a typed row that this method does not add. No key is declared, so nothing in
            ''' this file stops two rows from holding identical values.
            ''' </summary>
            Public Function New_AgentMasterHstRow() As _AgentMasterHstRow
                Return CType(NewRow(), _AgentMasterHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per column. Each getter and setter names its column with the
        ''' same string literal the constructor uses.
        ''' </summary>
        Public Class _AgentMasterHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AgencySharingRate and OverrideRate are Decimal, so rates kept here stay exact in
            ''' base ten.
            ''' </summary>
            Public Property AgencySharingRate As Decimal
                Get
                    Return GetValue(Of Decimal)("AgencySharingRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("AgencySharingRate") = value
                End Set
            End Property

            Public Property AgentRank As String
                Get
                    Return GetValue(Of String)("AgentRank")
                End Get
                Set(ByVal value As String)
                    Me("AgentRank") = value
                End Set
            End Property

            Public Property FundCommCat As String
                Get
                    Return GetValue(Of String)("FundCommCat")
                End Get
                Set(ByVal value As String)
                    Me("FundCommCat") = value
                End Set
            End Property

            ''' <summary>
            ''' Compared with _AgentMasterSpecialSdf, this table adds HistoryDate, AgentRank,
            ''' LstLinkAgentRank, SubAgentRank and qLstLinkAgentCode. The nine shared columns have
            ''' identical names and types, so values can be copied between the two tables column by
            ''' column.
            ''' </summary>
            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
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
            ''' LstLinkAgentRank pairs with qLstLinkAgentCode, as AgentRank pairs with qAgentCode
            ''' and SubAgentRank with qSubAgentCode. Nothing in this class ties a rank to its code,
            ''' so keep them consistent when setting either one.
            ''' </summary>
            Public Property LstLinkAgentRank As String
                Get
                    Return GetValue(Of String)("LstLinkAgentRank")
                End Get
                Set(ByVal value As String)
                    Me("LstLinkAgentRank") = value
                End Set
            End Property

            Public Property OverrideRate As Decimal
                Get
                    Return GetValue(Of Decimal)("OverrideRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OverrideRate") = value
                End Set
            End Property

            Public Property OvrCalcBasis As String
                Get
                    Return GetValue(Of String)("OvrCalcBasis")
                End Get
                Set(ByVal value As String)
                    Me("OvrCalcBasis") = value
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

            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property

            Public Property qLstLinkAgentCode As String
                Get
                    Return GetValue(Of String)("qLstLinkAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qLstLinkAgentCode") = value
                End Set
            End Property

            Public Property qSubAgentCode As String
                Get
                    Return GetValue(Of String)("qSubAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qSubAgentCode") = value
                End Set
            End Property

            Public Property SubAgentRank As String
                Get
                    Return GetValue(Of String)("SubAgentRank")
                End Get
                Set(ByVal value As String)
                    Me("SubAgentRank") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
