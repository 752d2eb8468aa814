' Stand-in for the sp_LimitEngine table of the typed dataset DsProRskMo (RS_LimitEngine service reference).
Namespace RS_LimitEngine
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Three-column table: Available_Limit (Decimal), qFundCode and LimitType (String). The row
        ''' class exposes only Available_Limit as a property; the other two are reached through the
        ''' row's string indexer.
        ''' </summary>
        Public Class sp_LimitEngineDataTable
            Inherits FendarenDataTable(Of sp_LimitEngineRow)

            Public Sub New()
                MyBase.New("sp_LimitEngine", "Available_Limit", GetType(Decimal), "qFundCode", GetType(String), "LimitType", GetType(String))
            End Sub

            Public Function Newsp_LimitEngineRow() As sp_LimitEngineRow
                Return CType(NewRow(), sp_LimitEngineRow)
            End Function
        End Class

        Public Class sp_LimitEngineRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the Available_Limit column by name as a Decimal.
            ''' </summary>
            Public Property Available_Limit As Decimal
                Get
                    Return GetValue(Of Decimal)("Available_Limit")
                End Get
                Set(ByVal value As Decimal)
                    Me("Available_Limit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
