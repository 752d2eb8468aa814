' Stand-in for the FoEqtPositionTrnHst table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for FoEqtPositionTrnHst with nineteen columns; each one also exists in
        ''' FoEqtPositionTrnDataTable under the same name, though not always with the same type.
        ''' </summary>
        Public Class FoEqtPositionTrnHstDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrnHstRow)

            Public Sub New()
                ' Compared with FoEqtPositionTrnDataTable, AlloQty, BrokerageFee, ClearingFee,
                ' OtherFee and VAT switch from Decimal to Double here, while SalesTax,
                ' TransactionLevy and VATF switch from Double to Decimal; every other column keeps
                ' its type. Each pair has a typed property below, so no column here is reachable
                ' only by the indexer.
                MyBase.New("FoEqtPositionTrnHst", "AlloPrice", GetType(Decimal), "AlloQty", GetType(Double), "BrokerageFee", GetType(Double), "ClearingFee", GetType(Double), "GrossProceed", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "NetProceed", GetType(Decimal), "OmgeoFlag", GetType(String), "OtherFee", GetType(Double), "qStkTrnID", GetType(String), "qTrnCode", GetType(String), "SalesTax", GetType(Decimal), "SettleDate", GetType(DateTime), "StampDuty", GetType(Double), "TransactionLevy", GetType(Decimal), "Uploaded", GetType(String), "VAT", GetType(Double), "VATF", GetType(Decimal))
            End Sub

            Public Function NewFoEqtPositionTrnHstRow() As FoEqtPositionTrnHstRow
                ' The cast throws InvalidCastException unless NewRow returns a
                ' FoEqtPositionTrnHstRow, the type named in the base table's generic argument.
                Return CType(NewRow(), FoEqtPositionTrnHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Properties map one column each by name, reading through GetValue(Of T) and writing
        ''' through the default indexer, so each string must match a name in the table constructor.
        ''' </summary>
        Public Class FoEqtPositionTrnHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the owning table can supply a DataRowBuilder, so rows come from
            ''' NewFoEqtPositionTrnHstRow rather than from this Friend constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AlloPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' AlloQty is Double while AlloPrice is Decimal, so VB evaluates AlloQty * AlloPrice as
            ''' Double; for example 1000 times 2.35D gives a Double, not the exact Decimal 2350.00.
            ''' </summary>
            Public Property AlloQty As Double
                Get
                    Return GetValue(Of Double)("AlloQty")
                End Get
                Set(ByVal value As Double)
                    Me("AlloQty") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal fee values from FoEqtPositionTrnRow widen to Double implicitly, so assigning
            ''' them here compiles without a cast but can lose digits beyond Double precision.
            ''' </summary>
            Public Property BrokerageFee As Double
                Get
                    Return GetValue(Of Double)("BrokerageFee")
                End Get
                Set(ByVal value As Double)
                    Me("BrokerageFee") = value
                End Set
            End Property

            Public Property ClearingFee As Double
                Get
                    Return GetValue(Of Double)("ClearingFee")
                End Get
                Set(ByVal value As Double)
                    Me("ClearingFee") = value
                End Set
            End Property

            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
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

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property OmgeoFlag As String
                Get
                    Return GetValue(Of String)("OmgeoFlag")
                End Get
                Set(ByVal value As String)
                    Me("OmgeoFlag") = value
                End Set
            End Property

            Public Property OtherFee As Double
                Get
                    Return GetValue(Of Double)("OtherFee")
                End Get
                Set(ByVal value As Double)
                    Me("OtherFee") = value
                End Set
            End Property

            Public Property qStkTrnID As String
                Get
                    Return GetValue(Of String)("qStkTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qStkTrnID") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            ''' <summary>
            ''' SalesTax needs CDec under Option Strict On when it is filled from
            ''' FoEqtPositionTrnRow, whose SalesTax is Double; TransactionLevy below is in the same
            ''' position.
            ''' </summary>
            Public Property SalesTax As Decimal
                Get
                    Return GetValue(Of Decimal)("SalesTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("SalesTax") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is a value type, so an empty settlement date can only be written through the
            ''' indexer with DBNull.Value.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' StampDuty is Double here, as in FoEqtPositionTrnRow, so values move between those
            ''' two tables unchanged; FoEqtPositionTrn_CTM holds it as Decimal.
            ''' </summary>
            Public Property StampDuty As Double
                Get
                    Return GetValue(Of Double)("StampDuty")
                End Get
                Set(ByVal value As Double)
                    Me("StampDuty") = value
                End Set
            End Property

            Public Property TransactionLevy As Decimal
                Get
                    Return GetValue(Of Decimal)("TransactionLevy")
                End Get
                Set(ByVal value As Decimal)
                    Me("TransactionLevy") = value
                End Set
            End Property

            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property

            ''' <summary>
            ''' VAT is Double and VATF is Decimal here, the reverse of FoEqtPositionTrnRow, so
            ''' copying either between the two tables converts in opposite directions.
            ''' </summary>
            Public Property VAT As Double
                Get
                    Return GetValue(Of Double)("VAT")
                End Get
                Set(ByVal value As Double)
                    Me("VAT") = value
                End Set
            End Property

            Public Property VATF As Decimal
                Get
                    Return GetValue(Of Decimal)("VATF")
                End Get
                Set(ByVal value As Decimal)
                    Me("VATF") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
