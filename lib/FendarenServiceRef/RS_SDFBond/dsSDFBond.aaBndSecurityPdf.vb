' Stand-in for the aaBndSecurityPdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Seven-column table with no key, no Find and no add helper. Rows come from
        ''' NewaaBndSecurityPdfRow and join the table through Rows.Add.
        ''' </summary>
        Public Class aaBndSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaBndSecurityPdfRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. Coupon is Double and
                ' ExcelBasis and Frequency are Int32 here, whereas pvaaBndSecurityWithBndTypePdf
                ' declares Coupon as Decimal and the other two as String.
                MyBase.New("aaBndSecurityPdf", "Coupon", GetType(Double), "EffectiveMaturity", GetType(DateTime), "ExcelBasis", GetType(Int32), "Frequency", GetType(Int32), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime))
            End Sub

            Public Function NewaaBndSecurityPdfRow() As aaBndSecurityPdfRow
                ' Returns a detached row, not in the table until it is added.
                Return CType(NewRow(), aaBndSecurityPdfRow)
            End Function
        End Class

        Public Class aaBndSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend, so rows are built only within this assembly, through the table.
                MyBase.New(builder)
            End Sub

            Public Property Coupon As Double
                Get
                    ' Double holds binary fractions, so a coupon such as 0.1 is stored
                    ' approximately. Converting it with CDec for the Decimal coupon of
                    ' pvaaBndSecurityWithBndTypePdf gives 0.1 again.
                    Return GetValue(Of Double)("Coupon")
                End Get
                Set(ByVal value As Double)
                    Me("Coupon") = value
                End Set
            End Property

            Public Property EffectiveMaturity As Date
                Get
                    Return GetValue(Of Date)("EffectiveMaturity")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveMaturity") = value
                End Set
            End Property

            Public Property ExcelBasis As Integer
                Get
                    ' The Integer type argument matches the Int32 column. The String ExcelBasis of
                    ' pvaaBndSecurityWithBndTypePdf must be parsed to fit here.
                    Return GetValue(Of Integer)("ExcelBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("ExcelBasis") = value
                End Set
            End Property

            Public Property Frequency As Integer
                Get
                    ' Same Integer and Int32 pairing as ExcelBasis.
                    Return GetValue(Of Integer)("Frequency")
                End Get
                Set(ByVal value As Integer)
                    Me("Frequency") = value
                End Set
            End Property

            Public Property LCD As Date
                Get
                    ' LCD, MaturityDate and NCD are Date properties over DateTime columns; Date
                    ' and DateTime are one type, so no conversion occurs.
                    Return GetValue(Of Date)("LCD")
                End Get
                Set(ByVal value As Date)
                    Me("LCD") = value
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

            Public Property NCD As Date
                Get
                    Return GetValue(Of Date)("NCD")
                End Get
                Set(ByVal value As Date)
                    Me("NCD") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
