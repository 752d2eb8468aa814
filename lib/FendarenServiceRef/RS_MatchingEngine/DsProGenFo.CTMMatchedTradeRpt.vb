' Stand-in for the CTMMatchedTradeRpt table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' CTMMatchedTradeReport returns this table. Its two columns have the same types as that
        ''' operation's TradeDate and Cycle arguments.
        ''' </summary>
        Public Class CTMMatchedTradeRptDataTable
            Inherits FendarenDataTable(Of CTMMatchedTradeRptRow)

            Public Sub New()
                ' Int32 is Visual Basic's Integer, so the Cycle column matches the Integer
                ' property below it.
                MyBase.New("CTMMatchedTradeRpt", "TradeDate", GetType(DateTime), "Cycle", GetType(Int32))
            End Sub

            Public Function NewCTMMatchedTradeRptRow() As CTMMatchedTradeRptRow
                Return CType(NewRow(), CTMMatchedTradeRptRow)
            End Function
        End Class

        Public Class CTMMatchedTradeRptRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The getter is typed Integer to match the Int32 column. Changing the column type
            ''' without changing this property would make GetValue read a different type than the
            ''' setter stores.
            ''' </summary>
            Public Property Cycle As Integer
                Get
                    Return GetValue(Of Integer)("Cycle")
                End Get
                Set(ByVal value As Integer)
                    Me("Cycle") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
