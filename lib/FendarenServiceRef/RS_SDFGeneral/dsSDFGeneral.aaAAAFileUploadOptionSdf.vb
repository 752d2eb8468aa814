' Stand-in for the aaAAAFileUploadOptionSdf table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class aaAAAFileUploadOptionSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFileUploadOptionSdfRow)

            Public Sub New()
                ' Three String columns, FileFilter, OptionCode and OptionName, none of them
                ' exposed as typed properties on the row, so all access is by column name.
                MyBase.New("aaAAAFileUploadOptionSdf", "FileFilter", GetType(String), "OptionCode", GetType(String), "OptionName", GetType(String))
            End Sub

            Public Function NewaaAAAFileUploadOptionSdfRow() As aaAAAFileUploadOptionSdfRow
                ' Returns a detached row that joins the table only through Rows.Add.
                Return CType(NewRow(), aaAAAFileUploadOptionSdfRow)
            End Function
        End Class

        Public Class aaAAAFileUploadOptionSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
