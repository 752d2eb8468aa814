' Stand-in for the BoAAAFeeAccrualSdf table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table that GetFeeAccrualListByFund returns and UpdateFeeAccrualList accepts. It is
        ''' the only table here with add and remove helpers, so rows can be edited before the table
        ''' is sent back.
        ''' </summary>
        Public Class BoAAAFeeAccrualSdfDataTable
            Inherits FendarenDataTable(Of BoAAAFeeAccrualSdfRow)

            Public Sub New()
                ' Fifteen columns, all String except KeyInDate, which is DateTime. Each name here
                ' must be spelled exactly as in its row property.
                MyBase.New("BoAAAFeeAccrualSdf", "AssetClass", GetType(String), "BaseValue", GetType(String), "CloseCycle", GetType(String), "FeeCalcMethod", GetType(String), "Formula", GetType(String), "FormulaField", GetType(String), "Frequency", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LeapYearMethod", GetType(String), "qCurrencyCode", GetType(String), "qFeeType", GetType(String), "qFundCode", GetType(String), "qIndexBenchmark", GetType(String), "qSettleCode", GetType(String))
            End Sub

            Public Function NewBoAAAFeeAccrualSdfRow() As BoAAAFeeAccrualSdfRow
                ' CType throws InvalidCastException if NewRow does not build a
                ' BoAAAFeeAccrualSdfRow. The row stays detached until AddBoAAAFeeAccrualSdfRow is
                ' called.
                Return CType(NewRow(), BoAAAFeeAccrualSdfRow)
            End Function

            ''' <summary>
            ''' Rows.Add attaches the row with state Added. It throws if the row already belongs to
            ''' this table or to another one.
            ''' </summary>
            Public Sub AddBoAAAFeeAccrualSdfRow(ByVal row As BoAAAFeeAccrualSdfRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Rows.Remove takes the row out completely rather than marking it Deleted, so no trace
            ''' of it is left in a table later passed to UpdateFeeAccrualList. A row's own Delete
            ''' method, by contrast, keeps it with state Deleted.
            ''' </summary>
            Public Sub RemoveBoAAAFeeAccrualSdfRow(ByVal row As BoAAAFeeAccrualSdfRow)
                Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>
        ''' Each property reads and writes the column of the same name. A misspelt string only shows
        ''' up at run time, when the DataRow indexer throws ArgumentException for an unknown column.
        ''' </summary>
        Public Class BoAAAFeeAccrualSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AssetClass As String
                Get
                    Return GetValue(Of String)("AssetClass")
                End Get
                Set(ByVal value As String)
                    Me("AssetClass") = value
                End Set
            End Property

            ''' <summary>
            ''' BaseValue is declared as String, both here and in the table's column list, so it
            ''' holds text rather than a number.
            ''' </summary>
            Public Property BaseValue As String
                Get
                    Return GetValue(Of String)("BaseValue")
                End Get
                Set(ByVal value As String)
                    Me("BaseValue") = value
                End Set
            End Property

            Public Property CloseCycle As String
                Get
                    Return GetValue(Of String)("CloseCycle")
                End Get
                Set(ByVal value As String)
                    Me("CloseCycle") = value
                End Set
            End Property

            Public Property FeeCalcMethod As String
                Get
                    Return GetValue(Of String)("FeeCalcMethod")
                End Get
                Set(ByVal value As String)
                    Me("FeeCalcMethod") = value
                End Set
            End Property

            Public Property Formula As String
                Get
                    Return GetValue(Of String)("Formula")
                End Get
                Set(ByVal value As String)
                    Me("Formula") = value
                End Set
            End Property

            Public Property FormulaField As String
                Get
                    Return GetValue(Of String)("FormulaField")
                End Get
                Set(ByVal value As String)
                    Me("FormulaField") = value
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

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' The only Date property of this row. It maps to the single DateTime column declared
            ''' in the constructor.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LeapYearMethod As String
                Get
                    Return GetValue(Of String)("LeapYearMethod")
                End Get
                Set(ByVal value As String)
                    Me("LeapYearMethod") = value
                End Set
            End Property

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qFeeType, like the other q-prefixed columns, is a plain String with no check on its
            ''' value in this class.
            ''' </summary>
            Public Property qFeeType As String
                Get
                    Return GetValue(Of String)("qFeeType")
                End Get
                Set(ByVal value As String)
                    Me("qFeeType") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qIndexBenchmark As String
                Get
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    Me("qIndexBenchmark") = value
                End Set
            End Property

            ''' <summary>
            ''' Last of the fifteen properties, matching the last name and type pair in the
            ''' constructor.
            ''' </summary>
            Public Property qSettleCode As String
                Get
                    Return GetValue(Of String)("qSettleCode")
                End Get
                Set(ByVal value As String)
                    Me("qSettleCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
