' Stand-in for the sp_DynamicSQL table of the typed dataset dsSDFSystem (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class dsSDFSystem

        ''' <summary>
        ''' GetDynamicData and GetColList both return this one type, so code reading either result
        ''' works with the same sp_DynamicSQL table class. Its constructor passes only the table
        ''' name.
        ''' </summary>
        Public Class sp_DynamicSQLDataTable
            Inherits FendarenDataTable(Of sp_DynamicSQLRow)

            Public Sub New()
                MyBase.New("sp_DynamicSQL")
            End Sub

            Public Function Newsp_DynamicSQLRow() As sp_DynamicSQLRow
                Return CType(NewRow(), sp_DynamicSQLRow)
            End Function
        End Class

        Public Class sp_DynamicSQLRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
