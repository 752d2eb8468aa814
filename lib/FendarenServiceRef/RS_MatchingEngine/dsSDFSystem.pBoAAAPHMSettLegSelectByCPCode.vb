' Stand-in for the pBoAAAPHMSettLegSelectByCPCode table of the typed dataset dsSDFSystem (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class dsSDFSystem

        ''' <summary>
        ''' The table type GetPHMSettLegByCPCode returns. Unlike BoAAAPHMSettleLegSdf it has no
        ''' qCPCode column, so the counterparty code must be tracked separately by the caller.
        ''' </summary>
        Public Class pBoAAAPHMSettLegSelectByCPCodeDataTable
            Inherits FendarenDataTable(Of pBoAAAPHMSettLegSelectByCPCodeRow)

            Public Sub New()
                MyBase.New("pBoAAAPHMSettLegSelectByCPCode", "qTrnCode", GetType(String), "SettLeg", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a detached row. It only becomes part of the table after Rows.Add.
            ''' </summary>
            Public Function NewpBoAAAPHMSettLegSelectByCPCodeRow() As pBoAAAPHMSettLegSelectByCPCodeRow
                Return CType(NewRow(), pBoAAAPHMSettLegSelectByCPCodeRow)
            End Function
        End Class

        Public Class pBoAAAPHMSettLegSelectByCPCodeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Spelled SettLeg, while BoAAAPHMSettleLegSdfRow uses SettleLeg. Copying between the
            ''' two row types needs an explicit mapping, because column-name matching will not pair
            ''' them.
            ''' </summary>
            Public Property SettLeg As String
                Get
                    Return GetValue(Of String)("SettLeg")
                End Get
                Set(ByVal value As String)
                    Me("SettLeg") = value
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
