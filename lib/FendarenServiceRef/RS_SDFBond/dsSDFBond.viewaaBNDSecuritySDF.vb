' Stand-in for the viewaaBNDSecuritySDF table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Widest table here, 57 columns with no key, no Find and no add helper.
        ''' viewaaBNDSecuritySDFRow has one typed property per column, and rows come from
        ''' NewviewaaBNDSecuritySDFRow and join the table through Rows.Add. Locating a row by
        ''' qStockCode means scanning Rows or calling Select.
        ''' </summary>
        Public Class viewaaBNDSecuritySDFDataTable
            Inherits FendarenDataTable(Of viewaaBNDSecuritySDFRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. Coupon, qRank and
                ' StockCycle are String here although other tables in dsSDFBond hold same-named
                ' columns as numbers. Every column ending in Flag is Int32 except RebatableFlag,
                ' which is Boolean.
                MyBase.New("viewaaBNDSecuritySDF", "BaseIndexValue", GetType(Double), "BndCustAdd1", GetType(String), "BndCustodian", GetType(String), "CallableDate", GetType(DateTime), "CollateralTypeID", GetType(String), "ComplianceAssetClass", GetType(String), "Coupon", GetType(String), "CouponVariationType", GetType(String), "CreditScore", GetType(String), "Description", GetType(String), "ECLStage", GetType(Int32), "EffectiveMaturity", GetType(DateTime), "ExcelBasis", GetType(Int32), "FacilityCode", GetType(String), "ForeignStock", GetType(Int32), "Frequency", GetType(Int32), "HolBasis", GetType(Int32), "IDSource", GetType(String), "Inactive", GetType(Int32), "IndexCalcCode", GetType(String), "IndexType", GetType(String), "ISINCode", GetType(String), "IslamicFlag", GetType(Int32), "IssueDate", GetType(DateTime), "IssuedSize", GetType(Decimal), "LCD", GetType(DateTime), "LCDAdj", GetType(String), "ListedFlag", GetType(Int32), "LocalStockCode", GetType(String), "MaturityDate", GetType(DateTime), "MaturityDate4NCD", GetType(DateTime), "NCD", GetType(DateTime), "NCDAdj", GetType(String), "qAssetAccType", GetType(String), "qAssetClass", GetType(String), "qBenchmarkCode", GetType(String), "qBondType", GetType(String), "qCommAssetClass", GetType(String), "qCountryID", GetType(String), "qIndexCode", GetType(String), "qIntSector", GetType(String), "qIssuerCode", GetType(String), "qKLSESector", GetType(String), "qRank", GetType(String), "qStockCode", GetType(String), "RatingAgency", GetType(String), "RebatableFlag", GetType(Boolean), "RebateFeeRate", GetType(Decimal), "SecuredFlag", GetType(Int32), "SpecialValuation", GetType(String), "Spread", GetType(String), "StECLRating", GetType(String), "StockCurrency", GetType(String), "StockCycle", GetType(String), "StockName", GetType(String), "Term", GetType(Int32), "TrusteeOrArranger", GetType(String))
            End Sub

            Public Function NewviewaaBNDSecuritySDFRow() As viewaaBNDSecuritySDFRow
                ' Returns a detached row; it is not in Rows, and not seen by Select, until it is
                ' added.
                Return CType(NewRow(), viewaaBNDSecuritySDFRow)
            End Function
        End Class

        Public Class viewaaBNDSecuritySDFRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend, so only this assembly builds rows, from the DataRowBuilder that the
                ' table's NewRow supplies.
                MyBase.New(builder)
            End Sub

            Public Property BaseIndexValue As Double
                Get
                    ' Double, while IndexValue in aaBNDInflationIndex is Decimal. Mixing the two
                    ' in one expression yields a Double, so write CDec(row.BaseIndexValue) to keep
                    ' a Decimal result.
                    Return GetValue(Of Double)("BaseIndexValue")
                End Get
                Set(ByVal value As Double)
                    Me("BaseIndexValue") = value
                End Set
            End Property

            Public Property BndCustAdd1 As String
                Get
                    Return GetValue(Of String)("BndCustAdd1")
                End Get
                Set(ByVal value As String)
                    Me("BndCustAdd1") = value
                End Set
            End Property

            Public Property BndCustodian As String
                Get
                    ' String; BndCustAdd1 is stored separately, and neither property reads the
                    ' other.
                    Return GetValue(Of String)("BndCustodian")
                End Get
                Set(ByVal value As String)
                    Me("BndCustodian") = value
                End Set
            End Property

            Public Property CallableDate As Date
                Get
                    ' First of seven Date properties here, with EffectiveMaturity, IssueDate, LCD,
                    ' MaturityDate, MaturityDate4NCD and NCD, each over a DateTime column of the
                    ' same type.
                    Return GetValue(Of Date)("CallableDate")
                End Get
                Set(ByVal value As Date)
                    Me("CallableDate") = value
                End Set
            End Property

            Public Property CollateralTypeID As String
                Get
                    ' Held as String despite the ID suffix, so "01" and "1" are different values
                    ' when compared.
                    Return GetValue(Of String)("CollateralTypeID")
                End Get
                Set(ByVal value As String)
                    Me("CollateralTypeID") = value
                End Set
            End Property

            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
                End Set
            End Property

            Public Property Coupon As String
                Get
                    ' String here but Double in aaBndSecurityPdf and Decimal in
                    ' pvaaBndSecurityWithBndTypePdf. Decimal.Parse("4.25") under a culture with a
                    ' comma decimal separator returns 425, so pass CultureInfo.InvariantCulture
                    ' when the text uses a point.
                    Return GetValue(Of String)("Coupon")
                End Get
                Set(ByVal value As String)
                    Me("Coupon") = value
                End Set
            End Property

            Public Property CouponVariationType As String
                Get
                    ' String, stored apart from Coupon; changing one leaves the other as it was.
                    Return GetValue(Of String)("CouponVariationType")
                End Get
                Set(ByVal value As String)
                    Me("CouponVariationType") = value
                End Set
            End Property

            Public Property CreditScore As String
                Get
                    ' String, not a number, so arithmetic needs an explicit parse, and
                    ' Integer.Parse throws FormatException on text such as "A".
                    Return GetValue(Of String)("CreditScore")
                End Get
                Set(ByVal value As String)
                    Me("CreditScore") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    ' String, the same type as Description in pvaaBndSecurityWithBndTypePdf.
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property ECLStage As Integer
                Get
                    ' Integer; StECLRating is a separate String column, and setting one does not
                    ' touch the other.
                    Return GetValue(Of Integer)("ECLStage")
                End Get
                Set(ByVal value As Integer)
                    Me("ECLStage") = value
                End Set
            End Property

            Public Property EffectiveMaturity As Date
                Get
                    ' Same Date type as EffectiveMaturity in aaBndSecurityPdf and
                    ' pvaaBndSecurityWithBndTypePdf, so values copy across without conversion.
                    Return GetValue(Of Date)("EffectiveMaturity")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveMaturity") = value
                End Set
            End Property

            Public Property ExcelBasis As Integer
                Get
                    ' Integer like ExcelBasis in aaBndSecurityPdf, but
                    ' pvaaBndSecurityWithBndTypePdf holds it as String, so copying from there
                    ' needs Integer.Parse.
                    Return GetValue(Of Integer)("ExcelBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("ExcelBasis") = value
                End Set
            End Property

            Public Property FacilityCode As String
                Get
                    Return GetValue(Of String)("FacilityCode")
                End Get
                Set(ByVal value As String)
                    Me("FacilityCode") = value
                End Set
            End Property

            Public Property ForeignStock As Integer
                Get
                    ' Integer rather than Boolean; CBool(row.ForeignStock) is True for any nonzero
                    ' value, so 2 and -1 both count as True.
                    Return GetValue(Of Integer)("ForeignStock")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignStock") = value
                End Set
            End Property

            Public Property Frequency As Integer
                Get
                    ' Integer, matching aaBndSecurityPdf; a pvaaBndSecurityWithBndTypePdf
                    ' Frequency of "2" becomes 2 through Integer.Parse.
                    Return GetValue(Of Integer)("Frequency")
                End Get
                Set(ByVal value As Integer)
                    Me("Frequency") = value
                End Set
            End Property

            Public Property HolBasis As Integer
                Get
                    ' Integer column separate from ExcelBasis, though both hold whole numbers.
                    Return GetValue(Of Integer)("HolBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("HolBasis") = value
                End Set
            End Property

            Public Property IDSource As String
                Get
                    Return GetValue(Of String)("IDSource")
                End Get
                Set(ByVal value As String)
                    Me("IDSource") = value
                End Set
            End Property

            Public Property Inactive As Integer
                Get
                    ' Integer, so any whole number can be stored, not only 0 and 1; the setter
                    ' passes the value through unchecked.
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
                End Set
            End Property

            Public Property IndexCalcCode As String
                Get
                    ' Separate from qIndexCode; neither property reads the other.
                    Return GetValue(Of String)("IndexCalcCode")
                End Get
                Set(ByVal value As String)
                    Me("IndexCalcCode") = value
                End Set
            End Property

            Public Property IndexType As String
                Get
                    Return GetValue(Of String)("IndexType")
                End Get
                Set(ByVal value As String)
                    Me("IndexType") = value
                End Set
            End Property

            Public Property ISINCode As String
                Get
                    Return GetValue(Of String)("ISINCode")
                End Get
                Set(ByVal value As String)
                    Me("ISINCode") = value
                End Set
            End Property

            Public Property IslamicFlag As Integer
                Get
                    ' Integer flag, like ListedFlag and SecuredFlag; RebatableFlag is the Boolean
                    ' exception.
                    Return GetValue(Of Integer)("IslamicFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("IslamicFlag") = value
                End Set
            End Property

            Public Property IssueDate As Date
                Get
                    ' Date, also present with the same type in pvaaBndSecurityWithBndTypePdf.
                    Return GetValue(Of Date)("IssueDate")
                End Get
                Set(ByVal value As Date)
                    Me("IssueDate") = value
                End Set
            End Property

            Public Property IssuedSize As Decimal
                Get
                    ' Decimal, so totals of many sizes add without binary rounding; CDbl of the
                    ' result would bring that rounding back.
                    Return GetValue(Of Decimal)("IssuedSize")
                End Get
                Set(ByVal value As Decimal)
                    Me("IssuedSize") = value
                End Set
            End Property

            Public Property LCD As Date
                Get
                    ' Same Date type as LCD in aaBndSecurityPdf and pvaaBndSecurityWithBndTypePdf.
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
                End Set
            End Property

            Public Property LCDAdj As String
                Get
                    ' String, not a date; reading or writing it leaves the stored LCD as it is.
                    Return GetValue(Of String)("LCDAdj")
                End Get
                Set(ByVal value As String)
                    Me("LCDAdj") = value
                End Set
            End Property

            Public Property ListedFlag As Integer
                Get
                    ' Integer flag alongside IslamicFlag and SecuredFlag.
                    Return GetValue(Of Integer)("ListedFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ListedFlag") = value
                End Set
            End Property

            Public Property LocalStockCode As String
                Get
                    ' Separate from qStockCode and ISINCode; each property reads only its own
                    ' column.
                    Return GetValue(Of String)("LocalStockCode")
                End Get
                Set(ByVal value As String)
                    Me("LocalStockCode") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    ' MaturityDate4NCD is its own column, so setting MaturityDate leaves it
                    ' unchanged, and both must be written when both change.
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property MaturityDate4NCD As Date
                Get
                    ' Date like MaturityDate, but no value here is derived from MaturityDate.
                    Return GetValue(Of Date)("MaturityDate4NCD")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate4NCD") = value
                End Set
            End Property

            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property

            Public Property NCDAdj As String
                Get
                    ' String, stored apart from NCD, which its getter returns as stored.
                    Return GetValue(Of String)("NCDAdj")
                End Get
                Set(ByVal value As String)
                    Me("NCDAdj") = value
                End Set
            End Property

            Public Property qAssetAccType As String
                Get
                    Return GetValue(Of String)("qAssetAccType")
                End Get
                Set(ByVal value As String)
                    Me("qAssetAccType") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qBenchmarkCode As String
                Get
                    Return GetValue(Of String)("qBenchmarkCode")
                End Get
                Set(ByVal value As String)
                    Me("qBenchmarkCode") = value
                End Set
            End Property

            Public Property qBondType As String
                Get
                    Return GetValue(Of String)("qBondType")
                End Get
                Set(ByVal value As String)
                    Me("qBondType") = value
                End Set
            End Property

            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property

            Public Property qCountryID As String
                Get
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
                End Set
            End Property

            Public Property qIndexCode As String
                Get
                    ' Same name and String type as the key column in aaBNDInflationIndex, so it
                    ' can go straight into FindByHistoryDateqIndexCode together with a date.
                    Return GetValue(Of String)("qIndexCode")
                End Get
                Set(ByVal value As String)
                    Me("qIndexCode") = value
                End Set
            End Property

            Public Property qIntSector As String
                Get
                    Return GetValue(Of String)("qIntSector")
                End Get
                Set(ByVal value As String)
                    Me("qIntSector") = value
                End Set
            End Property

            Public Property qIssuerCode As String
                Get
                    Return GetValue(Of String)("qIssuerCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerCode") = value
                End Set
            End Property

            Public Property qKLSESector As String
                Get
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
                End Set
            End Property

            Public Property qRank As String
                Get
                    ' String here, Double in aaBNDSecurityRatingPDF and Int32 in aaBndRatingPdf.
                    ' As text, rank "10" sorts before "2", so convert it before ordering by rank.
                    Return GetValue(Of String)("qRank")
                End Get
                Set(ByVal value As String)
                    Me("qRank") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    ' Not a key in this table; its String type matches the key column of
                    ' aaBNDVariableRateSdf, so it can be passed to FindByHistoryDateqStockCode.
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property RatingAgency As String
                Get
                    ' Named RatingAgency here but Agency in the rating tables, so copying by
                    ' column name must map one name to the other.
                    Return GetValue(Of String)("RatingAgency")
                End Get
                Set(ByVal value As String)
                    Me("RatingAgency") = value
                End Set
            End Property

            Public Property RebatableFlag As Boolean
                Get
                    ' The only Boolean column in this table; converting an Integer flag with CBool
                    ' maps 0 to False and any other value to True.
                    Return GetValue(Of Boolean)("RebatableFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("RebatableFlag") = value
                End Set
            End Property

            Public Property RebateFeeRate As Decimal
                Get
                    ' Decimal like IssuedSize, so rates keep exact decimal digits such as 0.015.
                    Return GetValue(Of Decimal)("RebateFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("RebateFeeRate") = value
                End Set
            End Property

            Public Property SecuredFlag As Integer
                Get
                    ' Integer flag like IslamicFlag and ListedFlag.
                    Return GetValue(Of Integer)("SecuredFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("SecuredFlag") = value
                End Set
            End Property

            Public Property SpecialValuation As String
                Get
                    Return GetValue(Of String)("SpecialValuation")
                End Get
                Set(ByVal value As String)
                    Me("SpecialValuation") = value
                End Set
            End Property

            Public Property Spread As String
                Get
                    ' String, the same type as Spread in pvaaBndSecurityWithBndTypePdf, so it
                    ' copies across as is.
                    Return GetValue(Of String)("Spread")
                End Get
                Set(ByVal value As String)
                    Me("Spread") = value
                End Set
            End Property

            Public Property StECLRating As String
                Get
                    ' String, unlike the Integer ECLStage.
                    Return GetValue(Of String)("StECLRating")
                End Get
                Set(ByVal value As String)
                    Me("StECLRating") = value
                End Set
            End Property

            Public Property StockCurrency As String
                Get
                    ' String, matching StockCurrency in pvaaBndSecurityWithBndTypePdf.
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockCycle As String
                Get
                    ' String here but Integer in pvaaBndSecurityWithBndTypePdf; CStr(12) writes
                    ' "12", and Integer.Parse reads it back as 12.
                    Return GetValue(Of String)("StockCycle")
                End Get
                Set(ByVal value As String)
                    Me("StockCycle") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    ' Separate from Description; both are plain String columns.
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            Public Property Term As Integer
                Get
                    ' Integer, matching Term in pvaaBndSecurityWithBndTypePdf, so it copies
                    ' without conversion.
                    Return GetValue(Of Integer)("Term")
                End Get
                Set(ByVal value As Integer)
                    Me("Term") = value
                End Set
            End Property

            Public Property TrusteeOrArranger As String
                Get
                    ' Last column; like most here it is String and is written through the indexer
                    ' unchanged.
                    Return GetValue(Of String)("TrusteeOrArranger")
                End Get
                Set(ByVal value As String)
                    Me("TrusteeOrArranger") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
