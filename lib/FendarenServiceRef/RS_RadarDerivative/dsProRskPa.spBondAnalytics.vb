' Stand-in for the spBondAnalytics table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' Typed wrapper for a wide bond result. It holds issuer, rating and market-value columns
        ''' plus four families of horizon columns (BHRM, MTenorM, ProjPriceM, YieldSpreadM), each
        ''' with the suffixes 3, 6, 9, 12, 24 and 36. Every family member gets its own property on
        ''' spBondAnalyticsRow, keyed by its literal column name.
        ''' </summary>
        Public Class spBondAnalyticsDataTable
            Inherits FendarenDataTable(Of spBondAnalyticsRow)

            Public Sub New()
                ' Columns are listed alphabetically, ignoring case, through YieldSpreadM9, which
                ' is why M12 and M24 come before M3. The seven columns after it, ChkT2 through
                ' Unrealised, have no typed property below and can be reached only by name.
                ' CleanMVFC is the one Double column and ChkT2 the one Boolean.
                MyBase.New("spBondAnalytics", "AccruedInterest", GetType(Decimal), "BHRM12", GetType(Decimal), "BHRM24", GetType(Decimal), "BHRM3", GetType(Decimal), "BHRM36", GetType(Decimal), "BHRM6", GetType(Decimal), "BHRM9", GetType(Decimal), "CleanMVFC", GetType(Double), "Convexity", GetType(Decimal), "CountryName", GetType(String), "Coupon", GetType(Decimal), "ExcelBasis", GetType(String), "ExchgRate", GetType(Decimal), "Frequency", GetType(String), "IssuerGrpName", GetType(String), "IssuerName", GetType(String), "KLSESectorName", GetType(String), "LCD", GetType(DateTime), "MarketValueFC", GetType(Decimal), "MaturityDate", GetType(DateTime), "MDuration", GetType(Decimal), "MTenorM12", GetType(Decimal), "MTenorM24", GetType(Decimal), "MTenorM3", GetType(Decimal), "MTenorM36", GetType(Decimal), "MTenorM6", GetType(Decimal), "MTenorM9", GetType(Decimal), "NAV", GetType(Decimal), "NCD", GetType(DateTime), "PercMVNAV", GetType(Decimal), "PriceCurr", GetType(Decimal), "ProjPrice", GetType(Decimal), "ProjPriceM12", GetType(Decimal), "ProjPriceM24", GetType(Decimal), "ProjPriceM3", GetType(Decimal), "ProjPriceM36", GetType(Decimal), "ProjPriceM6", GetType(Decimal), "ProjPriceM9", GetType(Decimal), "PurchaseYTM", GetType(Decimal), "PVBP", GetType(Decimal), "qAssetClass", GetType(String), "qMasterID", GetType(String), "qProductType", GetType(String), "qRank", GetType(String), "qStockCode", GetType(String), "Rating", GetType(String), "RatingAgency", GetType(String), "StockCurrency", GetType(String), "StockDesc", GetType(String), "StockName", GetType(String), "T1", GetType(Decimal), "Tenor", GetType(Decimal), "ValueYTM", GetType(Decimal), "YieldSpread", GetType(Decimal), "YieldSpreadM12", GetType(Decimal), "YieldSpreadM24", GetType(Decimal), "YieldSpreadM3", GetType(Decimal), "YieldSpreadM36", GetType(Decimal), "YieldSpreadM6", GetType(Decimal), "YieldSpreadM9", GetType(Decimal), "ChkT2", GetType(Boolean), "T2", GetType(Decimal), "T2UFVChg", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "AmortAccreation", GetType(Decimal), "HistoryDate", GetType(DateTime), "Unrealised", GetType(Decimal))
            End Sub

            Public Function NewspBondAnalyticsRow() As spBondAnalyticsRow
                ' The result is a spBondAnalyticsRow only because the generic base creates that
                ' class for this table. A row of another type would make CType throw
                ' InvalidCastException.
                Return CType(NewRow(), spBondAnalyticsRow)
            End Function
        End Class

        Public Class spBondAnalyticsRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the table's row factory calls this, passing the DataRowBuilder it owns. The
            ''' class adds no fields, so every value lives in the underlying columns and is read or
            ''' written by name.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every Decimal property here reads through GetValue(Of Decimal) on the column of the
            ''' same name. Nothing passed to the setter arrives as 0D, so a stored zero may come
            ''' either from an explicit zero or from Nothing.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccruedInterest") = value
                End Set
            End Property

            ''' <summary>
            ''' First of six BHRM columns, which differ only by their suffix. The suffixes sort as
            ''' text, so BHRM12 and BHRM24 come before BHRM3 in both the constructor list and this
            ''' class.
            ''' </summary>
            Public Property BHRM12 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM12")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM12") = value
                End Set
            End Property

            Public Property BHRM24 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM24")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM24") = value
                End Set
            End Property

            Public Property BHRM3 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM3")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM3") = value
                End Set
            End Property

            Public Property BHRM36 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM36")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM36") = value
                End Set
            End Property

            Public Property BHRM6 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM6")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM6") = value
                End Set
            End Property

            ''' <summary>
            ''' Last of the BHRM series. Adding a horizon means a new name, type pair in the
            ''' constructor and a new property here, because neither is generated from the other.
            ''' </summary>
            Public Property BHRM9 As Decimal
                Get
                    Return GetValue(Of Decimal)("BHRM9")
                End Get
                Set(ByVal value As Decimal)
                    Me("BHRM9") = value
                End Set
            End Property

            ''' <summary>
            ''' The only Double property in this class. Arithmetic with Decimal columns such as
            ''' MarketValueFC yields Double, and storing that result in a Decimal property needs
            ''' CDec under Option Strict On. CDec throws OverflowException past Decimal's range, for
            ''' example on 1E+30.
            ''' </summary>
            Public Property CleanMVFC As Double
                Get
                    Return GetValue(Of Double)("CleanMVFC")
                End Get
                Set(ByVal value As Double)
                    Me("CleanMVFC") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, like the Convexity column in the other two bond tables, so values copy
            ''' across with a plain assignment.
            ''' </summary>
            Public Property Convexity As Decimal
                Get
                    Return GetValue(Of Decimal)("Convexity")
                End Get
                Set(ByVal value As Decimal)
                    Me("Convexity") = value
                End Set
            End Property

            ''' <summary>
            ''' String properties do not turn Nothing into a default value the way the Decimal and
            ''' Date setters do. Whatever is assigned reaches the row indexer unchanged.
            ''' </summary>
            Public Property CountryName As String
                Get
                    Return GetValue(Of String)("CountryName")
                End Get
                Set(ByVal value As String)
                    Me("CountryName") = value
                End Set
            End Property

            ''' <summary>
            ''' Same name and Decimal type as Coupon in the other two tables, so copying between
            ''' their rows needs no conversion.
            ''' </summary>
            Public Property Coupon As Decimal
                Get
                    Return GetValue(Of Decimal)("Coupon")
                End Get
                Set(ByVal value As Decimal)
                    Me("Coupon") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as String even though it sits beside numeric columns. Any arithmetic use has
            ''' to convert it explicitly first.
            ''' </summary>
            Public Property ExcelBasis As String
                Get
                    Return GetValue(Of String)("ExcelBasis")
                End Get
                Set(ByVal value As String)
                    Me("ExcelBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' Kept as Decimal, so scaling MarketValueFC by it stays in Decimal. Once CleanMVFC
            ''' enters the expression, the whole result becomes Double.
            ''' </summary>
            Public Property ExchgRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRate") = value
                End Set
            End Property

            ''' <summary>
            ''' A String, not a number, so callers that count periods from it must parse it before
            ''' use.
            ''' </summary>
            Public Property Frequency As String
                Get
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
                End Set
            End Property

            Public Property IssuerGrpName As String
                Get
                    Return GetValue(Of String)("IssuerGrpName")
                End Get
                Set(ByVal value As String)
                    Me("IssuerGrpName") = value
                End Set
            End Property

            ''' <summary>
            ''' IssuerName and IssuerGrpName are independent String columns. Nothing in this row
            ''' keeps one consistent with the other.
            ''' </summary>
            Public Property IssuerName As String
                Get
                    Return GetValue(Of String)("IssuerName")
                End Get
                Set(ByVal value As String)
                    Me("IssuerName") = value
                End Set
            End Property

            ''' <summary>
            ''' The same String column appears in the other two bond tables, so a row can be grouped
            ''' by sector across all three without conversion.
            ''' </summary>
            Public Property KLSESectorName As String
                Get
                    Return GetValue(Of String)("KLSESectorName")
                End Get
                Set(ByVal value As String)
                    Me("KLSESectorName") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is System.DateTime, matching the DateTime column type. Assigning Nothing stores
            ''' DateTime.MinValue.
            ''' </summary>
            Public Property LCD As Date
                Get
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, while CleanMVFC in this same table is Double. Comparing or summing the two
            ''' therefore promotes the result to Double.
            ''' </summary>
            Public Property MarketValueFC As Decimal
                Get
                    Return GetValue(Of Decimal)("MarketValueFC")
                End Get
                Set(ByVal value As Decimal)
                    Me("MarketValueFC") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as Date and never checked against LCD or NCD here, so the ordering of the
            ''' three dates is left to whoever fills the row.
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
            ''' Decimal, and declared with the same name and type in every bond table in this
            ''' dataset.
            ''' </summary>
            Public Property MDuration As Decimal
                Get
                    Return GetValue(Of Decimal)("MDuration")
                End Get
                Set(ByVal value As Decimal)
                    Me("MDuration") = value
                End Set
            End Property

            ''' <summary>
            ''' First of the six MTenorM horizons, in the same text-sorted suffix order as the BHRM,
            ''' ProjPriceM and YieldSpreadM families.
            ''' </summary>
            Public Property MTenorM12 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM12")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM12") = value
                End Set
            End Property

            Public Property MTenorM24 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM24")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM24") = value
                End Set
            End Property

            Public Property MTenorM3 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM3")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM3") = value
                End Set
            End Property

            Public Property MTenorM36 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM36")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM36") = value
                End Set
            End Property

            Public Property MTenorM6 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM6")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM6") = value
                End Set
            End Property

            ''' <summary>
            ''' Closes the MTenorM family; keep its suffix set in step with the other horizon
            ''' families when one changes.
            ''' </summary>
            Public Property MTenorM9 As Decimal
                Get
                    Return GetValue(Of Decimal)("MTenorM9")
                End Get
                Set(ByVal value As Decimal)
                    Me("MTenorM9") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as given; the row does not derive it from any other column.
            ''' </summary>
            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAV") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column like LCD and MaturityDate, with the same MinValue result when Nothing is
            ''' assigned.
            ''' </summary>
            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property

            ''' <summary>
            ''' This table alone has this column. The class stores it as given and does not compute
            ''' it from MarketValueFC and NAV, so the three can disagree if only one of them is
            ''' updated.
            ''' </summary>
            Public Property PercMVNAV As Decimal
                Get
                    Return GetValue(Of Decimal)("PercMVNAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("PercMVNAV") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here but String in spBondAnalyticsSingleBondRow. Moving a value between the
            ''' two tables needs an explicit conversion in each direction.
            ''' </summary>
            Public Property PriceCurr As Decimal
                Get
                    Return GetValue(Of Decimal)("PriceCurr")
                End Get
                Set(ByVal value As Decimal)
                    Me("PriceCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' The unsuffixed ProjPrice sorts before ProjPriceM12, and it is a separate column from
            ''' every horizon value.
            ''' </summary>
            Public Property ProjPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' First of the six ProjPriceM horizons. Each is independent storage; none is computed
            ''' from ProjPrice or PriceCurr in this class.
            ''' </summary>
            Public Property ProjPriceM12 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM12")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM12") = value
                End Set
            End Property

            Public Property ProjPriceM24 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM24")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM24") = value
                End Set
            End Property

            Public Property ProjPriceM3 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM3")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM3") = value
                End Set
            End Property

            Public Property ProjPriceM36 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM36")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM36") = value
                End Set
            End Property

            Public Property ProjPriceM6 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM6")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM6") = value
                End Set
            End Property

            Public Property ProjPriceM9 As Decimal
                Get
                    Return GetValue(Of Decimal)("ProjPriceM9")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProjPriceM9") = value
                End Set
            End Property

            ''' <summary>
            ''' PurchaseYTM and ValueYTM are separate Decimal columns, and neither is derived from
            ''' the other here.
            ''' </summary>
            Public Property PurchaseYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("PurchaseYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here but String in the single-bond table, the second column whose type
            ''' differs between the two.
            ''' </summary>
            Public Property PVBP As Decimal
                Get
                    Return GetValue(Of Decimal)("PVBP")
                End Get
                Set(ByVal value As Decimal)
                    Me("PVBP") = value
                End Set
            End Property

            ''' <summary>
            ''' The q-prefixed columns are all String, so comparisons on them are text comparisons.
            ''' </summary>
            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            ''' <summary>
            ''' Among the three bond tables, only this one declares qMasterID.
            ''' </summary>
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

            ''' <summary>
            ''' Held as String, so sorting rows by it compares text: "10" comes before "9" unless
            ''' the caller converts first.
            ''' </summary>
            Public Property qRank As String
                Get
                    Return GetValue(Of String)("qRank")
                End Get
                Set(ByVal value As String)
                    Me("qRank") = value
                End Set
            End Property

            ''' <summary>
            ''' Typed here. The spBADeepMining table declares a qStockCode column of the same type
            ''' but exposes no property for it.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Rating and RatingAgency are separate String columns that are set independently, so a
            ''' Rating value says nothing about which agency applies unless both are read.
            ''' </summary>
            Public Property Rating As String
                Get
                    Return GetValue(Of String)("Rating")
                End Get
                Set(ByVal value As String)
                    Me("Rating") = value
                End Set
            End Property

            Public Property RatingAgency As String
                Get
                    Return GetValue(Of String)("RatingAgency")
                End Get
                Set(ByVal value As String)
                    Me("RatingAgency") = value
                End Set
            End Property

            ''' <summary>
            ''' String, so it is read and compared as text; nothing in this class converts between
            ''' currencies.
            ''' </summary>
            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockDesc As String
                Get
                    Return GetValue(Of String)("StockDesc")
                End Get
                Set(ByVal value As String)
                    Me("StockDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' StockName and StockDesc are distinct String columns, and neither is filled from the
            ''' other.
            ''' </summary>
            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            ''' <summary>
            ''' Typed property for T1. The related T2, T2UFVChg and ChkT2 columns are declared in
            ''' the constructor but have no property, so they are read by name.
            ''' </summary>
            Public Property T1 As Decimal
                Get
                    Return GetValue(Of Decimal)("T1")
                End Get
                Set(ByVal value As Decimal)
                    Me("T1") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is a single Decimal, separate from the six MTenorM horizon columns.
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
            ''' Only this bond table has ValueYTM; the single-bond table carries PurchaseYTM alone.
            ''' </summary>
            Public Property ValueYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("ValueYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValueYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' The unsuffixed spread is its own column, and the horizon columns below do not depend
            ''' on it.
            ''' </summary>
            Public Property YieldSpread As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpread")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpread") = value
                End Set
            End Property

            ''' <summary>
            ''' First of six YieldSpreadM horizons, ordered as text like the other families.
            ''' </summary>
            Public Property YieldSpreadM12 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM12")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM12") = value
                End Set
            End Property

            Public Property YieldSpreadM24 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM24")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM24") = value
                End Set
            End Property

            Public Property YieldSpreadM3 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM3")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM3") = value
                End Set
            End Property

            Public Property YieldSpreadM36 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM36")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM36") = value
                End Set
            End Property

            Public Property YieldSpreadM6 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM6")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM6") = value
                End Set
            End Property

            ''' <summary>
            ''' Last typed property in the class. The constructor continues with seven more columns,
            ''' from ChkT2 to Unrealised, that are reachable only by name.
            ''' </summary>
            Public Property YieldSpreadM9 As Decimal
                Get
                    Return GetValue(Of Decimal)("YieldSpreadM9")
                End Get
                Set(ByVal value As Decimal)
                    Me("YieldSpreadM9") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
