' Stand-in for the pBoAAAPositionMstHstSelectP2PHoldingNStatic table of the typed dataset DsProBndBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProBndBo

        Public Class pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectP2PHoldingNStaticRow)

            Public Sub New()
                ' Arguments after the table name alternate column name and type, so they must come
                ' in pairs: here 20 columns (40 arguments). Money and rate fields are Decimal, the
                ' purchase and maturity dates are DateTime, and codes and names such as qFundCode
                ' or TermInMonth are String.
                MyBase.New("pBoAAAPositionMstHstSelectP2PHoldingNStatic", "CalcServiceFee", GetType(Decimal), "CostSC", GetType(Decimal), "Delete", GetType(String), "GrossCalcProfit", GetType(Decimal), "GrossCouponRate", GetType(Decimal), "GrossTotalPaidProfit", GetType(Decimal), "MaturityDate", GetType(DateTime), "NetCalcProfit", GetType(Decimal), "NetCouponRate", GetType(Decimal), "NetTotalPaidProfit", GetType(Decimal), "PurchaseDate", GetType(DateTime), "ServiceFeeRate", GetType(Decimal), "StockName", GetType(String), "TermInMonth", GetType(String), "TotalServiceFee", GetType(Decimal), "TrusteeOrArranger", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectP2PHoldingNStaticRow() As pBoAAAPositionMstHstSelectP2PHoldingNStaticRow
                ' The row from NewRow is cast with CType, which raises InvalidCastException for a
                ' row of any other type.
                Return CType(NewRow(), pBoAAAPositionMstHstSelectP2PHoldingNStaticRow)
            End Function
        End Class

        ''' <summary>
        ''' The row adds no typed properties, so columns such as CostSC or MaturityDate are reached
        ''' through members inherited from FendarenDataRow, using the exact names given in the table
        ''' constructor.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectP2PHoldingNStaticRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend restricts construction to this assembly; the DataRowBuilder is supplied by
            ''' the table when NewRow builds a row.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
