' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Defines the BoAAAPositionTrn table and row types inside the partial DsProGenBo dataset.
        ''' GetBNDCounponTrn and GetTrnbyMstBuyIDAccDate both return this table. The table declares
        ''' 33 columns, but the row exposes only LCD and NCD as typed properties, so code reaches
        ''' every other column through the string indexer.
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' LCD and NCD are DateTime, but LCDMax, LCDMin, NCDMax and NCDMin are String.
                ' AccrInt, TranExpenses, TranPreAcq and VAT are also String, while TranPrice,
                ' TranYTM and CostSC are Decimal. Values copied between these columns need
                ' conversion.
                MyBase.New("BoAAAPositionTrn", "LCD", GetType(DateTime), "NCD", GetType(DateTime), "AccDate", GetType(DateTime), "AccrInt", GetType(String), "CostSC", GetType(Decimal), "LCDMax", GetType(String), "LCDMin", GetType(String), "MasterBuyID", GetType(String), "MaturityDate", GetType(DateTime), "NCDMax", GetType(String), "NCDMin", GetType(String), "SCNetProceed", GetType(Decimal), "Selection", GetType(String), "SellYTM", GetType(Decimal), "TradeDate", GetType(DateTime), "TranExpenses", GetType(String), "TranIncome", GetType(Decimal), "TranPreAcq", GetType(String), "TranPrice", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "VAT", GetType(String), "ValueDate", GetType(DateTime), "WSPrice", GetType(Decimal), "WSProfit", GetType(Decimal), "WSYTM", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qInvType", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' This row class provides typed LCD and NCD properties that read with GetValue(Of Date)
        ''' and write through the row indexer.
        ''' </summary>
        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so external code gets rows through
            ''' NewBoAAAPositionTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property LCD As Date
                Get
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
                End Set
            End Property

            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
