' Stand-in for the aaEqtSecurityPdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        Public Class aaEqtSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaEqtSecurityPdfRow)

            Public Sub New()
                ' Seventeen name/type pairs follow the table name, and the column order is fixed
                ' here, not by the row properties below, which are sorted by name. The types are
                ' mixed: Decimal for PaidUpCapital, ExercisePrice and LotRoundingOverwrite, Double
                ' for ParVal, Int32 for TranCall and ForeignStock, DateTime for ExerciseDate and
                ' MaturityDate, and String for the rest.
                MyBase.New("aaEqtSecurityPdf", "qEqtLink", GetType(String), "PaidUpCapital", GetType(Decimal), "UnitTrust", GetType(String), "qStockType", GetType(String), "Board", GetType(String), "TranCall", GetType(Int32), "Exchange", GetType(String), "OtherCode1", GetType(String), "OtherCode2", GetType(String), "ForeignStock", GetType(Int32), "ExercisePrice", GetType(Decimal), "LotRoundingOverwrite", GetType(Decimal), "ExerciseDate", GetType(DateTime), "ParVal", GetType(Double), "MaturityDate", GetType(DateTime), "EqtCustAddDesc", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewaaEqtSecurityPdfRow() As aaEqtSecurityPdfRow
                ' The cast throws InvalidCastException unless the base table creates rows of
                ' exactly this class.
                Return CType(NewRow(), aaEqtSecurityPdfRow)
            End Function
        End Class

        Public Class aaEqtSecurityPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and needs a DataRowBuilder, which only System.Data can
            ''' supply, so new rows come from NewaaEqtSecurityPdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property pairs GetValue, called with the column's declared type, with the
            ''' string indexer for writes. A type argument that differs from the column type set in
            ''' the table constructor makes the property fail when it is used.
            ''' </summary>
            Public Property Board As String
                Get
                    Return GetValue(Of String)("Board")
                End Get
                Set(ByVal value As String)
                    Me("Board") = value
                End Set
            End Property

            Public Property EqtCustAddDesc As String
                Get
                    Return GetValue(Of String)("EqtCustAddDesc")
                End Get
                Set(ByVal value As String)
                    Me("EqtCustAddDesc") = value
                End Set
            End Property

            Public Property Exchange As String
                Get
                    Return GetValue(Of String)("Exchange")
                End Get
                Set(ByVal value As String)
                    Me("Exchange") = value
                End Set
            End Property

            ''' <summary>
            ''' ExerciseDate and MaturityDate are Date properties over DateTime columns. Date and
            ''' DateTime are the same type in VB, so the getter matches the column.
            ''' </summary>
            Public Property ExerciseDate As Date
                Get
                    Return GetValue(Of Date)("ExerciseDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExerciseDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ExercisePrice keeps the Decimal type of its column, so stored prices keep exact
            ''' decimal digits. Changing the column type would require changing the type argument
            ''' and the property type here as well.
            ''' </summary>
            Public Property ExercisePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("ExercisePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExercisePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' ForeignStock is an Int32 column exposed as Integer, not as Boolean, so callers read
            ''' and test it as a number.
            ''' </summary>
            Public Property ForeignStock As Integer
                Get
                    Return GetValue(Of Integer)("ForeignStock")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignStock") = value
                End Set
            End Property

            ''' <summary>
            ''' LotRoundingOverwrite is Decimal both here and in the column list. Reading it with
            ''' any other type argument would not match the column.
            ''' </summary>
            Public Property LotRoundingOverwrite As Decimal
                Get
                    Return GetValue(Of Decimal)("LotRoundingOverwrite")
                End Get
                Set(ByVal value As Decimal)
                    Me("LotRoundingOverwrite") = value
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

            Public Property OtherCode1 As String
                Get
                    Return GetValue(Of String)("OtherCode1")
                End Get
                Set(ByVal value As String)
                    Me("OtherCode1") = value
                End Set
            End Property

            Public Property OtherCode2 As String
                Get
                    Return GetValue(Of String)("OtherCode2")
                End Get
                Set(ByVal value As String)
                    Me("OtherCode2") = value
                End Set
            End Property

            Public Property PaidUpCapital As Decimal
                Get
                    Return GetValue(Of Decimal)("PaidUpCapital")
                End Get
                Set(ByVal value As Decimal)
                    Me("PaidUpCapital") = value
                End Set
            End Property

            ''' <summary>
            ''' ParVal is the only Double column, while the other amounts are Decimal. Its values
            ''' are binary floating point and may not equal a Decimal figure digit for digit.
            ''' </summary>
            Public Property ParVal As Double
                Get
                    Return GetValue(Of Double)("ParVal")
                End Get
                Set(ByVal value As Double)
                    Me("ParVal") = value
                End Set
            End Property

            ''' <summary>
            ''' TranCall is stored as Int32 and exposed as Integer, the same type in VB.
            ''' </summary>
            Public Property TranCall As Integer
                Get
                    Return GetValue(Of Integer)("TranCall")
                End Get
                Set(ByVal value As Integer)
                    Me("TranCall") = value
                End Set
            End Property

            Public Property UnitTrust As String
                Get
                    Return GetValue(Of String)("UnitTrust")
                End Get
                Set(ByVal value As String)
                    Me("UnitTrust") = value
                End Set
            End Property

            ''' <summary>
            ''' The column qEqtLink is written with its lowercase prefix in both places. The literal
            ''' must keep the same spelling as the table constructor.
            ''' </summary>
            Public Property qEqtLink As String
                Get
                    Return GetValue(Of String)("qEqtLink")
                End Get
                Set(ByVal value As String)
                    Me("qEqtLink") = value
                End Set
            End Property

            Public Property qStockType As String
                Get
                    Return GetValue(Of String)("qStockType")
                End Get
                Set(ByVal value As String)
                    Me("qStockType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
