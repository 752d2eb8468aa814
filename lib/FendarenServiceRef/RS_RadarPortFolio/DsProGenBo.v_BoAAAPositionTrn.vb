' Stand-in for the v_BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table for v_BoAAAPositionTrn rows. The constructor hands the whole schema to
        ''' FendarenDataTable once, and Newv_BoAAAPositionTrnRow returns rows of the class below.
        ''' </summary>
        Public Class v_BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of v_BoAAAPositionTrnRow)

            Public Sub New()
                ' After the table name, the arguments alternate column name and column type,
                ' sixteen pairs in all. Every key string used by the row properties must match one
                ' of these names exactly.
                MyBase.New("v_BoAAAPositionTrn", "qFundCode", GetType(String), "qStockCode", GetType(String), "AccDate", GetType(DateTime), "ContractNote", GetType(String), "CummFV", GetType(Decimal), "SCGrossProceed", GetType(Decimal), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "SettFlag", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qTranMethod", GetType(String), "qTrnCode", GetType(String), "UnitFaceValue", GetType(Decimal))
            End Sub

            Public Function Newv_BoAAAPositionTrnRow() As v_BoAAAPositionTrnRow
                ' CType is a checked conversion, so this throws InvalidCastException if NewRow
                ' yields any other row class. The row it returns is not in Rows until the caller
                ' adds it.
                Return CType(NewRow(), v_BoAAAPositionTrnRow)
            End Function
        End Class

        Public Class v_BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, and only a table supplies a
            ''' DataRowBuilder, so rows come from the table's factory method rather than from New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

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
        End Class

    End Class
End Namespace
