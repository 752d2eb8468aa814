' Stand-in for the FoEqtPriceAlertSdf table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for FoEqtPriceAlertSdfRow. NewFoEqtPriceAlertSdfRow casts to that row type.
        ''' </summary>
        Public Class FoEqtPriceAlertSdfDataTable
            Inherits FendarenDataTable(Of FoEqtPriceAlertSdfRow)

            Public Sub New()
                ' Eight name/type pairs follow the table name. Three are Double (CutLostPrice,
                ' TargetBuyPrice, TargetSellPrice), one is DateTime (KeyInDate) and four are
                ' String. The row class below has typed properties for the first seven pairs, in
                ' the same order.
                MyBase.New("FoEqtPriceAlertSdf", "CutLostPrice", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qStockCode", GetType(String), "qUserID", GetType(String), "TargetBuyPrice", GetType(Double), "TargetSellPrice", GetType(Double), "StockName", GetType(String))
            End Sub

            Public Function NewFoEqtPriceAlertSdfRow() As FoEqtPriceAlertSdfRow
                ' CType raises InvalidCastException if the row from NewRow is not
                ' FoEqtPriceAlertSdfRow.
                Return CType(NewRow(), FoEqtPriceAlertSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type whose property types follow the constructor: Double for the three price
        ''' columns, Date for KeyInDate and String for the rest.
        ''' </summary>
        Public Class FoEqtPriceAlertSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' CutLostPrice, TargetBuyPrice and TargetSellPrice are Double, unlike the Decimal
            ''' prices in the position tables. Comparing them exactly against Decimal values needs a
            ''' conversion first.
            ''' </summary>
            Public Property CutLostPrice As Double
                Get
                    Return GetValue(Of Double)("CutLostPrice")
                End Get
                Set(ByVal value As Double)
                    Me("CutLostPrice") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Visual Basic's Date is System.DateTime, so this property matches the
            ''' GetType(DateTime) registered for KeyInDate.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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

            Public Property qUserID As String
                Get
                    Return GetValue(Of String)("qUserID")
                End Get
                Set(ByVal value As String)
                    Me("qUserID") = value
                End Set
            End Property

            Public Property TargetBuyPrice As Double
                Get
                    Return GetValue(Of Double)("TargetBuyPrice")
                End Get
                Set(ByVal value As Double)
                    Me("TargetBuyPrice") = value
                End Set
            End Property

            Public Property TargetSellPrice As Double
                Get
                    Return GetValue(Of Double)("TargetSellPrice")
                End Get
                Set(ByVal value As Double)
                    Me("TargetSellPrice") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
