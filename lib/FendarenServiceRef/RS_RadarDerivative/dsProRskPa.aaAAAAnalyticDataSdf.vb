' Stand-in for the aaAAAAnalyticDataSdf table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' GetaAnalyticDataByAnalyticIDNType returns this typed table. The generic argument ties
        ''' the table to aaAAAAnalyticDataSdfRow, which is what lets the cast in
        ''' NewaaAAAAnalyticDataSdfRow succeed.
        ''' </summary>
        Public Class aaAAAAnalyticDataSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAnalyticDataSdfRow)

            Public Sub New()
                ' The arguments are the table name followed by column name and type pairs. No
                ' primary key is set here.
                MyBase.New("aaAAAAnalyticDataSdf", "EndDate", GetType(DateTime), "qBenchmarkCode", GetType(String), "StartDate", GetType(DateTime))
            End Sub

            Public Function NewaaAAAAnalyticDataSdfRow() As aaAAAAnalyticDataSdfRow
                ' NewRow gives a detached row; it belongs to the table only after it is added to
                ' Rows.
                Return CType(NewRow(), aaAAAAnalyticDataSdfRow)
            End Function
        End Class

        Public Class aaAAAAnalyticDataSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside the assembly gets rows only through the
            ''' table, which supplies the DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    ' The column is declared as DateTime, and VB's Date is DateTime, so the value
                    ' is stored with no conversion.
                    Me("EndDate") = value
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

            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
