' Stand-in for the pGetAgentMasterHstView table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Table of twelve columns with no typed properties on its row class, so values are read
        ''' and written through the row's name indexer.
        ''' </summary>
        Public Class pGetAgentMasterHstViewDataTable
            Inherits FendarenDataTable(Of pGetAgentMasterHstViewRow)

            Public Sub New()
                ' AgencySharingRate and OverrideRate are Decimal and HistoryDate is DateTime. The
                ' other nine columns are String.
                MyBase.New("pGetAgentMasterHstView", "AgencySharingRate", GetType(Decimal), "AgentRank", GetType(String), "FundCommCat", GetType(String), "HistoryDate", GetType(DateTime), "LstLinkAgentRank", GetType(String), "OverrideRate", GetType(Decimal), "OvrCalcBasis", GetType(String), "SubAgentRank", GetType(String), "qAgentCode", GetType(String), "qCommAssetClass", GetType(String), "qLstLinkAgentCode", GetType(String), "qSubAgentCode", GetType(String))
            End Sub

            Public Function NewpGetAgentMasterHstViewRow() As pGetAgentMasterHstViewRow
                ' Returns a detached row, which joins the table only once added to Rows.
                Return CType(NewRow(), pGetAgentMasterHstViewRow)
            End Function
        End Class

        Public Class pGetAgentMasterHstViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
