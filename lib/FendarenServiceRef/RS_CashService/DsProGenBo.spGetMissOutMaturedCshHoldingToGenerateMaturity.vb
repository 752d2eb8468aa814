' Stand-in for the spGetMissOutMaturedCshHoldingToGenerateMaturity table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table for the rows returned by GetMissOutMaturedCshHoldingToGenerateMaturity in
        ''' ICashService. It holds every column of v_BoAAAPositionMstHstDataTable, plus
        ''' CshMstAccruedValuation, HistoryDate, MarketValueFC, gcAccDate and gcSelect.
        ''' </summary>
        Public Class spGetMissOutMaturedCshHoldingToGenerateMaturityDataTable
            Inherits FendarenDataTable(Of spGetMissOutMaturedCshHoldingToGenerateMaturityRow)

            Public Sub New()
                ' After the table name the arguments come in name/type pairs, 18 pairs here, so
                ' adding a column means adding both its name and its GetType, in that order.
                MyBase.New("spGetMissOutMaturedCshHoldingToGenerateMaturity", "AccruedInterest", GetType(Decimal), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "CshMstAccruedValuation", GetType(String), "HistoryDate", GetType(DateTime), "MarketValueFC", GetType(Decimal), "MaturityDate", GetType(DateTime), "ParcelID", GetType(String), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "gcAccDate", GetType(DateTime), "gcSelect", GetType(String), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewspGetMissOutMaturedCshHoldingToGenerateMaturityRow() As spGetMissOutMaturedCshHoldingToGenerateMaturityRow
                ' CType throws InvalidCastException unless the base table builds
                ' spGetMissOutMaturedCshHoldingToGenerateMaturityRow instances.
                Return CType(NewRow(), spGetMissOutMaturedCshHoldingToGenerateMaturityRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties, so column values go only through members inherited from
        ''' FendarenDataRow.
        ''' </summary>
        Public Class spGetMissOutMaturedCshHoldingToGenerateMaturityRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend stops code outside this assembly from constructing rows directly; the table's
            ''' NewspGetMissOutMaturedCshHoldingToGenerateMaturityRow is the public way to get one.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
