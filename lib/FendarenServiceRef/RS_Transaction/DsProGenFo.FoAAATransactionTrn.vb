' Stand-in for the FoAAATransactionTrn table of the typed dataset DsProGenFo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table for imported transaction records. It holds trade, settlement and maturity
        ''' dates, fee and tax amounts, codes, and String columns such as UploadFlag,
        ''' ValidationResult and ErrDesc.
        ''' </summary>
        Public Class FoAAATransactionTrnDataTable
            Inherits FendarenDataTable(Of FoAAATransactionTrnRow)

            Public Sub New()
                ' Column order follows this argument list, and ItemArray positions map to it one
                ' to one. Several columns such as AccInt, ExchgRateSF and SaleCostFC are declared
                ' String rather than Decimal, so numeric use needs an explicit conversion.
                MyBase.New("FoAAATransactionTrn", "GrossProceed", GetType(Decimal), "NetProceed", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "AccDate", GetType(DateTime), "AccInt", GetType(String), "BuyParcelID", GetType(String), "CallDate", GetType(DateTime), "CorpExFee", GetType(Decimal), "CorpExIncome", GetType(Decimal), "CorpExSettCurrency", GetType(String), "CorpExTax", GetType(Decimal), "CurrencyPair", GetType(String), "ErrDesc", GetType(String), "ExchgRateSF", GetType(String), "ExerciseDate", GetType(DateTime), "ExercisePrice", GetType(Decimal), "ExpBrokerageFee", GetType(Decimal), "ExpClearingFee", GetType(Decimal), "ExpOtherFee", GetType(Decimal), "ExpStampDuty", GetType(Decimal), "ExpTax", GetType(Decimal), "FileCategory", GetType(String), "InterestToMaturity", GetType(String), "IslamicFlag", GetType(String), "LCD", GetType(String), "MaturityDate", GetType(DateTime), "NCD", GetType(String), "NewStockCode", GetType(String), "OtherRef", GetType(String), "RecordSeq", GetType(String), "RollOverFlag", GetType(String), "SaleCostFC", GetType(String), "SaleCostSC", GetType(String), "SettCurrency", GetType(String), "SettleDate", GetType(DateTime), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "UploadFlag", GetType(String), "ValidationResult", GetType(String), "YieldRate", GetType(Decimal), "qAssetAccType", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTranMethod", GetType(String), "qTrnCode", GetType(String), "qUniqueRef", GetType(String))
            End Sub

            ''' <summary>
            ''' The new row carries the table's schema but is not in Rows until added; the CType
            ''' fails with InvalidCastException if the base table creates another row type.
            ''' </summary>
            Public Function NewFoAAATransactionTrnRow() As FoAAATransactionTrnRow
                Return CType(NewRow(), FoAAATransactionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed properties exist only for GrossProceed, NetProceed and UnitFaceValue, the first
        ''' three constructor columns; every other column goes through the indexer by name.
        ''' </summary>
        Public Class FoAAATransactionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' GetValue(Of Decimal) reads the column as Decimal and the setter writes through the
            ''' indexer with the same key. Both keys must match the constructor's column name.
            ''' </summary>
            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
