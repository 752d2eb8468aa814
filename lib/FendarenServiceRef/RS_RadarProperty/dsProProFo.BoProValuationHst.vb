' Stand-in for the BoProValuationHst table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table of 23 columns. Money amounts are Decimal, rates, areas, yields and age are
        ''' Double, the two dates are DateTime, and codes and names are String.
        ''' </summary>
        Public Class BoProValuationHstDataTable
            Inherits FendarenDataTable(Of BoProValuationHstRow)

            Public Sub New()
                ' The name/type pairs are listed in alphabetical order of column name. Each of the
                ' 23 names must match the key used by its property in BoProValuationHstRow,
                ' because a typo surfaces only when that property runs.
                MyBase.New("BoProValuationHst", "ActualOccupancyRate", GetType(Double), "AgeOfProperty", GetType(Double), "AssumeOccupancyRate", GetType(Double), "EffectiveArea", GetType(Double), "GrossAnnualRental", GetType(Decimal), "GrossRentalSpace", GetType(Double), "GrossYield", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LandAreaSF", GetType(Double), "LandValue", GetType(Decimal), "ManagementFee", GetType(Decimal), "MarketValueYield", GetType(Double), "NetRental", GetType(Decimal), "NetYield", GetType(Double), "OtherAnnualExpenses", GetType(Decimal), "PropertyValue", GetType(Decimal), "qStockCode", GetType(String), "StatutoryCharges", GetType(Decimal), "Tenant", GetType(String), "ValueDate", GetType(DateTime), "ValuePerSF", GetType(Double), "Valuer", GetType(String))
            End Sub

            Public Function NewBoProValuationHstRow() As BoProValuationHstRow
                ' Returns a detached row. Set its values and add it to Rows before passing the
                ' table to Update_BoProValuationHst.
                Return CType(NewRow(), BoProValuationHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Each column has one typed property, and each property simply reads or writes its own
        ''' column. Nothing in this class computes one value from another, so the code that fills a
        ''' row must keep related figures, such as rental, value and yield, consistent.
        ''' </summary>
        Public Class BoProValuationHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so rows are created through the table's NewRow inside
            ''' this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Stored as Double, and the setter checks no range. Both 0.95 and 95 are accepted, so
            ''' the scale of occupancy rates is set by whatever code fills the row.
            ''' </summary>
            Public Property ActualOccupancyRate As Double
                Get
                    Return GetValue(Of Double)("ActualOccupancyRate")
                End Get
                Set(ByVal value As Double)
                    Me("ActualOccupancyRate") = value
                End Set
            End Property

            Public Property AgeOfProperty As Double
                Get
                    Return GetValue(Of Double)("AgeOfProperty")
                End Get
                Set(ByVal value As Double)
                    Me("AgeOfProperty") = value
                End Set
            End Property

            ''' <summary>
            ''' AssumeOccupancyRate is a separate column from ActualOccupancyRate, and neither is
            ''' derived from the other here.
            ''' </summary>
            Public Property AssumeOccupancyRate As Double
                Get
                    Return GetValue(Of Double)("AssumeOccupancyRate")
                End Get
                Set(ByVal value As Double)
                    Me("AssumeOccupancyRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Areas are Double, so fractional values such as 1234.5 keep their fraction.
            ''' </summary>
            Public Property EffectiveArea As Double
                Get
                    Return GetValue(Of Double)("EffectiveArea")
                End Get
                Set(ByVal value As Double)
                    Me("EffectiveArea") = value
                End Set
            End Property

            ''' <summary>
            ''' Rental and other money amounts are Decimal, which keeps base-ten sums exact; for
            ''' example, 0.1 plus 0.2 is exactly 0.3.
            ''' </summary>
            Public Property GrossAnnualRental As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossAnnualRental")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossAnnualRental") = value
                End Set
            End Property

            Public Property GrossRentalSpace As Double
                Get
                    Return GetValue(Of Double)("GrossRentalSpace")
                End Get
                Set(ByVal value As Double)
                    Me("GrossRentalSpace") = value
                End Set
            End Property

            ''' <summary>
            ''' GrossYield is stored as set, not calculated here. If GrossAnnualRental or
            ''' PropertyValue changes, this column does not follow.
            ''' </summary>
            Public Property GrossYield As Double
                Get
                    Return GetValue(Of Double)("GrossYield")
                End Get
                Set(ByVal value As Double)
                    Me("GrossYield") = value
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
            ''' KeyInDate is a Date value type, so assigning Nothing stores DateTime.MinValue.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' LandAreaSF, EffectiveArea and GrossRentalSpace are three independent Double columns.
            ''' </summary>
            Public Property LandAreaSF As Double
                Get
                    Return GetValue(Of Double)("LandAreaSF")
                End Get
                Set(ByVal value As Double)
                    Me("LandAreaSF") = value
                End Set
            End Property

            Public Property LandValue As Decimal
                Get
                    Return GetValue(Of Decimal)("LandValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("LandValue") = value
                End Set
            End Property

            Public Property ManagementFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ManagementFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ManagementFee") = value
                End Set
            End Property

            ''' <summary>
            ''' MarketValueYield is another stored Double, and its scale is not fixed by this class.
            ''' </summary>
            Public Property MarketValueYield As Double
                Get
                    Return GetValue(Of Double)("MarketValueYield")
                End Get
                Set(ByVal value As Double)
                    Me("MarketValueYield") = value
                End Set
            End Property

            ''' <summary>
            ''' NetRental is kept apart from GrossAnnualRental, ManagementFee, StatutoryCharges and
            ''' OtherAnnualExpenses, and nothing here works it out from them.
            ''' </summary>
            Public Property NetRental As Decimal
                Get
                    Return GetValue(Of Decimal)("NetRental")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetRental") = value
                End Set
            End Property

            ''' <summary>
            ''' NetYield is stored as set, like GrossYield, so it can drift from NetRental and
            ''' PropertyValue unless the caller updates both.
            ''' </summary>
            Public Property NetYield As Double
                Get
                    Return GetValue(Of Double)("NetYield")
                End Get
                Set(ByVal value As Double)
                    Me("NetYield") = value
                End Set
            End Property

            Public Property OtherAnnualExpenses As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherAnnualExpenses")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherAnnualExpenses") = value
                End Set
            End Property

            ''' <summary>
            ''' PropertyValue and LandValue are separate Decimal columns, and this class does not
            ''' enforce any sum or ratio between them.
            ''' </summary>
            Public Property PropertyValue As Decimal
                Get
                    Return GetValue(Of Decimal)("PropertyValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("PropertyValue") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode ties the row to the StockCode that GetBoProValuationHstByCode looks up.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property StatutoryCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("StatutoryCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("StatutoryCharges") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenant and Valuer are free text with no length or format check in the setter.
            ''' </summary>
            Public Property Tenant As String
                Get
                    Return GetValue(Of String)("Tenant")
                End Get
                Set(ByVal value As String)
                    Me("Tenant") = value
                End Set
            End Property

            ''' <summary>
            ''' ValueDate is a full DateTime, including the time of day. It is the value matched by
            ''' GetBoProValuationHstByCode_ValueDate, so the time part should agree with what the
            ''' caller passes there.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ValuePerSF is stored as set and is not divided out from PropertyValue and an area
            ''' column here.
            ''' </summary>
            Public Property ValuePerSF As Double
                Get
                    Return GetValue(Of Double)("ValuePerSF")
                End Get
                Set(ByVal value As Double)
                    Me("ValuePerSF") = value
                End Set
            End Property

            ''' <summary>
            ''' Valuer is the last of the 23 columns in the constructor's alphabetical order.
            ''' </summary>
            Public Property Valuer As String
                Get
                    Return GetValue(Of String)("Valuer")
                End Get
                Set(ByVal value As String)
                    Me("Valuer") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
