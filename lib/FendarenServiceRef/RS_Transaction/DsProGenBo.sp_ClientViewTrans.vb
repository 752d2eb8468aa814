' Stand-in for the sp_ClientViewTrans table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table of per-transaction figures for a fund: dates, prices, proceeds, cumulative
        ''' units and charge columns. UPFrCharAmt1 is a String column while UPFrCharRate is Decimal,
        ''' so code reading UPFrCharAmt1 as a number must convert it.
        ''' </summary>
        Public Class sp_ClientViewTransDataTable
            Inherits FendarenDataTable(Of sp_ClientViewTransRow)

            Public Sub New()
                MyBase.New("sp_ClientViewTrans", "AccDate", GetType(DateTime), "CumUnits", GetType(Decimal), "FundName", GetType(String), "OriCode", GetType(String), "OtherFee", GetType(Decimal), "PayDate", GetType(DateTime), "SCGrossProceed", GetType(Decimal), "SCNetProceed", GetType(Decimal), "TranPrice", GetType(Decimal), "TrnDesc", GetType(String), "UPFrCharAmt1", GetType(String), "UPFrCharRate", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function Newsp_ClientViewTransRow() As sp_ClientViewTransRow
                Return CType(NewRow(), sp_ClientViewTransRow)
            End Function
        End Class

        ''' <summary>
        ''' Rows expose columns only through the DataRow indexer, so renaming a column in the
        ''' constructor breaks string lookups elsewhere at run time rather than at compile time.
        ''' </summary>
        Public Class sp_ClientViewTransRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
