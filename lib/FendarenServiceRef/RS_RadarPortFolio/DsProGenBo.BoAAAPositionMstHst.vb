' Stand-in for the BoAAAPositionMstHst table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Table with 24 columns (11 Decimal, 9 String, 2 Double, 2 DateTime), and the row class
        ''' below has a typed property for each one.
        ''' </summary>
        Public Class BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstRow)

            Public Sub New()
                ' Each name is followed by its type, and the row properties use these same
                ' strings, so a renamed column must be renamed in its Get and Set too.
                MyBase.New("BoAAAPositionMstHst", "AccruedInterest", GetType(Decimal), "AccruedInterestSC", GetType(Decimal), "AmortYTM", GetType(Decimal), "CostFC", GetType(String), "CostSC", GetType(Decimal), "CshMstAccruedValuation", GetType(String), "ExchgRate", GetType(Double), "ExFaceValue", GetType(Decimal), "fRefPrice", GetType(Decimal), "LastMarketValue", GetType(Decimal), "MarketValueSC", GetType(Decimal), "MaturityDate", GetType(DateTime), "ParcelID", GetType(String), "PreAcqSC", GetType(Decimal), "PriceCurr", GetType(Double), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "qFundCode", GetType(String), "qInvType", GetType(String), "qMasterID", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "UnitFaceValue", GetType(Decimal), "ValMethod", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast throws InvalidCastException if NewRow yields a row of any other type.
            ''' </summary>
            Public Function NewBoAAAPositionMstHstRow() As BoAAAPositionMstHstRow
                Return CType(NewRow(), BoAAAPositionMstHstRow)
            End Function
        End Class

        Public Class BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor: code outside this assembly gets rows from the table rather than
            ''' building them.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccruedInterest and AccruedInterestSC are separate Decimal columns, and each setter
            ''' writes only its own column.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccruedInterest") = value
                End Set
            End Property

            Public Property AccruedInterestSC As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterestSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccruedInterestSC") = value
                End Set
            End Property

            ''' <summary>
            ''' AmortYTM, like PurchaseYTM, is a Decimal stored as given. No scale such as percent
            ''' or fraction is enforced, so 5 and 0.05 are both accepted.
            ''' </summary>
            Public Property AmortYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("AmortYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("AmortYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' CostFC is a String column while CostSC is Decimal, so convert before combining them.
            ''' CDec("100.50") gives 100.5 under a culture whose decimal separator is a period,
            ''' since CDec on a String follows the current culture.
            ''' </summary>
            Public Property CostFC As String
                Get
                    Return GetValue(Of String)("CostFC")
                End Get
                Set(ByVal value As String)
                    Me("CostFC") = value
                End Set
            End Property

            Public Property CostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostSC") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as a String; no numeric parsing happens on read or write.
            ''' </summary>
            Public Property CshMstAccruedValuation As String
                Get
                    Return GetValue(Of String)("CshMstAccruedValuation")
                End Get
                Set(ByVal value As String)
                    Me("CshMstAccruedValuation") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRate is a Double while the amounts are Decimal, and in VB a Decimal times a
            ''' Double yields a Double. Under Option Strict On, an expression like CostSC *
            ''' ExchgRate needs CDec before it can go into a Decimal property. Binary rounding can
            ''' also appear, since 0.1 has no exact Double form.
            ''' </summary>
            Public Property ExchgRate As Double
                Get
                    Return GetValue(Of Double)("ExchgRate")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRate") = value
                End Set
            End Property

            ''' <summary>
            ''' ExFaceValue and UnitFaceValue are two separate Decimal columns; neither is derived
            ''' from the other.
            ''' </summary>
            Public Property ExFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("ExFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExFaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' fRefPrice is Decimal whereas PriceCurr is Double, so comparing or combining the two
            ''' involves the same Decimal-to-Double widening as with ExchgRate.
            ''' </summary>
            Public Property fRefPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("fRefPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("fRefPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' LastMarketValue and MarketValueSC are stored independently; no property recomputes
            ''' one from the other or from ExchgRate.
            ''' </summary>
            Public Property LastMarketValue As Decimal
                Get
                    Return GetValue(Of Decimal)("LastMarketValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastMarketValue") = value
                End Set
            End Property

            Public Property MarketValueSC As Decimal
                Get
                    Return GetValue(Of Decimal)("MarketValueSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("MarketValueSC") = value
                End Set
            End Property

            ''' <summary>
            ''' MaturityDate and PurchaseDate take Date values, so Nothing becomes 1/1/0001, and
            ''' nothing here requires the purchase to come before maturity.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ParcelID is a String written verbatim; this property checks no uniqueness across
            ''' rows.
            ''' </summary>
            Public Property ParcelID As String
                Get
                    Return GetValue(Of String)("ParcelID")
                End Get
                Set(ByVal value As String)
                    Me("ParcelID") = value
                End Set
            End Property

            ''' <summary>
            ''' PreAcqSC is Decimal; assigning Nothing writes 0.
            ''' </summary>
            Public Property PreAcqSC As Decimal
                Get
                    Return GetValue(Of Decimal)("PreAcqSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("PreAcqSC") = value
                End Set
            End Property

            ''' <summary>
            ''' PriceCurr is the second Double column: assigning Nothing writes 0.0, and values such
            ''' as 0.1 are held as the nearest binary fraction.
            ''' </summary>
            Public Property PriceCurr As Double
                Get
                    Return GetValue(Of Double)("PriceCurr")
                End Get
                Set(ByVal value As Double)
                    Me("PriceCurr") = value
                End Set
            End Property

            Public Property PurchaseDate As Date
                Get
                    Return GetValue(Of Date)("PurchaseDate")
                End Get
                Set(ByVal value As Date)
                    Me("PurchaseDate") = value
                End Set
            End Property

            Public Property PurchaseYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("PurchaseYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode, qInvType, qMasterID, qProductType and qStockCode are String columns
            ''' stored exactly as given, with no trimming or lookup.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qInvType As String
                Get
                    Return GetValue(Of String)("qInvType")
                End Get
                Set(ByVal value As String)
                    Me("qInvType") = value
                End Set
            End Property

            Public Property qMasterID As String
                Get
                    Return GetValue(Of String)("qMasterID")
                End Get
                Set(ByVal value As String)
                    Me("qMasterID") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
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

            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' ValMethod is free text; no allowed set of methods is checked before it is written.
            ''' </summary>
            Public Property ValMethod As String
                Get
                    Return GetValue(Of String)("ValMethod")
                End Get
                Set(ByVal value As String)
                    Me("ValMethod") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
