' Stand-in for the BoAAAPHMSettleLegSdf table of the typed dataset dsSDFSystem (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class dsSDFSystem

        ''' <summary>
        ''' The constructor passes the table name followed by column name/type pairs to
        ''' FendarenDataTable. The row class reads and writes columns by these same string names, so
        ''' renaming a column means changing both places.
        ''' </summary>
        Public Class BoAAAPHMSettleLegSdfDataTable
            Inherits FendarenDataTable(Of BoAAAPHMSettleLegSdfRow)

            ''' <summary>
            ''' Five columns. qCPCode, qTrnCode, SettleLeg and KeyInBy are String, and KeyInDate is
            ''' DateTime. This is the table type that UpdatePHMSettLeg sends.
            ''' </summary>
            Public Sub New()
                MyBase.New("BoAAAPHMSettleLegSdf", "qCPCode", GetType(String), "qTrnCode", GetType(String), "SettleLeg", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow builds a detached row that belongs to no table until it is passed to
            ''' Rows.Add. CType throws InvalidCastException if NewRow produces a row of another
            ''' class.
            ''' </summary>
            Public Function NewBoAAAPHMSettleLegSdfRow() As BoAAAPHMSettleLegSdfRow
                Return CType(NewRow(), BoAAAPHMSettleLegSdfRow)
            End Function
        End Class

        Public Class BoAAAPHMSettleLegSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and taking a DataRowBuilder that only a DataTable supplies, so rows of this
            ''' class come from the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of T) with the column name and writes through
            ''' the DataRow string indexer. The indexer throws ArgumentException if the name is not
            ''' a column of the table.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' VB Date and the DateTime column type are the same type, so no conversion happens
            ''' between them.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property SettleLeg As String
                Get
                    Return GetValue(Of String)("SettleLeg")
                End Get
                Set(ByVal value As String)
                    Me("SettleLeg") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
