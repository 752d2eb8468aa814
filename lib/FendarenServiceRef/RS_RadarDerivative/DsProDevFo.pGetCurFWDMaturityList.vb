' Stand-in for the pGetCurFWDMaturityList table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table returned by GetCurFWDMaturityList in IRadarDerivativeService. Its rows are
        ''' created as pGetCurFWDMaturityListRow.
        ''' </summary>
        Public Class pGetCurFWDMaturityListDataTable
            Inherits FendarenDataTable(Of pGetCurFWDMaturityListRow)

            Public Sub New()
                ' The base constructor receives the table name and then 33 alternating column-name
                ' and column-type pairs. Only qCurTrnID, placed first, has a typed property on the
                ' row. Every other column is reached through the row indexer, so these strings are
                ' the names callers must use.
                MyBase.New("pGetCurFWDMaturityList", "qCurTrnID", GetType(String), "CloseRefPrice", GetType(Decimal), "ContractNote", GetType(String), "ExMaturityDate", GetType(DateTime), "ExTradeDate", GetType(DateTime), "FVAdj", GetType(String), "FWDRefPrice", GetType(Decimal), "FixingDate", GetType(DateTime), "FundCurrency", GetType(String), "FundName", GetType(String), "HedgeCurrency", GetType(String), "MaturityDate", GetType(DateTime), "OrderAmt", GetType(Decimal), "ReferenceNo", GetType(String), "Remarks", GetType(String), "RollTenor", GetType(Decimal), "SCNetProceed", GetType(Decimal), "SettFlag", GetType(String), "SettleCurrency", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "Uploaded", GetType(String), "ValCode", GetType(String), "Veto", GetType(String), "VetoErr", GetType(String), "fTranRefPrice", GetType(Decimal), "iCalcMethod", GetType(String), "qCPCode", GetType(String), "qCurrencyPair", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpGetCurFWDMaturityListRow() As pGetCurFWDMaturityListRow
                ' NewRow lets the table build the row, and CType then narrows it to the typed row.
                ' The cast throws InvalidCastException if the table hands back a different row
                ' class.
                Return CType(NewRow(), pGetCurFWDMaturityListRow)
            End Function
        End Class

        Public Class pGetCurFWDMaturityListRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and needs a DataRowBuilder, so code outside this assembly
            ''' gets rows from NewpGetCurFWDMaturityListRow rather than from New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCurTrnID As String
                Get
                    ' Looks the column up by the same name the table constructor declares. A
                    ' misspelt name still compiles and only shows up when the row is read.
                    Return GetValue(Of String)("qCurTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qCurTrnID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
