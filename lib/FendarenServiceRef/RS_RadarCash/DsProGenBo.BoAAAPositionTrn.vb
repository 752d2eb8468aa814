' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by GetCashTrnListingByFundGrpTradeDate; each property of
        ''' BoAAAPositionTrnRow reads one of the columns named in this table's constructor.
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' The arguments after the table name alternate column name and type. The eight
                ' columns here back the eight properties of BoAAAPositionTrnRow, and each
                ' property's string must match its name here exactly.
                MyBase.New("BoAAAPositionTrn", "MaturityDate", GetType(DateTime), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "TradeDate", GetType(DateTime), "TranYTM", GetType(Double), "UnitFaceValue", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' The cast depends on the base table, built with this row type as its type argument,
            ''' producing rows of that type; CType throws InvalidCastException otherwise.
            ''' </summary>
            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes the DataRowBuilder the table supplies, so code
            ''' outside this assembly gets rows from NewBoAAAPositionTrnRow instead.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Setters write through the row's name indexer, and getters read through GetValue with
            ''' the column's declared type. The column here is DateTime, which is the same type as
            ''' Date in Visual Basic.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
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

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' TranYTM is Double while UnitFaceValue is Decimal, matching the column types in the
            ''' table constructor; keep both sides in step if either changes.
            ''' </summary>
            Public Property TranYTM As Double
                Get
                    Return GetValue(Of Double)("TranYTM")
                End Get
                Set(ByVal value As Double)
                    Me("TranYTM") = value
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
