' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by GetGENTrnListing(FundCode, StockCode, TradeDate).
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' 23 column pairs. Seven dates (AccDate, CapProcDate, LCD, MaturityDate, NCD,
                ' PayDate, TradeDate) are DateTime. The amounts and TranYTM are Decimal, and the
                ' codes, flags and ExchgRateSF are String.
                MyBase.New("BoAAAPositionTrn", "AccDate", GetType(DateTime), "CapProcDate", GetType(DateTime), "ExchgRateSF", GetType(String), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "OtherFee", GetType(Decimal), "ParcelAveFlag", GetType(String), "PayDate", GetType(DateTime), "Remarks", GetType(String), "SCGrossProceed", GetType(Decimal), "SCNetProceed", GetType(Decimal), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "ValMethod", GetType(String), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qInvType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This row has no typed properties, so every column is read through the row indexer
            ''' using the names in the table constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
