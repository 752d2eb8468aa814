' Stand-in for the pBoAAAPositionMstHstSelectByMaturityDateCashProposeDeal table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Table with 14 columns, including qMasterID, qFundCode and FoCshProposeAccruedValuation
        ''' as Strings and MaturityDate as DateTime, the same types as the columns of those names in
        ''' FoCshProposeTrn.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow)

            Public Sub New()
                MyBase.New("pBoAAAPositionMstHstSelectByMaturityDateCashProposeDeal", "qStockCode", GetType(String), "ExchgRate", GetType(Decimal), "FoCshProposeAccruedValuation", GetType(String), "MaturityDate", GetType(DateTime), "PaymentEntityLoc", GetType(String), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qBankAccNo", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qProductType", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow() As pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow
                Return CType(NewRow(), pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow)
            End Function
        End Class

        ''' <summary>
        ''' Only qStockCode has a typed property. The other 13 columns, such as ExchgRate and
        ''' PurchaseYTM (both Decimal), are reached through the inherited name indexer.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectByMaturityDateCashProposeDealRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    ' The indexer write throws ArgumentException if the column name is missing,
                    ' and marks an Unchanged row as Modified.
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
