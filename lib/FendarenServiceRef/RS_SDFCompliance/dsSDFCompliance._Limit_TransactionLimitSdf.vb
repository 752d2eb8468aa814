' Stand-in for the _Limit_TransactionLimitSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of ten columns: three Decimal, four String, one Boolean, one Int32 and one
        ''' DateTime.
        ''' </summary>
        Public Class _Limit_TransactionLimitSdfDataTable
            Inherits FendarenDataTable(Of _Limit_TransactionLimitSdfRow)

            Public Sub New()
                ' Here the column is spelled Threshold, unlike ThresHold in the fund limit type
                ' table, so each row property must use its own table's spelling.
                MyBase.New("_Limit_TransactionLimitSdf", "TransactionLimit", GetType(Decimal), "AdditionalLimit", GetType(Decimal), "ComplianceAssetClass", GetType(String), "Type", GetType(String), "Threshold", GetType(Decimal), "ActiveFlag", GetType(Boolean), "CheckLevel", GetType(Int32), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qUserID", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a typed row that is not yet in the table; CType fails with
            ''' InvalidCastException if NewRow returns another row class.
            ''' </summary>
            Public Function New_Limit_TransactionLimitSdfRow() As _Limit_TransactionLimitSdfRow
                Return CType(NewRow(), _Limit_TransactionLimitSdfRow)
            End Function
        End Class

        Public Class _Limit_TransactionLimitSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor can be reached only within this assembly, and it forwards the
            ''' builder the table supplies.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ActiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ActiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ActiveFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' AdditionalLimit and TransactionLimit are stored separately. No setter here adds,
            ''' compares or bounds them, so any total is left to callers.
            ''' </summary>
            Public Property AdditionalLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("AdditionalLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("AdditionalLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' CheckLevel is an Integer over an Int32 column. Assigning Nothing stores 0, which
            ''' can't be told apart from an explicit 0.
            ''' </summary>
            Public Property CheckLevel As Integer
                Get
                    Return GetValue(Of Integer)("CheckLevel")
                End Get
                Set(ByVal value As Integer)
                    Me("CheckLevel") = value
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

            ''' <summary>
            ''' Decimal keeps exact decimal digits, so a threshold of 0.1 round-trips exactly, which
            ''' a Double column would not do.
            ''' </summary>
            Public Property Threshold As Decimal
                Get
                    Return GetValue(Of Decimal)("Threshold")
                End Get
                Set(ByVal value As Decimal)
                    Me("Threshold") = value
                End Set
            End Property

            Public Property TransactionLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("TransactionLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("TransactionLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' The property name Type matches the column name string; renaming one without the
            ''' other breaks the setter with ArgumentException.
            ''' </summary>
            Public Property Type As String
                Get
                    Return GetValue(Of String)("Type")
                End Get
                Set(ByVal value As String)
                    Me("Type") = value
                End Set
            End Property

            ''' <summary>
            ''' qUserID is last in the constructor; like every property here, it uses the same
            ''' literal as its column name.
            ''' </summary>
            Public Property qUserID As String
                Get
                    Return GetValue(Of String)("qUserID")
                End Get
                Set(ByVal value As String)
                    Me("qUserID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
