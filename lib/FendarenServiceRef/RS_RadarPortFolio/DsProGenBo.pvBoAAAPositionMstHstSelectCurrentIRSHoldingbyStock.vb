' Stand-in for the pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStock table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockRow)

            Public Sub New()
                ' Fifteen columns: FixedRate, SCNetProceed, UnitFaceValue and ValueYTM are
                ' Decimal, MaturityDate and PurchaseDate are DateTime, and the rest are String.
                ' LCD, NCD and NNCD are String rather than DateTime, so comparing them with
                ' MaturityDate or PurchaseDate needs a parse first.
                MyBase.New("pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStock", "DayCountBasis", GetType(String), "FixedRate", GetType(Decimal), "FloatIndex", GetType(String), "Frequency", GetType(String), "LCD", GetType(String), "MaturityDate", GetType(DateTime), "NCD", GetType(String), "NNCD", GetType(String), "PurchaseDate", GetType(DateTime), "SCNetProceed", GetType(Decimal), "StockCurrency", GetType(String), "UnitFaceValue", GetType(Decimal), "ValueYTM", GetType(Decimal), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockRow() As pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockRow
                Return CType(NewRow(), pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so each column is read by name and converted by the
        ''' caller.
        ''' </summary>
        Public Class pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
