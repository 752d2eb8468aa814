' Stand-in for the sp_AccountMovement table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class sp_AccountMovementDataTable
            Inherits FendarenDataTable(Of sp_AccountMovementRow)

            Public Sub New()
                ' All ten columns are String, including StartBal, TotDebit, TotCredit, TotMov and
                ' EndBal, so callers must parse them before adding or comparing them numerically.
                ' As strings, "100" sorts before "20".
                MyBase.New("sp_AccountMovement", "AssetCodeDescription", GetType(String), "EndBal", GetType(String), "GLCode", GetType(String), "GLDescription", GetType(String), "ShortGL", GetType(String), "StartBal", GetType(String), "TotCredit", GetType(String), "TotDebit", GetType(String), "TotMov", GetType(String), "qRptGrp1ID", GetType(String))
            End Sub

            Public Function Newsp_AccountMovementRow() As sp_AccountMovementRow
                Return CType(NewRow(), sp_AccountMovementRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so every column is read by name through the indexer.
        ''' </summary>
        Public Class sp_AccountMovementRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
