' Stand-in for the FoDevMstFundView table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table for FoDevMstFundView. Each of its fourteen columns has a matching property
        ''' on FoDevMstFundViewRow. Unlike FoCurOrderTrnDataTable it has no typed add method, so
        ''' callers add rows through Rows directly.
        ''' </summary>
        Public Class FoDevMstFundViewDataTable
            Inherits FendarenDataTable(Of FoDevMstFundViewRow)

            Public Sub New()
                ' The table name is followed by column name and type pairs. Every numeric column
                ' here is Double, including ExchgRateSF, RefPriceRetail and SettleAmount, whereas
                ' those names are String or Decimal in FoLnkPositionTrn and FoCurOrderTrn.
                MyBase.New("FoDevMstFundView", "ExchgRateSF", GetType(Double), "FaceValue", GetType(Double), "MaturityDate", GetType(DateTime), "qAssetClass", GetType(String), "qDerType", GetType(String), "qKLSESector", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "RefPriceRetail", GetType(Double), "SectorName", GetType(String), "SettleAmount", GetType(Double), "StockCurrency", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to FoDevMstFundViewRow, and CType throws
            ''' InvalidCastException if the base builds another row type. The returned row stays
            ''' outside Rows until a caller adds it.
            ''' </summary>
            Public Function NewFoDevMstFundViewRow() As FoDevMstFundViewRow
                Return CType(NewRow(), FoDevMstFundViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for FoDevMstFundView, built only through the table because its constructor is
        ''' Friend and needs a DataRowBuilder.
        ''' </summary>
        Public Class FoDevMstFundViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Double here but String in FoLnkPositionTrn, so carrying a value across the two
            ''' tables needs a parse in one direction and a format in the other.
            ''' </summary>
            Public Property ExchgRateSF As Double
                Get
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' FaceValue is Double here, while FoCurOrderTrn keeps DEV_FaceValue as Decimal.
            ''' </summary>
            Public Property FaceValue As Double
                Get
                    Return GetValue(Of Double)("FaceValue")
                End Get
                Set(ByVal value As Double)
                    Me("FaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' MaturityDate and TradeDate are non-nullable Date properties, so assigning Nothing
            ''' writes #1/1/0001#.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qDerType As String
                Get
                    Return GetValue(Of String)("qDerType")
                End Get
                Set(ByVal value As String)
                    Me("qDerType") = value
                End Set
            End Property

            Public Property qKLSESector As String
                Get
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property RefPriceRetail As Double
                Get
                    Return GetValue(Of Double)("RefPriceRetail")
                End Get
                Set(ByVal value As Double)
                    Me("RefPriceRetail") = value
                End Set
            End Property

            Public Property SectorName As String
                Get
                    Return GetValue(Of String)("SectorName")
                End Get
                Set(ByVal value As String)
                    Me("SectorName") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleAmount is Double here and Decimal in FoLnkPositionTrn, although the column
            ''' name is the same.
            ''' </summary>
            Public Property SettleAmount As Double
                Get
                    Return GetValue(Of Double)("SettleAmount")
                End Get
                Set(ByVal value As Double)
                    Me("SettleAmount") = value
                End Set
            End Property

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
