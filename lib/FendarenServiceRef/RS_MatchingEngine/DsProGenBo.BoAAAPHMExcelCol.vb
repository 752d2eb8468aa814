' Stand-in for the BoAAAPHMExcelCol table of the typed dataset DsProGenBo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table with four string columns: qCPCode and three Ext...Col values.
        ''' </summary>
        Public Class BoAAAPHMExcelColDataTable
            Inherits FendarenDataTable(Of BoAAAPHMExcelColRow)

            Public Sub New()
                ' qCPCode is declared first here but is the last property below. Properties find
                ' columns by name, so the two orders need not agree.
                MyBase.New("BoAAAPHMExcelCol", "qCPCode", GetType(String), "ExtFundCodeCol", GetType(String), "ExtStockCodeCol", GetType(String), "ExtUFVCol", GetType(String))
            End Sub

            Public Function NewBoAAAPHMExcelColRow() As BoAAAPHMExcelColRow
                ' The row is detached. This table has no Add helper, so callers pass the row to
                ' Rows.Add themselves.
                Return CType(NewRow(), BoAAAPHMExcelColRow)
            End Function
        End Class

        Public Class BoAAAPHMExcelColRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ExtFundCodeCol As String
                Get
                    Return GetValue(Of String)("ExtFundCodeCol")
                End Get
                Set(ByVal value As String)
                    Me("ExtFundCodeCol") = value
                End Set
            End Property

            Public Property ExtStockCodeCol As String
                Get
                    Return GetValue(Of String)("ExtStockCodeCol")
                End Get
                Set(ByVal value As String)
                    Me("ExtStockCodeCol") = value
                End Set
            End Property

            ''' <summary>
            ''' ExtUFVCol is a String, while the similarly named ExtUFV in BoAAAPHMTempTrn is
            ''' Decimal. Moving a value between the two needs an explicit conversion, which fails
            ''' for text that is not numeric.
            ''' </summary>
            Public Property ExtUFVCol As String
                Get
                    Return GetValue(Of String)("ExtUFVCol")
                End Get
                Set(ByVal value As String)
                    Me("ExtUFVCol") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
