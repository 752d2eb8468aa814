' Stand-in for the _AgentCommChartSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines an eight-column table and its typed row. The constructor gives the base class
        ''' the table name followed by name/type pairs. New_AgentCommChartSdfRow casts the base
        ''' NewRow result to the typed row, and the Add and Remove helpers forward to Rows. Each row
        ''' property reads with GetValue(Of T) and writes through the row's indexer, using the same
        ''' column-name string the constructor declared. No primary key is set, so nothing here
        ''' rejects duplicate rows.
        ''' </summary>
        Public Class _AgentCommChartSdfDataTable
            Inherits FendarenDataTable(Of _AgentCommChartSdfRow)

            ''' <summary>
            ''' After the table name the arguments alternate between column name and type, so 17
            ''' arguments give 8 columns. An odd count or a reordered pair would put names onto the
            ''' wrong types. The property names below must match these strings exactly, because they
            ''' are looked up at run time and the compiler does not check them.
            ''' </summary>
            Public Sub New()
                MyBase.New("_AgentCommChartSdf", "CalcBasis", GetType(String), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "OvrRate", GetType(Decimal), "qAgentComCategory", GetType(String), "qCommAssetClass", GetType(String), "Rank", GetType(String))
            End Sub

            ''' <summary>
            ''' The CType cast throws InvalidCastException if NewRow returns a row of any other
            ''' type. Nothing in this method adds the row to Rows; Add_AgentCommChartSdfRow is the
            ''' helper for that.
            ''' </summary>
            Public Function New_AgentCommChartSdfRow() As _AgentCommChartSdfRow
                Return CType(NewRow(), _AgentCommChartSdfRow)
            End Function

            Public Sub Add_AgentCommChartSdfRow(ByVal row As _AgentCommChartSdfRow)
                Rows.Add(row)
            End Sub

            Public Sub Remove_AgentCommChartSdfRow(ByVal row As _AgentCommChartSdfRow)
                Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>
        ''' Typed row whose eight properties map one-to-one onto the columns declared by the table
        ''' constructor, in the same order.
        ''' </summary>
        Public Class _AgentCommChartSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, so outside code obtains rows through
            ''' New_AgentCommChartSdfRow rather than New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CalcBasis As String
                Get
                    Return GetValue(Of String)("CalcBasis")
                End Get
                Set(ByVal value As String)
                    Me("CalcBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is the Visual Basic name for System.DateTime, so this property matches the
            ''' DateTime column declared in the constructor.
            ''' </summary>
            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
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

            Public Property OvrRate As Decimal
                Get
                    Return GetValue(Of Decimal)("OvrRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OvrRate") = value
                End Set
            End Property

            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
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

            Public Property Rank As String
                Get
                    Return GetValue(Of String)("Rank")
                End Get
                Set(ByVal value As String)
                    Me("Rank") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
