' Stand-in for the ClientOB_FatcaDeclaration table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table of three string columns that also offers an Add method. Rows built with the
        ''' New method can go into Rows through it.
        ''' </summary>
        Public Class ClientOB_FatcaDeclarationDataTable
            Inherits FendarenDataTable(Of ClientOB_FatcaDeclarationRow)

            Public Sub New()
                ' Table name, then three name/type pairs. The row properties look up these same
                ' names, so the two must change together.
                MyBase.New("ClientOB_FatcaDeclaration", "Principal", GetType(String), "QuestionId", GetType(String), "AnswerValue", GetType(String))
            End Sub

            Public Function NewClientOB_FatcaDeclarationRow() As ClientOB_FatcaDeclarationRow
                ' The row returned is detached and holds only defaults until set. It joins the
                ' table only when added.
                Return CType(NewRow(), ClientOB_FatcaDeclarationRow)
            End Function

            Public Sub AddClientOB_FatcaDeclarationRow(ByVal row As ClientOB_FatcaDeclarationRow)
                ' Rows.Add throws ArgumentException if the row already belongs to this or another
                ' table. The added row stays in the Added state until AcceptChanges.
                Rows.Add(row)
            End Sub
        End Class

        Public Class ClientOB_FatcaDeclarationRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AnswerValue As String
                Get
                    Return GetValue(Of String)("AnswerValue")
                End Get
                Set(ByVal value As String)
                    Me("AnswerValue") = value
                End Set
            End Property

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            ''' <summary>
            ''' QuestionId here and ID in FatcaDeclarationQuestion are both strings, so answers can
            ''' be paired with questions by comparing the two values directly.
            ''' </summary>
            Public Property QuestionId As String
                Get
                    Return GetValue(Of String)("QuestionId")
                End Get
                Set(ByVal value As String)
                    Me("QuestionId") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
