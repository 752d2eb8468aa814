' Stand-in for the sp_GenRCBankDetail table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with nine columns, of which the row class exposes only qFundCode.
        ''' </summary>
        Public Class sp_GenRCBankDetailDataTable
            Inherits FendarenDataTable(Of sp_GenRCBankDetailRow)

            Public Sub New()
                ' qFundCode is listed first here, unlike the neighbouring tables. GLBankBalance is
                ' the only numeric column; CreditLimit, InFlow, OutFlow and PlaceFlag are String
                ' and need parsing before use as numbers.
                MyBase.New("sp_GenRCBankDetail", "qFundCode", GetType(String), "CreditLimit", GetType(String), "FundName", GetType(String), "GLBankBalance", GetType(Decimal), "InFlow", GetType(String), "OutFlow", GetType(String), "PlaceFlag", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String))
            End Sub

            Public Function Newsp_GenRCBankDetailRow() As sp_GenRCBankDetailRow
                Return CType(NewRow(), sp_GenRCBankDetailRow)
            End Function
        End Class

        ''' <summary>
        ''' Other columns, such as GLBankBalance, are reached by name through the indexer.
        ''' </summary>
        Public Class sp_GenRCBankDetailRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter passes String to GetValue, matching the type the constructor declares for
            ''' qFundCode.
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
