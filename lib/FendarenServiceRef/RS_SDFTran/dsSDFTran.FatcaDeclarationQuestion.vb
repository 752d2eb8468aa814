' Stand-in for the FatcaDeclarationQuestion table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Four columns are declared but the row class exposes three. AccType is read and written
        ''' only through the row's string indexer, e.g. row("AccType").
        ''' </summary>
        Public Class FatcaDeclarationQuestionDataTable
            Inherits FendarenDataTable(Of FatcaDeclarationQuestionRow)

            Public Sub New()
                ' This table spells "Questiondesc" with a lowercase d, while RiskProfileQuestion
                ' uses "QuestionDesc". Keep each table's own spelling when copying code between
                ' them.
                MyBase.New("FatcaDeclarationQuestion", "Questiondesc", GetType(String), "InputType", GetType(String), "ID", GetType(String), "AccType", GetType(String))
            End Sub

            Public Function NewFatcaDeclarationQuestionRow() As FatcaDeclarationQuestionRow
                ' Returns a detached row. This table has no Add helper, so callers put the row
                ' into Rows with Rows.Add.
                Return CType(NewRow(), FatcaDeclarationQuestionRow)
            End Function
        End Class

        Public Class FatcaDeclarationQuestionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' ID and ClientOB_FatcaDeclaration's QuestionId are both strings, so the two can be
            ''' compared without conversion.
            ''' </summary>
            Public Property ID As String
                Get
                    Return GetValue(Of String)("ID")
                End Get
                Set(ByVal value As String)
                    Me("ID") = value
                End Set
            End Property

            Public Property InputType As String
                Get
                    Return GetValue(Of String)("InputType")
                End Get
                Set(ByVal value As String)
                    Me("InputType") = value
                End Set
            End Property

            Public Property Questiondesc As String
                Get
                    Return GetValue(Of String)("Questiondesc")
                End Get
                Set(ByVal value As String)
                    Me("Questiondesc") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
