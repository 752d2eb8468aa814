' Stand-in for the fn_UTFSetProcessAccDate table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named fn_UTFSetProcessAccDate with a single DateTime column, qDate.
        ''' </summary>
        Public Class fn_UTFSetProcessAccDateDataTable
            Inherits FendarenDataTable(Of fn_UTFSetProcessAccDateRow)

            Public Sub New()
                ' Only one name/type pair follows the table name, so each row carries just the
                ' qDate value.
                MyBase.New("fn_UTFSetProcessAccDate", "qDate", GetType(DateTime))
            End Sub

            Public Function Newfn_UTFSetProcessAccDateRow() As fn_UTFSetProcessAccDateRow
                ' The cast throws InvalidCastException unless NewRow returns an
                ' fn_UTFSetProcessAccDateRow.
                Return CType(NewRow(), fn_UTFSetProcessAccDateRow)
            End Function
        End Class

        ''' <summary>
        ''' The row class declares no typed property, so qDate is read and written through the row's
        ''' string indexer using the column name.
        ''' </summary>
        Public Class fn_UTFSetProcessAccDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
