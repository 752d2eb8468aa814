' Stand-in for the aaBndSecurityPdf table of the typed dataset dsSDFBond (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFBond

        Public Class aaBndSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaBndSecurityPdfRow)

            Public Sub New()
                ' There are forty name/type pairs after the table name, so 81 arguments in all.
                ' Seven columns are DateTime (NCD, LCD, MaturityDate, EffectiveMaturity,
                ' MaturityDate4NCD, CallableDate, IssueDate), HolBasis and ECLStage are Int32,
                ' BaseIndexValue is Decimal, qRank is Double, and the other 29 are String. The
                ' list is positional, so a new column needs its name placed directly before its
                ' type. qStockCode, the last column, has no typed property on the row and is
                ' reached through the name indexer.
                MyBase.New("aaBndSecurityPdf", "qBndLink", GetType(String), "NCD", GetType(DateTime), "LCD", GetType(DateTime), "qRank", GetType(Double), "RatingAgency", GetType(String), "SingleIssue", GetType(String), "Frequency", GetType(String), "Coupon", GetType(String), "MaturityDate", GetType(DateTime), "EffectiveMaturity", GetType(DateTime), "ExcelBasis", GetType(String), "HolBasis", GetType(Int32), "Spread", GetType(String), "LCDAdj", GetType(String), "NCDAdj", GetType(String), "MaturityDate4NCD", GetType(DateTime), "qBondType", GetType(String), "SpecialValuation", GetType(String), "CreditScore", GetType(String), "BndCustodian", GetType(String), "ForeignStock", GetType(String), "SecuredFlag", GetType(String), "BndCustAdd1", GetType(String), "BndCustAdd2", GetType(String), "BndCustAdd3", GetType(String), "TrusteeOrArranger", GetType(String), "CallableDate", GetType(DateTime), "IndexType", GetType(String), "qIndexCode", GetType(String), "IndexCalcCode", GetType(String), "BaseIndexValue", GetType(Decimal), "IssueDate", GetType(DateTime), "CouponVariationType", GetType(String), "qBenchmarkCode", GetType(String), "StECLRating", GetType(String), "ECLStage", GetType(Int32), "CollateralTypeID", GetType(String), "FacilityCode", GetType(String), "LocalStockCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewaaBndSecurityPdfRow() As aaBndSecurityPdfRow
                ' NewRow creates the row through the table, and CType throws InvalidCastException
                ' if it is not an aaBndSecurityPdfRow. The row stays detached until Rows.Add, so
                ' setting its properties before adding raises no column-change events on the
                ' table.
                Return CType(NewRow(), aaBndSecurityPdfRow)
            End Function
        End Class

        Public Class aaBndSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' This constructor is Friend and takes the DataRowBuilder from the table's row
                ' creation, so rows come from NewaaBndSecurityPdfRow.
                MyBase.New(builder)
            End Sub

            Public Property BaseIndexValue As Decimal
                Get
                    ' Decimal keeps base-ten values exact; for example, 100.05 stays 100.05,
                    ' unlike the Double used for qRank below.
                    Return GetValue(Of Decimal)("BaseIndexValue")
                End Get
                Set(ByVal value As Decimal)
                    ' On a row already in the table, this write raises the column-change events
                    ' and turns an Unchanged row into Modified, as every setter in this class
                    ' does.
                    Me("BaseIndexValue") = value
                End Set
            End Property

            Public Property BndCustAdd1 As String
                Get
                    Return GetValue(Of String)("BndCustAdd1")
                End Get
                Set(ByVal value As String)
                    ' BndCustAdd1 to BndCustAdd3 are three independent text columns that follow
                    ' BndCustodian in the constructor, so each one is set on its own.
                    Me("BndCustAdd1") = value
                End Set
            End Property

            Public Property BndCustAdd2 As String
                Get
                    Return GetValue(Of String)("BndCustAdd2")
                End Get
                Set(ByVal value As String)
                    Me("BndCustAdd2") = value
                End Set
            End Property

            Public Property BndCustAdd3 As String
                Get
                    Return GetValue(Of String)("BndCustAdd3")
                End Get
                Set(ByVal value As String)
                    Me("BndCustAdd3") = value
                End Set
            End Property

            Public Property BndCustodian As String
                Get
                    Return GetValue(Of String)("BndCustodian")
                End Get
                Set(ByVal value As String)
                    Me("BndCustodian") = value
                End Set
            End Property

            Public Property CallableDate As Date
                Get
                    Return GetValue(Of Date)("CallableDate")
                End Get
                Set(ByVal value As Date)
                    ' Date cannot hold Nothing, so assigning Nothing here writes DateTime.MinValue
                    ' into the column. The same applies to every Date property of this row.
                    Me("CallableDate") = value
                End Set
            End Property

            Public Property CollateralTypeID As String
                Get
                    Return GetValue(Of String)("CollateralTypeID")
                End Get
                Set(ByVal value As String)
                    Me("CollateralTypeID") = value
                End Set
            End Property

            Public Property Coupon As String
                Get
                    Return GetValue(Of String)("Coupon")
                End Get
                Set(ByVal value As String)
                    ' The coupon is held as text, so a caller must parse it before any arithmetic;
                    ' for example, "5.25" has to become the number 5.25 first.
                    Me("Coupon") = value
                End Set
            End Property

            Public Property CouponVariationType As String
                Get
                    Return GetValue(Of String)("CouponVariationType")
                End Get
                Set(ByVal value As String)
                    Me("CouponVariationType") = value
                End Set
            End Property

            Public Property CreditScore As String
                Get
                    Return GetValue(Of String)("CreditScore")
                End Get
                Set(ByVal value As String)
                    Me("CreditScore") = value
                End Set
            End Property

            Public Property ECLStage As Integer
                Get
                    Return GetValue(Of Integer)("ECLStage")
                End Get
                Set(ByVal value As Integer)
                    ' Integer is the Visual Basic name for Int32, so this property matches the
                    ' ECLStage column type declared in the constructor. Assigning Nothing stores
                    ' 0.
                    Me("ECLStage") = value
                End Set
            End Property

            Public Property EffectiveMaturity As Date
                Get
                    Return GetValue(Of Date)("EffectiveMaturity")
                End Get
                Set(ByVal value As Date)
                    ' EffectiveMaturity and MaturityDate are separate Date columns, so setting one
                    ' leaves the other as it was.
                    Me("EffectiveMaturity") = value
                End Set
            End Property

            Public Property ExcelBasis As String
                Get
                    Return GetValue(Of String)("ExcelBasis")
                End Get
                Set(ByVal value As String)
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

            Public Property ForeignStock As String
                Get
                    Return GetValue(Of String)("ForeignStock")
                End Get
                Set(ByVal value As String)
                    Me("ForeignStock") = value
                End Set
            End Property

            Public Property Frequency As String
                Get
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
                End Set
            End Property

            Public Property HolBasis As Integer
                Get
                    ' HolBasis is an Int32 column, unlike ExcelBasis, which is text, so the two
                    ' basis fields are not interchangeable without conversion.
                    Return GetValue(Of Integer)("HolBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("HolBasis") = value
                End Set
            End Property

            Public Property IndexCalcCode As String
                Get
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

            Public Property IssueDate As Date
                Get
                    Return GetValue(Of Date)("IssueDate")
                End Get
                Set(ByVal value As Date)
                    Me("IssueDate") = value
                End Set
            End Property

            Public Property LCD As Date
                Get
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    ' LCD is a Date, while LCDAdj below is a separate text column. Writing the
                    ' date does not update the adjustment field, and the same holds for NCD and
                    ' NCDAdj.
                    Me("LCD") = value
                End Set
            End Property

            Public Property LCDAdj As String
                Get
                    Return GetValue(Of String)("LCDAdj")
                End Get
                Set(ByVal value As String)
                    Me("LCDAdj") = value
                End Set
            End Property

            Public Property LocalStockCode As String
                Get
                    Return GetValue(Of String)("LocalStockCode")
                End Get
                Set(ByVal value As String)
                    Me("LocalStockCode") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property MaturityDate4NCD As Date
                Get
                    ' MaturityDate4NCD is its own DateTime column, distinct from MaturityDate, so
                    ' a change to one must be copied to the other explicitly if they are meant to
                    ' agree.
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
                    ' NCD and LCD are both DateTime columns declared right after qBndLink at the
                    ' head of the constructor list.
                    Me("NCD") = value
                End Set
            End Property

            Public Property NCDAdj As String
                Get
                    Return GetValue(Of String)("NCDAdj")
                End Get
                Set(ByVal value As String)
                    Me("NCDAdj") = value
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

            Public Property SecuredFlag As String
                Get
                    Return GetValue(Of String)("SecuredFlag")
                End Get
                Set(ByVal value As String)
                    Me("SecuredFlag") = value
                End Set
            End Property

            Public Property SingleIssue As String
                Get
                    Return GetValue(Of String)("SingleIssue")
                End Get
                Set(ByVal value As String)
                    Me("SingleIssue") = value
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
                    ' Spread is stored as text, like Coupon, so it needs parsing before numeric
                    ' use.
                    Return GetValue(Of String)("Spread")
                End Get
                Set(ByVal value As String)
                    Me("Spread") = value
                End Set
            End Property

            Public Property StECLRating As String
                Get
                    Return GetValue(Of String)("StECLRating")
                End Get
                Set(ByVal value As String)
                    Me("StECLRating") = value
                End Set
            End Property

            Public Property TrusteeOrArranger As String
                Get
                    Return GetValue(Of String)("TrusteeOrArranger")
                End Get
                Set(ByVal value As String)
                    Me("TrusteeOrArranger") = value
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

            Public Property qBndLink As String
                Get
                    Return GetValue(Of String)("qBndLink")
                End Get
                Set(ByVal value As String)
                    ' qBndLink is the first column the constructor declares.
                    Me("qBndLink") = value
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

            Public Property qIndexCode As String
                Get
                    Return GetValue(Of String)("qIndexCode")
                End Get
                Set(ByVal value As String)
                    Me("qIndexCode") = value
                End Set
            End Property

            Public Property qRank As Double
                Get
                    ' qRank is a Double here but a String in aaBNDSecurityRatingPDF, so values
                    ' compared across the two tables need conversion. Being binary floating point,
                    ' a sum such as 0.1 + 0.2 does not equal 0.3 exactly.
                    Return GetValue(Of Double)("qRank")
                End Get
                Set(ByVal value As Double)
                    ' The Double is boxed into the row by the DataRow indexer. Assigning Nothing
                    ' stores 0.0.
                    Me("qRank") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
