' Stand-in for the TrnImportFileMap table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Holds TrnImportFileMap rows with one String column, Description. The generic base names
        ''' TrnImportFileMapRow as the row class that NewTrnImportFileMapRow casts to.
        ''' </summary>
        Public Class TrnImportFileMapDataTable
            Inherits FendarenDataTable(Of TrnImportFileMapRow)

            Public Sub New()
                MyBase.New("TrnImportFileMap", "Description", GetType(String))
            End Sub

            ''' <summary>
            ''' The row comes back detached. It gets the table's columns but only joins the table
            ''' once the caller adds it to Rows.
            ''' </summary>
            Public Function NewTrnImportFileMapRow() As TrnImportFileMapRow
                Return CType(NewRow(), TrnImportFileMapRow)
            End Function
        End Class

        Public Class TrnImportFileMapRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
