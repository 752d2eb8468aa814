' Stand-in for the FoCshFundView table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Fourteen-column table whose row class exposes every one of the fourteen columns as a
        ''' typed property. Unlike the other tables in this dataset that have qCshTrnID, it carries
        ''' no qFundCode column.
        ''' </summary>
        Public Class FoCshFundViewDataTable
            Inherits FendarenDataTable(Of FoCshFundViewRow)

            Public Sub New()
                ' Table name followed by fourteen name/type pairs, 29 arguments in all. Cost,
                ' FaceValue and Rate are Decimal, ExchgRateSF is Double, MaturityDate and
                ' TradeDate are DateTime, and the other eight are strings.
                MyBase.New("FoCshFundView", "Cost", GetType(Decimal), "ExchgRateSF", GetType(Double), "FaceValue", GetType(Decimal), "MaturityDate", GetType(DateTime), "qAssetClass", GetType(String), "qCshTrnID", GetType(String), "qIntSector", GetType(String), "qKLSESector", GetType(String), "qStockCode", GetType(String), "Rate", GetType(Decimal), "SectorName", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' Returns a detached row. Setting its properties does not put it in the table; it has
            ''' to be added to Rows.
            ''' </summary>
            Public Function NewFoCshFundViewRow() As FoCshFundViewRow
                Return CType(NewRow(), FoCshFundViewRow)
            End Function
        End Class

        Public Class FoCshFundViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows are created through NewFoCshFundViewRow rather
            ''' than New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Cost As Decimal
                Get
                    Return GetValue(Of Decimal)("Cost")
                End Get
                Set(ByVal value As Decimal)
                    Me("Cost") = value
                End Set
            End Property

            Public Property ExchgRateSF As Double
                Get
                    ' ExchgRateSF is Double here, while the FoCshPositionTrn column of the same
                    ' name is Decimal. Moving a value between them needs CDec or CDbl.
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    ' The Date property maps to the DateTime column. Visual Basic Date and
                    ' System.DateTime are the same type, so no conversion happens.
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

            Public Property qCshTrnID As String
                Get
                    ' qCshTrnID is a string here and in FoCshPositionTrn, so the two tables can be
                    ' matched on it without conversion.
                    Return GetValue(Of String)("qCshTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qCshTrnID") = value
                End Set
            End Property

            Public Property qIntSector As String
                Get
                    Return GetValue(Of String)("qIntSector")
                End Get
                Set(ByVal value As String)
                    Me("qIntSector") = value
                End Set
            End Property

            Public Property qKLSESector As String
                Get
                    ' qIntSector, qKLSESector and SectorName are independent string columns. This
                    ' class keeps no link between a sector code and its name.
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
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

            Public Property Rate As Decimal
                Get
                    ' Rate is Decimal, the same type as the Rate column in FoCshPositionTrn.
                    Return GetValue(Of Decimal)("Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("Rate") = value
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
                    ' TradeDate is read through GetValue(Of Date), the same path as MaturityDate.
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
