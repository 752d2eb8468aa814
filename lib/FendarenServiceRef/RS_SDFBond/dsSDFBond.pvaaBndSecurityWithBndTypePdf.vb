' Stand-in for the pvaaBndSecurityWithBndTypePdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Fourteen-column table with no key, no Find and no add helper. Every column has a typed
        ''' property on pvaaBndSecurityWithBndTypePdfRow; rows come from
        ''' NewpvaaBndSecurityWithBndTypePdfRow and are added through Rows.Add.
        ''' </summary>
        Public Class pvaaBndSecurityWithBndTypePdfDataTable
            Inherits FendarenDataTable(Of pvaaBndSecurityWithBndTypePdfRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. ExcelBasis and Frequency
                ' are String here, unlike the Int32 columns of aaBndSecurityPdf and
                ' viewaaBNDSecuritySDF, and StockCycle is Int32 where viewaaBNDSecuritySDF holds
                ' it as String.
                MyBase.New("pvaaBndSecurityWithBndTypePdf", "BNDTypeDesc", GetType(String), "Coupon", GetType(Decimal), "Description", GetType(String), "EffectiveMaturity", GetType(DateTime), "ExcelBasis", GetType(String), "Frequency", GetType(String), "IssueDate", GetType(DateTime), "LCD", GetType(DateTime), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "Spread", GetType(String), "StockCurrency", GetType(String), "StockCycle", GetType(Int32), "Term", GetType(Int32))
            End Sub

            Public Function NewpvaaBndSecurityWithBndTypePdfRow() As pvaaBndSecurityWithBndTypePdfRow
                ' Returns a detached row, not in the table until it is added.
                Return CType(NewRow(), pvaaBndSecurityWithBndTypePdfRow)
            End Function
        End Class

        Public Class pvaaBndSecurityWithBndTypePdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend, so only this assembly builds rows, through the table's NewRow.
                MyBase.New(builder)
            End Sub

            Public Property BNDTypeDesc As String
                Get
                    Return GetValue(Of String)("BNDTypeDesc")
                End Get
                Set(ByVal value As String)
                    Me("BNDTypeDesc") = value
                End Set
            End Property

            Public Property Coupon As Decimal
                Get
                    ' Decimal keeps decimal digits exactly. Coupon is Double in aaBndSecurityPdf
                    ' and String in viewaaBNDSecuritySDF, so values moving in need CDec or a
                    ' parse.
                    Return GetValue(Of Decimal)("Coupon")
                End Get
                Set(ByVal value As Decimal)
                    Me("Coupon") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property EffectiveMaturity As Date
                Get
                    ' This and the other Date properties sit over DateTime columns; the VB Date
                    ' type is DateTime, so values pass unchanged.
                    Return GetValue(Of Date)("EffectiveMaturity")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveMaturity") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    ' The property order here differs from the constructor, where MaturityDate
                    ' follows LCD. Lookups go by name, so the order has no effect.
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property ExcelBasis As String
                Get
                    ' String, not Integer. Text such as "1" must be parsed, with
                    ' Integer.Parse("1") giving 1, before it is used where aaBndSecurityPdf or
                    ' viewaaBNDSecuritySDF expect Int32.
                    Return GetValue(Of String)("ExcelBasis")
                End Get
                Set(ByVal value As String)
                    Me("ExcelBasis") = value
                End Set
            End Property

            Public Property Frequency As String
                Get
                    ' Also String over a String column; parse it the same way before any integer
                    ' arithmetic.
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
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
                    Me("LCD") = value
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

            Public Property Spread As String
                Get
                    ' String over a String column, the same type as Spread in
                    ' viewaaBNDSecuritySDF.
                    Return GetValue(Of String)("Spread")
                End Get
                Set(ByVal value As String)
                    Me("Spread") = value
                End Set
            End Property

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockCycle As Integer
                Get
                    ' Integer here, yet StockCycle is String in viewaaBNDSecuritySDF. Copying from
                    ' that table needs Integer.Parse, which throws FormatException on text that is
                    ' not a whole number.
                    Return GetValue(Of Integer)("StockCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("StockCycle") = value
                End Set
            End Property

            Public Property Term As Integer
                Get
                    ' Integer over Int32, the same type as Term in viewaaBNDSecuritySDF.
                    Return GetValue(Of Integer)("Term")
                End Get
                Set(ByVal value As Integer)
                    Me("Term") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
