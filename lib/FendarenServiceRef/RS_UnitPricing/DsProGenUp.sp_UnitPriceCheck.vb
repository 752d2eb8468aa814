' Stand-in for the sp_UnitPriceCheck table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Five-column table returned by GetUnitPriceCheckByDate, which takes its date as a String
        ''' rather than a Date.
        ''' </summary>
        Public Class sp_UnitPriceCheckDataTable
            Inherits FendarenDataTable(Of sp_UnitPriceCheckRow)

            Public Sub New()
                ' Combines the CloseFlag column of the state tables with the Decimal BuyPrice and
                ' SellPrice columns of the price tables; the property keys below reuse these exact
                ' names.
                MyBase.New("sp_UnitPriceCheck", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "CloseFlag", GetType(String), "BuyPrice", GetType(Decimal), "SellPrice", GetType(Decimal))
            End Sub

            Public Function Newsp_UnitPriceCheckRow() As sp_UnitPriceCheckRow
                ' New detached row, cast to this class; it throws InvalidCastException if the base
                ' table produces another type.
                Return CType(NewRow(), sp_UnitPriceCheckRow)
            End Function
        End Class

        Public Class sp_UnitPriceCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Rows exist only through the table's NewRow, since DataRowBuilder is not publicly
                ' constructible.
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

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property CloseFlag As String
                Get
                    ' The CloseFlag key must match the constructor column name exactly.
                    Return GetValue(Of String)("CloseFlag")
                End Get
                Set(ByVal value As String)
                    Me("CloseFlag") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    ' BuyPrice is stored as Decimal; the Decimal getter reads it by name through
                    ' the base helper.
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property SellPrice As Decimal
                Get
                    ' SellPrice is read the same way as BuyPrice, under its own key.
                    Return GetValue(Of Decimal)("SellPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellPrice") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
