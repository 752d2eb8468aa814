' Stand-in for the RiskProfileQuestion table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Four columns are declared and three are exposed. AccType has no property and is reached
        ''' through row("AccType").
        ''' </summary>
        Public Class RiskProfileQuestionDataTable
            Inherits FendarenDataTable(Of RiskProfileQuestionRow)

            Public Sub New()
                ' qQuestionId here has the same name and String type as in Client_RiskProfile and
                ' RiskProfileQuestion_Selection, so questions can be matched to answers and
                ' choices by that value.
                MyBase.New("RiskProfileQuestion", "QuestionDesc", GetType(String), "InputType", GetType(String), "qQuestionId", GetType(String), "AccType", GetType(String))
            End Sub

            Public Function NewRiskProfileQuestionRow() As RiskProfileQuestionRow
                ' Returns a detached row. This table has no Add helper, so callers put the row
                ' into Rows themselves.
                Return CType(NewRow(), RiskProfileQuestionRow)
            End Function
        End Class

        Public Class RiskProfileQuestionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property InputType As String
                Get
                    Return GetValue(Of String)("InputType")
                End Get
                Set(ByVal value As String)
                    Me("InputType") = value
                End Set
            End Property

            Public Property QuestionDesc As String
                Get
                    Return GetValue(Of String)("QuestionDesc")
                End Get
                Set(ByVal value As String)
                    Me("QuestionDesc") = value
                End Set
            End Property

            Public Property qQuestionId As String
                Get
                    Return GetValue(Of String)("qQuestionId")
                End Get
                Set(ByVal value As String)
                    Me("qQuestionId") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
