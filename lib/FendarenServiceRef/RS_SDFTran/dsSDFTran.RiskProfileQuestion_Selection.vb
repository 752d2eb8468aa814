' Stand-in for the RiskProfileQuestion_Selection table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Four columns are declared, but qQuestionId, the last one, has no property. Reach it
        ''' through row("qQuestionId") when linking choices to a RiskProfileQuestion row.
        ''' </summary>
        Public Class RiskProfileQuestion_SelectionDataTable
            Inherits FendarenDataTable(Of RiskProfileQuestion_SelectionRow)

            Public Sub New()
                ' qSelectionId is String here, while Client_RiskProfile stores it as Int32, so "3"
                ' here matches 3 there only after conversion.
                MyBase.New("RiskProfileQuestion_Selection", "SelectionDesc", GetType(String), "qSelectionId", GetType(String), "Score", GetType(Decimal), "qQuestionId", GetType(String))
            End Sub

            Public Function NewRiskProfileQuestion_SelectionRow() As RiskProfileQuestion_SelectionRow
                ' Returns a detached row. Use Rows.Add, since this table has no Add helper.
                Return CType(NewRow(), RiskProfileQuestion_SelectionRow)
            End Function
        End Class

        Public Class RiskProfileQuestion_SelectionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Score is Decimal, the same type as Client_RiskProfile's Score, so a choice's score
            ''' such as 1.5 can be copied across without conversion.
            ''' </summary>
            Public Property Score As Decimal
                Get
                    Return GetValue(Of Decimal)("Score")
                End Get
                Set(ByVal value As Decimal)
                    Me("Score") = value
                End Set
            End Property

            Public Property SelectionDesc As String
                Get
                    Return GetValue(Of String)("SelectionDesc")
                End Get
                Set(ByVal value As String)
                    Me("SelectionDesc") = value
                End Set
            End Property

            Public Property qSelectionId As String
                Get
                    Return GetValue(Of String)("qSelectionId")
                End Get
                Set(ByVal value As String)
                    Me("qSelectionId") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
