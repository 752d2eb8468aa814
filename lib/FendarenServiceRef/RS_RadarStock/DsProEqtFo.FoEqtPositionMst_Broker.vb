' Stand-in for the FoEqtPositionMst_Broker table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are FoEqtPositionMst_BrokerRow; every one of its ten columns has
        ''' a typed property.
        ''' </summary>
        Public Class FoEqtPositionMst_BrokerDataTable
            Inherits FendarenDataTable(Of FoEqtPositionMst_BrokerRow)

            Public Sub New()
                ' Ten columns: six strings, KeyInDate and TradeDate as DateTime, StartFlag as
                ' Boolean and Unit as Decimal. Each has a typed property below.
                MyBase.New("FoEqtPositionMst_Broker", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qID", GetType(String), "qStockCode", GetType(String), "StartFlag", GetType(Boolean), "TradeDate", GetType(DateTime), "Unit", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Returns a row that has this schema but is not yet in Rows. The caller fills it and
            ''' then adds it.
            ''' </summary>
            Public Function NewFoEqtPositionMst_BrokerRow() As FoEqtPositionMst_BrokerRow
                Return CType(NewRow(), FoEqtPositionMst_BrokerRow)
            End Function
        End Class

        Public Class FoEqtPositionMst_BrokerRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInDate is a Date value type, so a VB Nothing becomes DateTime.MinValue before the
            ''' setter stores it.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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

            ''' <summary>
            ''' qID and qEventTrxID are plain strings. The row neither generates them nor checks
            ''' them for uniqueness.
            ''' </summary>
            Public Property qID As String
                Get
                    Return GetValue(Of String)("qID")
                End Get
                Set(ByVal value As String)
                    Me("qID") = value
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
            ''' StartFlag is a Boolean value type, so a VB Nothing assigned to it becomes False
            ''' before it reaches the column.
            ''' </summary>
            Public Property StartFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("StartFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("StartFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeDate has the same Date behavior as KeyInDate: Nothing is stored as
            ''' DateTime.MinValue, not as an empty value.
            ''' </summary>
            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Unit is Decimal, so a VB Nothing becomes 0D before it is stored.
            ''' </summary>
            Public Property Unit As Decimal
                Get
                    Return GetValue(Of Decimal)("Unit")
                End Get
                Set(ByVal value As Decimal)
                    Me("Unit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
