' Stand-in for the sp_GenRCSODCashAvailable table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with two columns, CashAvailable and qFundCode. The row class exposes both.
        ''' </summary>
        Public Class sp_GenRCSODCashAvailableDataTable
            Inherits FendarenDataTable(Of sp_GenRCSODCashAvailableRow)

            Public Sub New()
                ' CashAvailable is declared Double here, while sp_RptRCCashFlowDetails declares a
                ' column of the same name as String.
                MyBase.New("sp_GenRCSODCashAvailable", "CashAvailable", GetType(Double), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_GenRCSODCashAvailableRow() As sp_GenRCSODCashAvailableRow
                Return CType(NewRow(), sp_GenRCSODCashAvailableRow)
            End Function
        End Class

        ''' <summary>
        ''' Both columns have typed properties, so callers need not use the string indexer for this
        ''' table.
        ''' </summary>
        Public Class sp_GenRCSODCashAvailableRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Copying this Double into the String CashAvailable of sp_RptRCCashFlowDetails turns
            ''' it into text. For example, 1500.5 becomes "1500.5", formatted by the current
            ''' culture, so another culture may render the decimal separator differently.
            ''' </summary>
            Public Property CashAvailable As Double
                Get
                    Return GetValue(Of Double)("CashAvailable")
                End Get
                Set(ByVal value As Double)
                    Me("CashAvailable") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is String here, as in every other table of DsProCshFo that declares it.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
