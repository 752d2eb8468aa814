' Stand-in for the sp_BoValuationCheck table of the typed dataset DsProGenUp (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Holds the sp_BoValuationCheck result. All five columns are String, so IncRecCnt and
        ''' LstValRecCnt arrive as text and must be parsed before any numeric comparison.
        ''' </summary>
        Public Class sp_BoValuationCheckDataTable
            Inherits FendarenDataTable(Of sp_BoValuationCheckRow)

            Public Sub New()
                MyBase.New("sp_BoValuationCheck", "FundName", GetType(String), "IncRecCnt", GetType(String), "LstValRecCnt", GetType(String), "qCycle", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow returns a detached row, which joins the table only after Rows.Add.
            ''' </summary>
            Public Function Newsp_BoValuationCheckRow() As sp_BoValuationCheckRow
                Return CType(NewRow(), sp_BoValuationCheckRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so values are read by column name through the row
        ''' indexer.
        ''' </summary>
        Public Class sp_BoValuationCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
