' Stand-in for the _AgentBaseRateChartSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentBaseRateChartSdfDataTable
            Inherits FendarenDataTable(Of _AgentBaseRateChartSdfRow)

            Public Sub New()
                ' BaseRate is a Double, held in binary floating point, so a value such as 0.1 is
                ' stored only approximately. The amount columns of _AgentChargeCodeSdf use Decimal
                ' instead.
                MyBase.New("_AgentBaseRateChartSdf", "AccountCAT", GetType(String), "BaseRate", GetType(Double), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAgentCode", GetType(String), "qCommAssetClass", GetType(String))
                ' The key order differs from the column order: EffectiveDate comes first and
                ' AccountCAT last, although AccountCAT is the first column declared. A rate is
                ' unique per date, agent, asset class and account category, so the same agent and
                ' class can hold several rates with different effective dates.
                SetPrimaryKey("EffectiveDate", "qAgentCode", "qCommAssetClass", "AccountCAT")
            End Sub

            Public Function New_AgentBaseRateChartSdfRow() As _AgentBaseRateChartSdfRow
                Return CType(NewRow(), _AgentBaseRateChartSdfRow)
            End Function

            ''' <summary>
            ''' The arguments follow the key order, not the column order. A row with qAgentCode
            ''' "A1", qCommAssetClass "EQ" and AccountCAT "C1" is looked up as (its date, "A1",
            ''' "EQ", "C1"). EffectiveDate is a full DateTime, so a stored value with a time of day
            ''' differs from the same day at midnight.
            ''' </summary>
            Public Function FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(ByVal EffectiveDate As Date, ByVal qAgentCode As String, ByVal qCommAssetClass As String, ByVal AccountCAT As String) As _AgentBaseRateChartSdfRow
                Return FindRow(EffectiveDate, qAgentCode, qCommAssetClass, AccountCAT)
            End Function
        End Class

        Public Class _AgentBaseRateChartSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccountCAT As String
                Get
                    Return GetValue(Of String)("AccountCAT")
                End Get
                Set(ByVal value As String)
                    Me("AccountCAT") = value
                End Set
            End Property

            ''' <summary>
            ''' Double keeps BaseRate binary, and the Double property matches the Double column, so
            ''' no rounding to decimal places happens here.
            ''' </summary>
            Public Property BaseRate As Double
                Get
                    Return GetValue(Of Double)("BaseRate")
                End Get
                Set(ByVal value As Double)
                    Me("BaseRate") = value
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

            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Spelled with a double "m", unlike qComAssetClass in _AgentAssetClassSdf; use the
            ''' string as written for this table.
            ''' </summary>
            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
