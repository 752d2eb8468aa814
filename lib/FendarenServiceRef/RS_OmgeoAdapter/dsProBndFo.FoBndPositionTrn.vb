' Stand-in for the FoBndPositionTrn table of the typed dataset dsProBndFo (RS_OmgeoAdapter service reference).
Namespace RS_OmgeoAdapter
    Partial Public Class dsProBndFo

        ''' <summary>
        ''' The table type GetBondTrades returns. It follows the same name/type-pair constructor
        ''' pattern as the equity table.
        ''' </summary>
        Public Class FoBndPositionTrnDataTable
            Inherits FendarenDataTable(Of FoBndPositionTrnRow)

            Public Sub New()
                ' Nineteen columns. Every amount, price, yield and interest column is Decimal, and
                ' ValueDate, PayDate, MaturityDate, LCD and NCD are DateTime.
                MyBase.New("FoBndPositionTrn", "qBndTrnID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "OmgeoFlag", GetType(String), "qBndOrderID", GetType(String), "qTrnCode", GetType(String), "ValueDate", GetType(DateTime), "PayDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "FaceValue", GetType(Decimal), "Price", GetType(Decimal), "Yield", GetType(Decimal), "qCPCode", GetType(String), "Cost", GetType(Decimal), "Proceed", GetType(Decimal), "SettCurrency", GetType(String), "LCD", GetType(DateTime), "NCD", GetType(DateTime), "AccInt", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' NewRow gives a detached row that needs Rows.Add. CType throws if NewRow produces a
            ''' row of another class.
            ''' </summary>
            Public Function NewFoBndPositionTrnRow() As FoBndPositionTrnRow
                Return CType(NewRow(), FoBndPositionTrnRow)
            End Function
        End Class

        Public Class FoBndPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Typed properties cover qBndTrnID, qFundCode, qStockCode and OmgeoFlag. The remaining
            ''' columns are read and written through the string indexer by column name.
            ''' </summary>
            Public Property qBndTrnID As String
                Get
                    Return GetValue(Of String)("qBndTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qBndTrnID") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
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

            ''' <summary>
            ''' This column name is shared with FoEqtPositionTrnRow, and both match the OmgeoFlag
            ''' argument of the Omgeo service calls.
            ''' </summary>
            Public Property OmgeoFlag As String
                Get
                    Return GetValue(Of String)("OmgeoFlag")
                End Get
                Set(ByVal value As String)
                    Me("OmgeoFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
