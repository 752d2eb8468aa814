' Stand-in for the sp_GetFundTWRR table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' One String column, Description, with rows of type sp_GetFundTWRRRow, the same layout as
        ''' the deep-mining table.
        ''' </summary>
        Public Class sp_GetFundTWRRDataTable
            Inherits FendarenDataTable(Of sp_GetFundTWRRRow)

            Public Sub New()
                MyBase.New("sp_GetFundTWRR", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a new row cast by CType to the typed row; nothing in this method places it
            ''' in the table's rows.
            ''' </summary>
            Public Function Newsp_GetFundTWRRRow() As sp_GetFundTWRRRow
                Return CType(NewRow(), sp_GetFundTWRRRow)
            End Function
        End Class

        Public Class sp_GetFundTWRRRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
