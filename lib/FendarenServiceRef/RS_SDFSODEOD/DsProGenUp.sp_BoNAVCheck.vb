' Stand-in for the sp_BoNAVCheck table of the typed dataset DsProGenUp (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Twelve columns with no typed properties. NAV, TMVNCost, YMVNCost and YNAV are Decimal,
        ''' and the rest, including T9 and NAVCheck, are String.
        ''' </summary>
        Public Class sp_BoNAVCheckDataTable
            Inherits FendarenDataTable(Of sp_BoNAVCheckRow)

            Public Sub New()
                MyBase.New("sp_BoNAVCheck", "NAV", GetType(Decimal), "NAVCheck", GetType(String), "PreAcq", GetType(String), "T9", GetType(String), "TCF", GetType(String), "TCapital", GetType(String), "TExpenses", GetType(String), "TMVNCost", GetType(Decimal), "TRealGain", GetType(String), "YMVNCost", GetType(Decimal), "YNAV", GetType(Decimal), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_BoNAVCheckRow() As sp_BoNAVCheckRow
                ' The cast depends on the base table producing sp_BoNAVCheckRow instances.
                Return CType(NewRow(), sp_BoNAVCheckRow)
            End Function
        End Class

        Public Class sp_BoNAVCheckRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
