' Stand-in for the FoBndFundView table of the typed dataset dsProBndFo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class dsProBndFo

        ''' <summary>
        ''' A typed table whose 17 columns each have a matching property on FoBndFundViewRow.
        ''' GetFoBondFundView returns it.
        ''' </summary>
        Public Class FoBndFundViewDataTable
            Inherits FendarenDataTable(Of FoBndFundViewRow)

            Public Sub New()
                ' After the table name, the arguments pair each column name with its type, and
                ' each property below uses the same name and type. A name changed on only one side
                ' still compiles but fails at run time when that column is read or written.
                MyBase.New("FoBndFundView", "AccInt", GetType(Double), "BndBuyTrnID", GetType(String), "Cost", GetType(Decimal), "ExchgRateSF", GetType(Double), "FaceValue", GetType(Decimal), "MaturityDate", GetType(DateTime), "Price", GetType(Decimal), "PVBP", GetType(Double), "qAssetClass", GetType(String), "qIntSector", GetType(String), "qKLSESector", GetType(String), "qStockCode", GetType(String), "SectorName", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "Tenor", GetType(Decimal), "Yield", GetType(Decimal))
            End Sub

            Public Function NewFoBndFundViewRow() As FoBndFundViewRow
                ' The cast succeeds because the base table creates rows of its type argument,
                ' FoBndFundViewRow.
                Return CType(NewRow(), FoBndFundViewRow)
            End Function
        End Class

        Public Class FoBndFundViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows come only from the table through a DataRowBuilder. The Friend constructor keeps
            ''' other assemblies from creating a row directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccInt is Double here but String in the FoBndPositionTrn table, so copying it
            ''' between the two tables needs a conversion.
            ''' </summary>
            Public Property AccInt As Double
                Get
                    ' Reads go through the base GetValue by column name, so this string key must
                    ' match the constructor exactly.
                    Return GetValue(Of Double)("AccInt")
                End Get
                Set(ByVal value As Double)
                    ' Writes use DataRow's name indexer, which throws ArgumentException if the
                    ' table has no column with that name.
                    Me("AccInt") = value
                End Set
            End Property

            Public Property BndBuyTrnID As String
                Get
                    Return GetValue(Of String)("BndBuyTrnID")
                End Get
                Set(ByVal value As String)
                    Me("BndBuyTrnID") = value
                End Set
            End Property

            Public Property Cost As Decimal
                Get
                    Return GetValue(Of Decimal)("Cost")
                End Get
                Set(ByVal value As Decimal)
                    Me("Cost") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateSF is Double here but Decimal in FoBndPositionTrn, so a copy between them
            ''' passes through a Double/Decimal conversion.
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
            ''' FaceValue, Cost, Price, Tenor and Yield are Decimal, while AccInt, ExchgRateSF and
            ''' PVBP are Double. In VB mixing the two in arithmetic gives a Double, so FaceValue *
            ''' ExchgRateSF loses Decimal's exact base-ten digits.
            ''' </summary>
            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' The column is declared as DateTime, and VB's Date is that same type, so no
            ''' conversion happens in either direction.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property PVBP As Double
                Get
                    Return GetValue(Of Double)("PVBP")
                End Get
                Set(ByVal value As Double)
                    Me("PVBP") = value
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
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
                End Set
            End Property

            ''' <summary>
            ''' This String matches the StockCode arguments the client methods send, and it is the
            ''' only stock key this row carries.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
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

            ''' <summary>
            ''' Decimal keeps fractional tenors exactly: a value of 2.5 is stored and read back as
            ''' 2.5.
            ''' </summary>
            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
                End Set
            End Property

            ''' <summary>
            ''' Yield, like Price, Cost and FaceValue, is Decimal in both this table and
            ''' FoBndPositionTrn, so copies between them need no conversion.
            ''' </summary>
            Public Property Yield As Decimal
                Get
                    Return GetValue(Of Decimal)("Yield")
                End Get
                Set(ByVal value As Decimal)
                    Me("Yield") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
