' Stand-in for the AML_AlgoParam table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' The base constructor receives the table name followed by alternating column names and
        ''' CLR types, eleven pairs here. The row properties below read and write those same column
        ''' names as literal strings, so renaming or retyping a column means changing both places.
        ''' </summary>
        Public Class AML_AlgoParamDataTable
            Inherits FendarenDataTable(Of AML_AlgoParamRow)

            Public Sub New()
                MyBase.New("AML_AlgoParam", "qProductGroup", GetType(String), "qBreachCode", GetType(String), "Score", GetType(Decimal), "LookbackMonths", GetType(Int32), "CountLimit", GetType(Decimal), "ValueLimit", GetType(Decimal), "ScoreCap", GetType(Int32), "EffectiveDate", GetType(DateTime), "EndDate", GetType(DateTime), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow builds a row with this table's schema that is not yet in Rows; the caller
            ''' must add it, for example with Rows.Add, before the table is sent. The cast works
            ''' only if the base table creates AML_AlgoParamRow instances.
            ''' </summary>
            Public Function NewAML_AlgoParamRow() As AML_AlgoParamRow
                Return CType(NewRow(), AML_AlgoParamRow)
            End Function
        End Class

        Public Class AML_AlgoParamRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder has no public constructor, so rows can only come from a table,
            ''' through NewAML_AlgoParamRow or NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' CountLimit is a Decimal column, while ScoreCap and LookbackMonths are Int32. Each
            ''' setter writes through the DataRow indexer, which throws if the column name is not in
            ''' the table or the value cannot be stored in the column's type.
            ''' </summary>
            Public Property CountLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("CountLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("CountLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is the Visual Basic alias of DateTime, so the three Date properties match the
            ''' DateTime columns declared in the constructor.
            ''' </summary>
            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
                End Set
            End Property

            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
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

            Public Property LookbackMonths As Integer
                Get
                    Return GetValue(Of Integer)("LookbackMonths")
                End Get
                Set(ByVal value As Integer)
                    Me("LookbackMonths") = value
                End Set
            End Property

            Public Property Score As Decimal
                Get
                    Return GetValue(Of Decimal)("Score")
                End Get
                Set(ByVal value As Decimal)
                    Me("Score") = value
                End Set
            End Property

            ''' <summary>
            ''' ScoreCap is an Integer while Score is a Decimal, so copying one into the other needs
            ''' an explicit conversion; with Option Strict off, a Decimal assigned to ScoreCap is
            ''' rounded.
            ''' </summary>
            Public Property ScoreCap As Integer
                Get
                    Return GetValue(Of Integer)("ScoreCap")
                End Get
                Set(ByVal value As Integer)
                    Me("ScoreCap") = value
                End Set
            End Property

            Public Property ValueLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("ValueLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValueLimit") = value
                End Set
            End Property

            Public Property qBreachCode As String
                Get
                    Return GetValue(Of String)("qBreachCode")
                End Get
                Set(ByVal value As String)
                    Me("qBreachCode") = value
                End Set
            End Property

            Public Property qProductGroup As String
                Get
                    Return GetValue(Of String)("qProductGroup")
                End Get
                Set(ByVal value As String)
                    Me("qProductGroup") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
