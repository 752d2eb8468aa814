' Stand-in for the sp_CorpEvtCheck2SecurityExercise table of the typed dataset DsProGenUp (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Holds the sp_CorpEvtCheck2SecurityExercise result as two String columns, sMsg and sType,
        ''' passed to the base as a name followed by its type.
        ''' </summary>
        Public Class sp_CorpEvtCheck2SecurityExerciseDataTable
            Inherits FendarenDataTable(Of sp_CorpEvtCheck2SecurityExerciseRow)

            Public Sub New()
                MyBase.New("sp_CorpEvtCheck2SecurityExercise", "sMsg", GetType(String), "sType", GetType(String))
            End Sub

            Public Function Newsp_CorpEvtCheck2SecurityExerciseRow() As sp_CorpEvtCheck2SecurityExerciseRow
                Return CType(NewRow(), sp_CorpEvtCheck2SecurityExerciseRow)
            End Function
        End Class

        ''' <summary>
        ''' This row exposes no typed properties. Read sMsg and sType through the name indexer,
        ''' which throws ArgumentException for an unknown column name.
        ''' </summary>
        Public Class sp_CorpEvtCheck2SecurityExerciseRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
