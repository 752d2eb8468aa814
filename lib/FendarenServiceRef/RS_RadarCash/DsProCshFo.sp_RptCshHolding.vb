' Stand-in for the sp_RptCshHolding table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with 13 columns. The row class exposes none of them.
        ''' </summary>
        Public Class sp_RptCshHoldingDataTable
            Inherits FendarenDataTable(Of sp_RptCshHoldingRow)

            Public Sub New()
                ' PurchaseYTM and Tenor are Decimal here, whereas GetCshMstFundView stores
                ' PurchaseYTM as Double and FoCshProposeTrn stores Tenor as Int32. UTFlag is a
                ' String, not a Boolean.
                MyBase.New("sp_RptCshHolding", "Basis", GetType(String), "CshTypeDesc", GetType(String), "FI", GetType(String), "FundName", GetType(String), "InterestCalc", GetType(String), "MaturityDate", GetType(DateTime), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "Tenor", GetType(Decimal), "Trustee", GetType(String), "UTFlag", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_RptCshHoldingRow() As sp_RptCshHoldingRow
                Return CType(NewRow(), sp_RptCshHoldingRow)
            End Function
        End Class

        ''' <summary>
        ''' With no properties, each column of this row is read and written by name through the
        ''' indexer.
        ''' </summary>
        Public Class sp_RptCshHoldingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
