' Stand-in for the pBoAAAPositionSettMasterDetailSelect table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pBoAAAPositionSettMasterDetailSelectDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionSettMasterDetailSelectRow)

            Public Sub New()
                ' Nine columns: SettleAmt is the only Decimal, KeyInDate and SettleDate are the
                ' only DateTime, and the rest are String. qSettleID, qCPCode and qFundCode are
                ' String here as in BoAAASettlementTrn, so values match between the two tables
                ' without conversion.
                MyBase.New("pBoAAAPositionSettMasterDetailSelect", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "SettleAmt", GetType(Decimal), "SettleBankAcc", GetType(String), "SettleDate", GetType(DateTime), "qCPCode", GetType(String), "qFundCode", GetType(String), "qSettleID", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionSettMasterDetailSelectRow() As pBoAAAPositionSettMasterDetailSelectRow
                Return CType(NewRow(), pBoAAAPositionSettMasterDetailSelectRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so columns are read by name through the indexer.
        ''' </summary>
        Public Class pBoAAAPositionSettMasterDetailSelectRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
