' Stand-in for the sp_GenAccountMovement table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class sp_GenAccountMovementDataTable
            Inherits FendarenDataTable(Of sp_GenAccountMovementRow)

            Public Sub New()
                ' AmountCR and AmountDR are Decimal, so a difference such as 250.10 minus 100.05
                ' gives exactly 150.05. Total is String and must be parsed before it can be
                ' checked against them. KeyInDate and TrnDate are DateTime.
                MyBase.New("sp_GenAccountMovement", "AmountCR", GetType(Decimal), "AmountDR", GetType(Decimal), "AssetCodeDescription", GetType(String), "GLCode", GetType(String), "GLDesc", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Total", GetType(String), "TranDesc", GetType(String), "TrnDate", GetType(DateTime))
            End Sub

            Public Function Newsp_GenAccountMovementRow() As sp_GenAccountMovementRow
                Return CType(NewRow(), sp_GenAccountMovementRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so all ten columns are read by name and converted by
        ''' the caller.
        ''' </summary>
        Public Class sp_GenAccountMovementRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
