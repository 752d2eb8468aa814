' Stand-in for the sp_GenGlobalLimit table of the typed dataset DsProCshBo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshBo

        Public Class sp_GenGlobalLimitDataTable
            Inherits FendarenDataTable(Of sp_GenGlobalLimitRow)

            Public Sub New()
                ' Two columns: the string qIssuerGrpCode and the Decimal TotalHoldingMVFC.
                MyBase.New("sp_GenGlobalLimit", "qIssuerGrpCode", GetType(String), "TotalHoldingMVFC", GetType(Decimal))
            End Sub

            Public Function Newsp_GenGlobalLimitRow() As sp_GenGlobalLimitRow
                Return CType(NewRow(), sp_GenGlobalLimitRow)
            End Function
        End Class

        ''' <summary>
        ''' Only qIssuerGrpCode has a typed property. TotalHoldingMVFC is reached through the
        ''' DataRow indexer, e.g. row("TotalHoldingMVFC").
        ''' </summary>
        Public Class sp_GenGlobalLimitRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qIssuerGrpCode As String
                Get
                    Return GetValue(Of String)("qIssuerGrpCode")
                End Get
                Set(ByVal value As String)
                    ' The name string must match the column registered in the constructor. If no
                    ' column has that name, the indexer throws ArgumentException.
                    Me("qIssuerGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
