' Stand-in for the _AgentTrailerCommSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table of eleven columns. Each column has a same-named property on
        ''' _AgentTrailerCommSdfRow, so every column can be read and written without a string key.
        ''' </summary>
        Public Class _AgentTrailerCommSdfDataTable
            Inherits FendarenDataTable(Of _AgentTrailerCommSdfRow)

            Public Sub New()
                ' The table name comes first and the remaining arguments run in name and type
                ' pairs. The row properties look columns up by these exact strings, so renaming or
                ' retyping a column here means changing the matching property too. TrailerRate is
                ' declared as a String column while OvrTrailerRate is Decimal, so arithmetic on
                ' TrailerRate needs a conversion first.
                MyBase.New("_AgentTrailerCommSdf", "BaseFlag", GetType(Int32), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "OvrTrailerRate", GetType(Decimal), "qAgentComCategory", GetType(String), "qCurrencyCode", GetType(String), "qTrailerComType", GetType(String), "Rank", GetType(String), "ThChargeCode", GetType(String), "TrailerRate", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a row with this table's schema. NewRow returns a detached row, so it belongs
            ''' to the table only after it is added to Rows. The CType throws InvalidCastException
            ''' if the built row is not an _AgentTrailerCommSdfRow.
            ''' </summary>
            Public Function New_AgentTrailerCommSdfRow() As _AgentTrailerCommSdfRow
                Return CType(NewRow(), _AgentTrailerCommSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property below reads through GetValue(Of T) and writes through the row's name
        ''' indexer, using the same column name in both directions.
        ''' </summary>
        Public Class _AgentTrailerCommSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend, and a DataRowBuilder is only handed out by the table's
            ''' own row creation, so outside code obtains rows through New_AgentTrailerCommSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BaseFlag As Integer
                Get
                    Return GetValue(Of Integer)("BaseFlag")
                End Get
                Set(ByVal value As Integer)
                    ' The name indexer throws ArgumentException when no column of that name
                    ' exists, so this string has to match the list in the table constructor.
                    Me("BaseFlag") = value
                End Set
            End Property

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

            Public Property OvrTrailerRate As Decimal
                Get
                    Return GetValue(Of Decimal)("OvrTrailerRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OvrTrailerRate") = value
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

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property qTrailerComType As String
                Get
                    Return GetValue(Of String)("qTrailerComType")
                End Get
                Set(ByVal value As String)
                    Me("qTrailerComType") = value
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

            Public Property ThChargeCode As String
                Get
                    Return GetValue(Of String)("ThChargeCode")
                End Get
                Set(ByVal value As String)
                    Me("ThChargeCode") = value
                End Set
            End Property

            Public Property TrailerRate As String
                Get
                    ' TrailerRate is returned as String because the column is a String column. The
                    ' same name is a Decimal column in _AgentUTFTrailerCommSdf, so values cannot
                    ' be copied between the two tables without conversion.
                    Return GetValue(Of String)("TrailerRate")
                End Get
                Set(ByVal value As String)
                    Me("TrailerRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
